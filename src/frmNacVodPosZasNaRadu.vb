''' <summary>
''' When this form closes, actFormNacVodPosZasNaRadu is cleared so it no longer references the
''' closed form.
''' </summary>
Public Class frmNacVodPosZasNaRadu

    Private Sub frmNacVodPosZasNaRadu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormNacVodPosZasNaRadu = Nothing
    End Sub

End Class
