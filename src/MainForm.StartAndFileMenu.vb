Option Compare Text

Imports System.IO
Imports System.Xml.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the user, the common database, the register tree and the project named on the
    ''' command line, then starts the timers and shows the window.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock files and backups are named <computer>_<user>.ext.
        UserName = Environment.MachineName & "_" & Environment.UserName

        If File.Exists(ComDataBaseFileName) Then
            Dim fs As New FileStream(ComDataBaseFileName, FileMode.Open, FileAccess.Read)
            actDataBase = CType(New XmlSerializer(GetType(clsComDataBase)).Deserialize(fs), clsComDataBase)
            fs.Close()
        End If

        xmlTemplate.Load(AppPath & "\Registar.xml")
        FillRegister()

        If FileName <> "" Then
            FileName = FileName.Replace("/", "\")
            If LoadProjectData() Then
                Me.Text = "BELRIREX RALLETIA - " & FileName
            Else
                FileName = Nothing
            End If
        End If
        SetDataEvents()
        FillExplorer()

        timMain.Enabled = True
        Me.WindowState = FormWindowState.Maximized

        ' The registration check runs when RegisterForm closes.
        miShowAutorization_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Mono raises no Enter on an editor (an MDI child) when it becomes the active one, as Windows
    ''' does; each editor's Enter handler sets the register and refills its lists, so it is passed
    ''' on from here. Nor does Mono raise MdiChildActivate when the active window closes and the
    ''' one behind it (an editor under a helper list) becomes active, so a closing child passes
    ''' it on too.
    ''' </summary>
    Private Sub MainForm_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot sender AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            RemoveHandler ActiveMdiChild.FormClosed, AddressOf MdiChild_FormClosed
            AddHandler ActiveMdiChild.FormClosed, AddressOf MdiChild_FormClosed
            ' An editor's Enter keeps actInput in oldInput; when actInput is already its own (opened
            ' or brought forward by ShowActiveInput), the register shown before is kept instead.
            Dim keep As String = oldInput, was As String = actInput
            GetType(Control).GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ActiveMdiChild, {EventArgs.Empty})
            If actInput = was Then oldInput = keep
        End If
    End Sub

    Private Sub MdiChild_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        MainForm_MdiChildActivate(sender, e)
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BeforeClose(Me) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Resets the window's lists and selections for an empty project.
    ''' </summary>
    Private Sub InitControls()
        cmbIDs.Items.Clear()
        cmbDescriptions.Items.Clear()
        cmbIDs.Text = ""
        cmbDescriptions.Text = ""
        txtInfo.Clear()
        sOrgUnit = ""
        oldInput = "nema"
        FileName = Nothing
        IsChanged = False
    End Sub

    Private Sub miFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileNew.Click
        NewProject()
    End Sub

    Private Sub miOpenReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileOpen.Click
        If BeforeClose(sender) Then Exit Sub

        With OpenFileDialog
            .Title = "Otvori..."
            .Filter = "BELRIREX Evidencija zaštite na radu (*.zer)|*.zer|Sve datoteke (*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .DefaultExt = "zer"
            If .ShowDialog <> DialogResult.OK Or .FileName = "" Then Exit Sub

            Dim oldFileName As String = FileName
            FileName = .FileName.Replace("/", "\")
            If Not LoadProjectData() Then
                FileName = oldFileName
                Exit Sub
            End If
        End With

        HideOtherForms(Me)
        oldInput = "nema"
        FillExplorer()
        FillItemsCombo()
        Me.Text = "BELRIREX RALLETIA - " & FileName
    End Sub

    Private Sub miSaveReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileSave.Click
        If FileName = "" Then FileName = SaveReportDialog()
        If FileName = "" Then
            FileName = Nothing
            Exit Sub
        End If
        SaveReport()
    End Sub

    Private Sub miFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileSaveAs.Click
        Dim sFile As String = SaveReportDialog()
        If sFile = "" Then Exit Sub
        FileName = sFile
        SaveReport()
    End Sub

    Private Sub miFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for the project file to save to; returns "" on Cancel.
    ''' </summary>
    Private Function SaveReportDialog() As String
        Application.DoEvents()
        With SaveFileDialog
            .Title = "Spremi kao..."
            .Filter = "BELRIREX Evidencija zaštite na radu (*.zer)|*.zer|Sve datoteke (*.*)|*.*"
            .FilterIndex = 1
            .DefaultExt = "zer"
            If .ShowDialog <> DialogResult.OK Then Return ""
            Return .FileName.Replace("/", "\")
        End With
    End Function

    Private Sub SaveReport()
        If SaveProjectData() Then Me.Text = "BELRIREX RALLETIA - " & FileName
    End Sub

    ''' <summary>
    ''' Asks for an Excel workbook; returns "" on Cancel.
    ''' </summary>
    Private Function OpenExcelDialog() As String
        Application.DoEvents()
        With OpenFileDialog
            .Title = "Učitaj Excel datoteku..."
            .Filter = "Excel datoteke (*.xls;*.xlsx)|*.xls;*.xlsx|Sve datoteke (*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .DefaultExt = "xls"
            If .ShowDialog <> DialogResult.OK Then Return ""
            Return .FileName
        End With
    End Function

    ''' <summary>
    ''' Shows the user's guide that ships beside the program in the information window.
    ''' </summary>
    Private Sub miUsersGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUsersGuide.Click
        Dim sGuide As String = AppPath & "\Upute.txt"
        If Dir(sGuide) = "" Then
            MsgBox("Datoteka " & sGuide & " ne postoji!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If actInfoForm Is Nothing Then actInfoForm = New InfoForm
        actInfoForm.Text = "Upute za korištenje"
        actInfoForm.txtInfo.Text = File.ReadAllText(sGuide)
        actInfoForm.Show()
    End Sub

End Class
