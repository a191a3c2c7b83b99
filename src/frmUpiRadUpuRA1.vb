''' <summary>
''' Lets the user pick a worker and copies that worker's personal and job data into the UpuRA1 entry
''' at position iSelUpuRA1Item. FillDataComboBox must fill the list first, one label per worker in
''' actProject.Radnici order. Both handlers depend on that order, because they use the list's
''' SelectedIndex as a position in that same collection. The add button closes the form on every
''' path, whether or not data was copied.
''' </summary>
Public Class frmUpiRadUpuRA1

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

            ' A worker with a surname is labelled "Prezime Ime". Without one, the EviBroj goes in
            ' front, so a worker with EviBroj 7 and no names shows as "7 - Radnik".
            If oRadnik.Prezime = "" Then
                sHelper = oRadnik.EviBroj.ToString & sHelper
            Else
                sHelper = oRadnik.Prezime & " " & oRadnik.Ime
            End If
            ' Items are appended, so list item N stays worker N in actProject.Radnici.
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
        ' Keeps the chosen worker's EviBroj in the shared UpiRadnikID, which this form itself
        ' never reads.
        UpiRadnikID = oRadnik.EviBroj

    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim oRadnik As clsRadnik
        Dim oItem As clsUpuRA1

        ' The list holds the workers in list order, so its index is the worker's position. With
        ' nothing chosen, Item(-1) gives Nothing and nothing is copied.
        oRadnik = actProject.Radnici.Item(cmbLisUpiRadnika.SelectedIndex)
        If oRadnik IsNot Nothing Then
            ' A negative entry index means there is no UpuRA1 entry to fill, so the form closes
            ' without writing anything.
            If iSelUpuRA1Item < 0 Then
                Me.Close()
                Exit Sub
            End If
            oItem = actProject.UpuRA1i.Item(iSelUpuRA1Item)

            With oItem
                .PreIIme = oRadnik.Ime & " " & oRadnik.Prezime
                .DatIMjeRodenja = oRadnik.DatRodjenja & ", " & oRadnik.MjeRodjenja
                .Zanimanje = oRadnik.NazRadMjesta
                .SkoSprema = oRadnik.StrSprema
                .KraOpisPoslova = oRadnik.Posao
                .ImeOcaMajke = oRadnik.ImeOca
                .JMBG = oRadnik.OIB

            End With
        End If
        Me.Close()

    End Sub
#End Region

End Class
