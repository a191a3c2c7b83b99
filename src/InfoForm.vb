Option Explicit On
Public Class InfoForm

    ' --------------------------------------------------------------------------------
    ' <summary>
    '   Close info. window
    ' </summary>
    ' --------------------------------------------------------------------------------
    Private Sub InfoForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Clears the application's reference so it no longer points at a closed form.
        actInfoForm = Nothing
    End Sub

    ' --------------------------------------------------------------------------------
    ' <summary>
    '   Setup info. window
    ' </summary>
    ' --------------------------------------------------------------------------------
    Private Sub InfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim workingArea As Rectangle = Screen.GetWorkingArea(New Point(0, 0))
        With Me
            ' StartPosition is Manual, so this position is kept on load.
            .Top = workingArea.Top
            ' Right-aligns the form's outer width, not its 312-pixel client width. For example, a
            ' working area ending at 1920 and a 328-wide form give Left = 1592.
            .Left = workingArea.Right - .Width
        End With
    End Sub
End Class
