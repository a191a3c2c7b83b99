Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: calling the program's own members as its events do, and answering the
''' modal dialogs it opens (message boxes, input boxes, file dialogs) the way a user would.
''' </summary>
Public Module TestHelpers

    ''' <summary>Calls a member of obj (any access), as a click or the program itself would.</summary>
    Public Function Invoke(ByVal obj As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf obj Is Type, CType(obj, Type), obj.GetType())
        Dim target As Object = If(TypeOf obj Is Type, Nothing, obj)
        Dim flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.FlattenHierarchy
        Dim m = t.GetMethods(flags).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Clicks a menu item or handler by its event handler name, with the usual arguments.</summary>
    Public Sub Click(ByVal form As Object, ByVal handler As String)
        Invoke(form, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>A fresh folder under the system's temp folder for one test's files.</summary>
    Public Function TempDir() As String
        Dim d = Path.Combine(Path.GetTempPath(), "ralletia-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Puts the program's shared state back to an empty project and a common database of this
    ''' test's own, so that no test sees another's records.
    ''' </summary>
    Public Sub FreshProject()
        modRALLETIA.actProject = New clsRALLETIA
        modRALLETIA.actDataBase = New clsComDataBase
        modRALLETIA.FileName = Nothing
        modRALLETIA.IsChanged = False
        modRALLETIA.IsDemo = False
        modRALLETIA.UserName = Environment.MachineName & "_" & Environment.UserName
        modRALLETIA.ComDataBaseFileName = Path.Combine(TempDir(), "commondb.xml")
        ' The program's folder is RALLETIA.exe's, not the test runner's.
        modRALLETIA.AppPath = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
        modRALLETIA.ReportTemplatesPath = modRALLETIA.AppPath & "\Predlosci\"
        modRALLETIA.iSelCombo = -1
        modRALLETIA.iSelItem = -1
        modRALLETIA.iOrgUnit = -1
        modRALLETIA.sOrgUnit = ""
        modRALLETIA.actInput = Nothing
        modRALLETIA.oldInput = "nema"
        Dialogs.Reset()
    End Sub

End Module

''' <summary>
''' Answers the modal windows the program opens, in order. Each answer is one of:
''' "Yes", "No", "OK", "Cancel" (the button with that DialogResult), "text:…" (typed into the
''' window's text box, then OK), "file:…" (a file dialog's name, then Open/Save), or an
''' Action(Of Form) that drives the window itself.
''' A window with no answer queued is cancelled. Seen holds the text of every window answered.
''' </summary>
Public Class Dialogs
    Public Shared ReadOnly Answers As New Queue(Of Object)
    Public Shared ReadOnly Seen As New List(Of String)
    Private Shared WithEvents tim As Timer
    Private Shared ReadOnly handled As New HashSet(Of Form)

    Public Shared Sub Reset()
        Answers.Clear()
        Seen.Clear()
        handled.Clear()
        If tim Is Nothing Then
            tim = New Timer With {.Interval = 50}
            tim.Start()
        End If
    End Sub

    ''' <summary>Queues answers for the next windows.</summary>
    Public Shared Sub Answer(ByVal ParamArray answers() As Object)
        If tim Is Nothing Then Reset()
        For Each a In answers
            Dialogs.Answers.Enqueue(a)
        Next
    End Sub

    Public Shared Function AllText(ByVal c As Control) As String
        Dim s = c.Text
        ' A message box draws its message itself and keeps it in a field of its own.
        For Each fld In c.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If fld.FieldType Is GetType(String) Then s &= vbLf & CStr(fld.GetValue(c))
        Next
        For Each child As Control In c.Controls
            s &= vbLf & AllText(child)
        Next
        Return s
    End Function

    Private Shared Sub tim_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tim.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            ' A file dialog shows the same window each time: once hidden, it may be answered again.
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then handled.Remove(f)
            Seen.Add(AllText(f))
            Dim a = If(Answers.Count > 0, Answers.Dequeue(), "Cancel")
            ' Answered after this tick returns, so a window the answer opens is answered too.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                Try
                                                    If TypeOf a Is Action(Of Form) Then
                                                        CType(a, Action(Of Form))(f)
                                                    Else
                                                        AnswerForm(f, CStr(a))
                                                    End If
                                                Catch ex As Exception
                                                    Seen.Add("answer failed: " & ex.Message)
                                                    f.Close()
                                                End Try
                                            End Sub))
            Exit For
        Next
    End Sub

    Private Shared Function Buttons(ByVal c As Control) As List(Of Button)
        Dim l As New List(Of Button)
        For Each child As Control In c.Controls
            If TypeOf child Is Button Then l.Add(CType(child, Button))
            l.AddRange(Buttons(child))
        Next
        Return l
    End Function

    Private Shared Function FirstOf(Of T As Control)(ByVal c As Control) As T
        For Each child As Control In c.Controls
            If TypeOf child Is T AndAlso child.Visible Then Return CType(child, T)
            Dim inner = FirstOf(Of T)(child)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub AnswerForm(ByVal f As Form, ByVal a As String)
        Dim wanted As DialogResult
        If a.StartsWith("text:") Then
            Dim box = FirstOf(Of TextBox)(f)
            box.Text = a.Substring(5)
            wanted = DialogResult.OK
        ElseIf a.StartsWith("file:") Then
            ' Mono's file dialog: the editable combo box beside "File name:".
            Dim box = f.Controls.OfType(Of ComboBox)().First(Function(x) x.GetType() Is GetType(ComboBox) AndAlso x.DropDownStyle <> ComboBoxStyle.DropDownList)
            box.Text = a.Substring(5)
            wanted = DialogResult.OK
        Else
            wanted = CType([Enum].Parse(GetType(DialogResult), a), DialogResult)
        End If
        Dim bs = Buttons(f)
        ' Mono's message box buttons carry DialogResults that don't match their texts: a button is
        ' found by its text first.
        Dim names = If(wanted = DialogResult.OK, {"OK", "Open", "Save"}, {wanted.ToString()})
        Dim b = bs.FirstOrDefault(Function(x) x.Visible AndAlso names.Contains(x.Text.Replace("&", "")))
        If b Is Nothing Then b = bs.FirstOrDefault(Function(x) x.DialogResult = wanted)
        If b IsNot Nothing Then
            b.PerformClick()
        Else
            f.DialogResult = wanted
            f.Close()
        End If
    End Sub
End Class

''' <summary>
''' A test on the program's main window: MainForm's default instance (the editors reach it as
''' MainForm), with the register tree built from the template beside the program, on a new project
''' (File > New). Dispose leaves no section open, no timer running and no editor behind.
''' </summary>
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected ReadOnly main As MainForm

    Public Sub New()
        FreshProject()
        main = Global.RALLETIA.My.MyProject.Forms.MainForm
        xmlTemplate.Load(Path.Combine(modRALLETIA.AppPath, "Registar.xml"))
        main.FillRegister()
        Dim h = main.Handle, t = main.trvDataExplorer.Handle
        Click(main, "miFileNew_Click")
    End Sub

    ''' <summary>Puts the window on the screen without its start-up (Load asks for the registration).</summary>
    Protected Sub ShowMain()
        Dim load = GetType(MainForm).GetMethod("MainForm_Load", BindingFlags.NonPublic Or BindingFlags.Instance)
        GetType(Form).GetEvent("Load").RemoveEventHandler(main, [Delegate].CreateDelegate(GetType(EventHandler), main, load))
        main.Show()
    End Sub

    ''' <summary>Selects the tree node whose Tag is the section, as a click on it does.</summary>
    Protected Sub OpenSection(ByVal section As String)
        For Each n As TreeNode In main.trvDataExplorer.Nodes
            For Each c As TreeNode In n.Nodes.Cast(Of TreeNode).Concat({n})
                If CStr(c.Tag) = section Then main.trvDataExplorer.SelectedNode = c
            Next
        Next
        Assert.Equal(section, actInput)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' timMain_Tick switches the timers on; no later test may meet their ticks.
        main.timMain.Enabled = False
        main.timAutoReload.Enabled = False
        ' No section is left open and no record selected (SelectItem clears every index).
        actInput = Nothing
        oldInput = "nema"
        Invoke(main, "SelectItem")
        Global.RALLETIA.My.MyProject.Forms.MainForm = Nothing
        For Each fld In GetType(modRALLETIA).GetFields().Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
            fld.SetValue(Nothing, Nothing)
        Next
    End Sub

End Class
