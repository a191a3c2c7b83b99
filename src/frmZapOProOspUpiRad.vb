''' <summary>
''' Lets the user pick a worker from actProject.Radnici and copy that worker's name, father's name
''' and workplace into the record of actProject.ZapOOspZapisnici chosen by iSelZapOOspItem. The
''' combo box is filled in collection order, so its selected index is also the worker's position.
''' Choosing a worker sets the shared UpiRadnikID, and the add button copies the fields and then
''' closes the form.
''' </summary>
Public Class frmZapOProOspUpiRad

    Public Function FillDataComboBox(ByVal Radnici As clsRadnici) As Boolean
        Dim rdwRad As Integer = -1
        Dim Temp1 As String
        Dim Radnik As clsRadnik
        For Each Radnik In actProject.Radnici
            rdwRad = rdwRad + 1
            ' Label examples: empty Ime and Prezime with EviBroj 7 give "7 - Radnik", Ime "Ana"
            ' with empty Prezime gives "7 Ana", and any non-empty Prezime gives "Prezime Ime".
            If Radnik.Ime = "" Then
                Temp1 = " - Radnik"
            Else
                Temp1 = " " & Radnik.Ime
            End If
            If Radnik.Prezime = "" Then
                Temp1 = Radnik.EviBroj.ToString & Temp1
            Else
                Temp1 = Radnik.Prezime & " " & Radnik.Ime
            End If
            cmbLisUpiRadnika.Items.Add(Temp1)
        Next
    End Function

    Private Sub cmbLisUpiRadnika_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLisUpiRadnika.SelectedIndexChanged
        Dim rdwRad As Integer = cmbLisUpiRadnika.SelectedIndex
        Dim radRadnik As clsRadnik
        radRadnik = actProject.Radnici.Item(rdwRad)
        UpiRadnikID = radRadnik.EviBroj
    End Sub


    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim Radnik As clsRadnik
        Dim ZapOOsp As clsZapOOsp

        ' The list holds the workers in list order, so its index is the worker's position. With
        ' nothing chosen, Item(-1) gives Nothing and nothing is copied.
        Radnik = actProject.Radnici.Item(cmbLisUpiRadnika.SelectedIndex)

        If Radnik IsNot Nothing Then
            ' Without a selected record there is nothing to write into, so the form closes without
            ' copying.
            If iSelZapOOspItem < 0 Then
                Me.Close()
                Exit Sub
            End If
            ZapOOsp = actProject.ZapOOspZapisnici.Item(iSelZapOOspItem)
            With ZapOOsp
                .Ime = Radnik.Ime
                .Prezime = Radnik.Prezime
                .OceIme = Radnik.ImeOca
                .NazRadMjePoslova = Radnik.NazRadMjesta
            End With
        End If

        Me.Close()

    End Sub
End Class
