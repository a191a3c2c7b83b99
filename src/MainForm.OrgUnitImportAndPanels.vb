Option Compare Text

Imports System.IO
Imports System.Xml.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the organisation units of another project file to this project. A unit whose name is
    ''' already here is left as it is.
    ''' </summary>
    Private Sub miImpOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImpOrgUnit.Click
        Dim sFile As String = ImportOrgStrDialog()
        ' An empty path from the dialog means no file was chosen, so the project is left
        ' untouched.
        If sFile = "" Then Exit Sub

        Try
            Dim impProject As clsRALLETIA
            Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                ' The chosen file is read as a whole project, but only the units in its Report
                ' list are used below.
                impProject = CType(New XmlSerializer(GetType(clsRALLETIA)).Deserialize(fs), clsRALLETIA)
            End Using
            For Each impOrgUnit As clsOrgUnit In impProject.Report
                actProject.Report.AddIfDifferent(impOrgUnit, impOrgUnit.Name)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "miImpOrgUnit_Click")
            ' Leaving here skips setting IsChanged and rebuilding the tree when reading or merging
            ' fails.
            Exit Sub
        End Try

        ' The flag and the tree rebuild come only after the whole loop, so the tree is rebuilt
        ' once.
        IsChanged = True
        FillExplorer()
    End Sub

    Private Sub miShowExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowExplorer.Click
        ' The menu handlers pass Nothing to the toolbar handlers, so the show and hide logic
        ' exists in one place.
        tbbShoExplorer_Click(Nothing, Nothing)
    End Sub

    Private Sub miShoOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShoOrgUnit.Click
        tbbShoHideOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub miShoOrgInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShoOrgInfo.Click
        tbbShoInfo_Click(Nothing, Nothing)
    End Sub

End Class
