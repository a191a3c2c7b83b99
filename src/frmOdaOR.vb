''' <summary>
''' Dispatches the choice in cmbLisOR. Index 0 calls CreateOR_b with the worker at iSelCombo, but
''' only when actInput is one of the listed worker paths. Index 1 calls CreateOR.
''' </summary>
Public Class frmOdaOR

    Private Sub butOdaberi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdaberi.Click
        If cmbLisOR.SelectedIndex = 0 Then
            If actInput = "//Radnici" Or actInput = "//Radnici/OpciPodORadniku" _
            Or actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or actInput = "//Radnici/PodOPosSPosUvjRada" Or _
            actInput = "//Radnici/ZasSredstva" Or actInput = "//Radnici/PodOOstOsposobljavanjima" Then
                If iSelCombo < 0 Then : MsgBox("Radnik nije odabran.", MsgBoxStyle.Information) : Exit Sub : End If
                ' An index beyond the list is refused; e.g. iSelCombo 3 with three workers (0–2)
                ' shows the message, and Exit Sub keeps the form open.
                If iSelCombo > actProject.Radnici.Count - 1 Then : MsgBox("Radnik nije ispravno odabran. " & _
                "Molimo odaberite radnika ponovo.", MsgBoxStyle.Information) : Exit Sub : End If
                CreateOR_b(actProject.Radnici(iSelCombo))
            End If
        ElseIf cmbLisOR.SelectedIndex = 1 Then
            CreateOR()
        End If
        ' Reached for any other actInput or index too, so the form closes even when nothing is
        ' created.
        Me.Close()
    End Sub
End Class
