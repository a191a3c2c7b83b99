''' <summary>
''' Passes the UpuRA1i entry at iSelCombo to CreateRA1 (index 0) or CreateRA1_2 (index 1), then
''' closes the form.
''' </summary>
Public Class frmOdaUpuRA1

    Private Sub butOdaberi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdaberi.Click
        If cmbLisUpuRA1.SelectedIndex = 0 Then
            CreateRA1(actProject.UpuRA1i(iSelCombo))
        ElseIf cmbLisUpuRA1.SelectedIndex = 1 Then
            CreateRA1_2(actProject.UpuRA1i(iSelCombo))
        End If
        Me.Close()
    End Sub

End Class
