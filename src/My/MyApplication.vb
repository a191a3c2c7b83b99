' Stores the first command-line argument in FileName at application startup, unless it is empty.
Namespace My
Partial Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        ' Checking the count first keeps an empty argument list from being indexed.
        If e.CommandLine.Count > 0 Then
            If e.CommandLine(0) <> "" Then FileName = e.CommandLine(0)
        End If
    End Sub

End Class
End Namespace
