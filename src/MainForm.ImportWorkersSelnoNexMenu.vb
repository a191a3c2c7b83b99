Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Click of miPodUciPodORadnicimaSelnoNex, an item in the miData drop-down list.
    ''' </summary>
    Private Sub miPodUciPodORadnicimaSelnoNex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodORadnicimaSelnoNex.Click
        ' Neither sender nor the event arguments are passed on to this call.
        UciPodORadnicimaSelnoNex()
    End Sub

End Class
