''' <summary>
''' What the editors' Enter handlers do to the main window's
''' lists when they run on Mono (raised from MainForm_MdiChildActivate).
''' </summary>
Public Class EditorActivationTests
    Implements IDisposable

    Private ReadOnly main As MainForm

    ''' <summary>The main window on the screen, without its start-up (Load asks for the
    ''' registration), on a new project, as RegisterTests shows it.</summary>
    Public Sub New()
        FreshProject()
        main = Global.RALLETIA.My.MyProject.Forms.MainForm
        xmlTemplate.Load(Path.Combine(Path.GetDirectoryName(GetType(MainForm).Assembly.Location), "Registar.xml"))
        main.FillRegister()
        Dim load = GetType(MainForm).GetMethod("MainForm_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        GetType(Form).GetEvent("Load").RemoveEventHandler(main, [Delegate].CreateDelegate(GetType(EventHandler), main, load))
        Click(main, "miFileNew_Click")
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        actInput = Nothing
        oldInput = "nema"
        Invoke(main, "SelectItem")
        Global.RALLETIA.My.MyProject.Forms.MainForm = Nothing
        For Each fld In GetType(modRALLETIA).GetFields().Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
            fld.SetValue(Nothing, Nothing)
        Next
    End Sub

    Private Sub OpenSection(ByVal section As String)
        For Each n As TreeNode In main.trvDataExplorer.Nodes
            For Each c As TreeNode In n.Nodes.Cast(Of TreeNode).Concat({n})
                If CStr(c.Tag) = section Then main.trvDataExplorer.SelectedNode = c
            Next
        Next
    End Sub

    <Fact>
    Public Sub EventsOpenedAfterWorkersListTheEvents()
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ivo", .Prezime = "Kovač"})
        actProject.Dogadaji.AddItem(New clsDogSmrtOzljeda With {.MjeDogadaja = "Zagreb"})
        actProject.Dogadaji.AddItem(New clsDogSmrtOzljeda With {.MjeDogadaja = "Split"})
        OpenSection("//Radnici/PodOOspZaRadNaSigNacin")
        OpenSection("//OstaliObrasci/ObaOOzljNaRadu")
        Assert.Equal({" Zagreb", " Split"}, main.cmbDescriptions.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
        Assert.Equal(" Split", main.cmbDescriptions.Text)
    End Sub

    <Fact>
    Public Sub AuthorisedWorkerAddedInTheHelperIsListedWhenItCloses()
        FileName = TempDir().Replace("/", "\") & "\p.zer"
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        OpenSection("//Radnici/PodOOspZaRadNaSigNacin")
        Dim ek1 = CType(main.ActiveMdiChild, frmPodOOspZaRadNaSigNacin)
        Click(ek1, "butPromijeni2_Click")
        Dialogs.Answer("text:15.03.2020")
        Click(ek1, "butAddDatUpiOsposobljavanja_Click")
        Click(ek1, "butAddOcjOspProJeOvlRadnik_Click")
        Dim h = CType(main.ActiveMdiChild, frmOvlRadnik)
        Invoke(h, "butDodaj_Click", h.butDodaj, EventArgs.Empty)
        h.txtIme.Text = "Marko"
        h.txtPrezime.Text = "Marić"
        Click(h, "butSpremi_Click")
        h.Close()
        Assert.Contains("Marko Marić", ek1.cmbOcjOspOvlRadnici.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        ek1.Close()
    End Sub

End Class
