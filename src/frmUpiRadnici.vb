''' <summary>
''' Lets the user pick a worker and copies that worker's data into the OzljBolPoremecaj entry at
''' position iSelOzljBolPorItem, including a male or female flag. FillDataComboBox fills the list in
''' actProject.Radnici order. The handlers rely on that order, since they use SelectedIndex as a
''' position in that collection. The add button closes the form on every path.
''' </summary>
Public Class frmUpiRadnici

#Region "FillData.Functions"
    Public Function FillDataComboBox(ByVal Radnici As clsRadnici) As Boolean
        Dim oRadnik As clsRadnik
        Dim iCounter As Integer = -1
        Dim sHelper As String

        'List
        For Each oRadnik In actProject.Radnici
            iCounter += 1
            If oRadnik.Ime = "" Then
                sHelper = " - Radnik"
            Else
                sHelper = " " & oRadnik.Ime
            End If

            ' When a surname exists, the label becomes "Prezime Ime" and the EviBroj form built
            ' above is dropped.
            If oRadnik.Prezime = "" Then
                sHelper = oRadnik.EviBroj.ToString & sHelper
            Else
                sHelper = oRadnik.Prezime & " " & oRadnik.Ime
            End If
            Me.cmbLisUpiRadnika.Items.Add(sHelper)

        Next

    End Function
#End Region

#Region "Events"
    Private Sub cmbLisUpiRadnika_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLisUpiRadnika.SelectedIndexChanged
        Dim oRadnik As clsRadnik
        Dim iSelIndex As Integer

        iSelIndex = Me.cmbLisUpiRadnika.SelectedIndex
        oRadnik = actProject.Radnici.Item(iSelIndex)
        UpiRadnikID = oRadnik.EviBroj

    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim oRadnik As clsRadnik
        Dim oItem As clsOzljBolPoremecaj

        ' The list holds the workers in list order, so its index is the worker's position. With
        ' nothing chosen, Item(-1) gives Nothing and nothing is copied.
        oRadnik = actProject.Radnici.Item(cmbLisUpiRadnika.SelectedIndex)
        If oRadnik IsNot Nothing Then
            If iSelOzljBolPorItem < 0 Then
                Me.Close()
                Exit Sub
            End If
            oItem = actProject.OzljBolPoremecaji.Item(iSelOzljBolPorItem)

            With oItem
                .PreIIme = oRadnik.Prezime & " " & oRadnik.Ime
                ' Takes the last character of the first name. "Ana" has length 3, so Mid from 3
                ' gives "a". An empty name gives Mid from 1, which is empty.
                Dim Spol As String = Mid(oRadnik.Ime, Math.Max(Len(oRadnik.Ime), 1))

                ' The entry is female when Spol starts with ž in either case, or when Spol is
                ' empty and the first name ends in a. Every other case sets Muski, and only one of
                ' the two flags is written.
                If oRadnik.Spol Like "ž*" Or oRadnik.Spol Like "Ž*" Or (oRadnik.Spol = "" And (Spol = "a" Or Spol = "A")) Then
                    .Zenski = True
                Else
                    .Muski = True
                End If
                .DatRodenja = oRadnik.DatRodjenja
                .StvEviBroj = oRadnik.StvEviBroj
                .MjeRodenja = oRadnik.MjeRodjenja
                .Zanimanje = oRadnik.NazRadMjesta
                .SkoSprema = oRadnik.StrSprema

            End With
        End If
        Me.Close()

    End Sub

#End Region

End Class
