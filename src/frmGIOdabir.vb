''' <summary>
''' Takes a year typed by the user, stores it in GIGodina, runs CreateGIO and closes the form, or
''' shows a warning when the box is empty.
''' </summary>
Public Class frmGIOdabir
    Private Sub txtGodina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGodina.TextChanged

    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        ' Assigned before the empty check, so an empty entry still overwrites GIGodina.
        GIGodina = txtGodina.Text
        If txtGodina.Text <> "" Then
            CreateGIO()
            Me.Close()
        Else
            MsgBox("Niste unijeli godinu!")
        End If
    End Sub
End Class
