''' <summary>
''' Injuries (EK-3), work-injury events, RA-1 referrals and their chooser, training-check
''' records, worksite notices, the training-record report choice and "Način vođenja poslova".
''' </summary>
Public Class InjuryTests
    Implements IDisposable

    ''' <summary>The selections these registers set stay behind in the module; a later test that
    ''' builds a form (StartTests) must not find them pointing into an emptied project.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit builds a new instance for each test and calls Dispose after it, so this reset runs
        ' after every test in the class.
        modRALLETIA.iSelCombo = -1
        modRALLETIA.iSelOzljBolPorItem = -1
        modRALLETIA.iSelDogSmrtOzljeda = -1
        modRALLETIA.iSelUpuRA1Item = -1
        modRALLETIA.iSelZapOOspItem = -1
        modRALLETIA.iSelPriGradilista = -1
        modRALLETIA.actInput = ""
    End Sub

    Private Shared ReadOnly Property Main As MainForm
        Get
            ' This is the application's default MainForm instance, shared by all tests in the
            ' process. Registers opened earlier stay among its MDI children until they are closed.
            Return Global.RALLETIA.My.MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>A saved project in a folder of its own (SaveChanges reloads and saves it), and the
    ''' register opened from its tree node as the main window does.</summary>
    Private Shared Function OpenRegister(ByVal node As String) As Form
        FreshProject()
        ' Forward slashes become backslashes so the file name uses a single separator style.
        modRALLETIA.FileName = TempDir().Replace("/", "\") & "\projekt.zer"
        ' The file must exist before the register opens, because its SaveChanges reloads it.
        Assert.True(modRALLETIA.SaveProjectData())
        ' oldInput is emptied so a node left over from an earlier test cannot equal this one.
        modRALLETIA.oldInput = ""
        modRALLETIA.actInput = node
        Invoke(Main, "ShowActiveInput", node)
        ' The register is found by its Tag, the node path; First takes the earliest one if another
        ' is still open.
        Return Main.MdiChildren.First(Function(f) CStr(f.Tag) = node)
    End Function

    ''' <summary>Closes a register as its close box does: the main window is not shown in tests, so
    ''' the child's window is made first for its Closing/Closed events to run.</summary>
    Private Shared Sub CloseForm(ByVal f As Form)
        Dim h = f.Handle
        f.Close()
    End Sub

    Private Shared Function Saved() As clsRALLETIA
        ' The project is reloaded from FileName, so assertions see what reached the file rather
        ' than the objects in memory.
        Assert.True(modRALLETIA.LoadProjectData())
        Return modRALLETIA.actProject
    End Function

    <Fact>
    Public Sub InjuryRecordsAreAddedAndSavedWithCodes()
        Dim f = CType(OpenRegister("//Ozljede_bolesti_poremecaji"), frmOzljBolIPorUTehProcesu)
        ' The code-list entry is added in memory. The chosen source is stored as "ID*description",
        ' the same form the text-file import reads.
        modRALLETIA.actDataBase.IzvorOzljede.AddItem(New clsOzljeda With {.OzljedaID = "07", .Opis = "Ljestve"})
        Invoke(f, "butDodaj1_Click", f.butDodaj1, EventArgs.Empty)
        f.txtPreIIme.Text = "Horvat Ana"
        Click(f, "butSpremi1_Click")
        Invoke(f, "butDodaj1_Click", f.butDodaj1, EventArgs.Empty)
        f.txtPreIIme.Text = "Kovač Ivo"
        Click(f, "butSpremi1_Click")
        ' The change lands on the second record, the last one saved, as the assertion on l(1)
        ' shows.
        Click(f, "butPromijeni2_Click")
        f.cmbIzvOzljede.SelectedIndex = 0
        Click(f, "butSpremi2_Click")
        Dim l = Saved().OzljBolPoremecaji
        Assert.Equal({"Horvat Ana", "Kovač Ivo"}, l.Cast(Of clsOzljBolPoremecaj).Select(Function(o) o.PreIIme).ToArray())
        Assert.Equal("07*Ljestve", l(1).IzvOzljede)
        ' No message was shown across all the steps.
        Assert.Empty(Dialogs.Seen)
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub InjuryChangeWithoutRecordSaysSo()
        Dim f = CType(OpenRegister("//Ozljede_bolesti_poremecaji"), frmOzljBolIPorUTehProcesu)
        ' With no record chosen, the change button reports the problem instead of changing
        ' anything.
        Click(f, "butPromijeni3_Click")
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Radnik nije odabran!"))
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub InjuryWorkerIsCopiedIn()
        Dim f = CType(OpenRegister("//Ozljede_bolesti_poremecaji"), frmOzljBolIPorUTehProcesu)
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .NazRadMjesta = "Skladištar"})
        ' The project is saved so the reload in SaveChanges still finds the new worker.
        Assert.True(modRALLETIA.SaveProjectData())
        Invoke(f, "butDodaj1_Click", f.butDodaj1, EventArgs.Empty)
        Click(f, "butUcitaj_Click")
        Dim pick = Main.MdiChildren.OfType(Of frmUpiRadnici).Single()
        pick.cmbLisUpiRadnika.SelectedIndex = 0
        Click(pick, "butDodaj_Click")
        ' Enter is raised by hand because the form is never activated in tests; it fills the
        ' fields from the picked worker.
        Invoke(f, "frmOzljBolIPorUTehProcesu_Enter", f, EventArgs.Empty)
        Assert.Equal("Horvat Ana", f.txtPreIIme.Text)
        Click(f, "butSpremi1_Click")
        Assert.True(Saved().OzljBolPoremecaji(0).Zenski)
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub InjuredWorkerIsAddedToEvent()
        Dim f = CType(OpenRegister("//OstaliObrasci/ObaOOzljNaRadu"), frmDogadaji)
        modRALLETIA.actDataBase.PrirodaOzljede.AddItem(New clsOzljeda With {.OzljedaID = "12", .Opis = "Prijelom"})
        Click(f, "butDodaj_Click")
        f.txtAdrMjeRada.Text = "Skladište"
        Click(f, "butSpremi_Click")
        Click(f, "butDodaj_Click")
        f.txtAdrMjeRada.Text = "Gradilište"
        ' The name answer is queued just before the button whose dialog asks for it.
        Dialogs.Answer("text:Marko Marić")
        Click(f, "butOzljRadDodaj_Click")
        f.cmbPriOzljede.SelectedIndex = 0
        Click(f, "butOzljRadSpremi_Click")
        Click(f, "butSpremi_Click")
        Dim l = Saved().Dogadaji
        Assert.Equal({"Skladište", "Gradilište"}, l.Cast(Of clsDogSmrtOzljeda).Select(Function(o) o.MjeDogadaja).ToArray())
        Assert.Equal("Marko Marić", l(1).OzljRadnici(0).ImeIPrezime)
        Assert.Equal("12*Prijelom", l(1).OzljRadnici(0).PriOzljede)
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub ReferralStoresColourVisionInRasBoja()
        Dim f = CType(OpenRegister("//OstaliObrasci/UpuRA1"), frmUpuRA1)
        Click(f, "butDodaj_Click")
        f.txtPreIIme.Text = "Horvat Ana"
        Click(f, "butSpremi_Click")
        Click(f, "butDodaj_Click")
        f.txtPreIIme.Text = "Kovač Ivo"
        Click(f, "butSpremi_Click")
        Click(f, "butPromijeni2_Click")
        f.chkbRasBoja.Checked = True
        Click(f, "butSpremi2_Click")
        Dim ra = Saved().UpuRA1i
        Assert.Equal({"Horvat Ana", "Kovač Ivo"}, ra.Cast(Of clsUpuRA1).Select(Function(o) o.PreIIme).ToArray())
        Assert.True(ra(1).RasBoja)
        Assert.False(ra(1).RadiNaTraci)
        ' The two RA-1 data arrays hold the colour-vision mark at different positions, 68 and 62.
        Assert.Equal("X", modRALLETIA.actProject.RA1Data(ra(1))(68))
        Assert.Equal("X", modRALLETIA.actProject.RA1Data_2(ra(1))(62))
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub TrainingCheckRecordsAreAddedAndSaved()
        Dim f = CType(OpenRegister("//OstaliObrasci/ZapOProOsposobljenosti"), frmZapOProOsposobljenosti)
        Click(f, "butDodaj_Click")
        f.txtPrezime.Text = "Horvat"
        Click(f, "butSpremi_Click")
        Click(f, "butDodaj_Click")
        f.txtPrezime.Text = "Kovač"
        Click(f, "butSpremi_Click")
        Assert.Equal({"Horvat", "Kovač"}, Saved().ZapOOspZapisnici.Cast(Of clsZapOOsp).Select(Function(o) o.Prezime).ToArray())
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub WorksitesAreAddedAndAnEmptyHeadcountIsReported()
        Dim f = CType(OpenRegister("//OstaliObrasci/ObaOPocIzvRadova"), frmObaOPriERadilistu)
        Click(f, "butDodaj_Click")
        f.txtAdresa.Text = "Ilica 1, Zagreb"
        f.txtBrojZaposlenika.Text = "12"
        Click(f, "butSpremi_Click")
        Click(f, "butDodaj_Click")
        f.txtAdresa.Text = "Vukovarska 5, Split"
        f.txtBrojZaposlenika.Text = "4"
        Click(f, "butSpremi_Click")
        Assert.Empty(Dialogs.Seen)
        Click(f, "butPromijeni_Click")
        f.txtBrojZaposlenika.Text = ""
        Click(f, "butSpremi_Click")
        ' Emptying the headcount shows exactly one message, and the stored value stays 4, as the
        ' saved list shows.
        Assert.Single(Dialogs.Seen)
        Dim l = Saved().PriRadilista
        Assert.Equal({"Ilica 1, Zagreb", "Vukovarska 5, Split"}, l.Cast(Of clsPriRadiliste).Select(Function(o) o.PunaAdresa).ToArray())
        Assert.Equal({12, 4}, l.Cast(Of clsPriRadiliste).Select(Function(o) o.MaxBrZaposlenih).ToArray())
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub NacinVodjenjaOpensAgainAfterClosing()
        Dim f = OpenRegister("//NacVodPosZasNaRadu")
        CloseForm(f)
        Invoke(Main, "ShowActiveInput", "//NacVodPosZasNaRadu")
        Dim g = Main.MdiChildren.First(Function(x) CStr(x.Tag) = "//NacVodPosZasNaRadu")
        ' Opening the node again after closing builds a new form, not the closed one.
        Assert.NotSame(f, g)
        CloseForm(g)
    End Sub

    <Fact>
    Public Sub ReferralChooserPrintsEitherRA1()
        Dim f = CType(OpenRegister("//OstaliObrasci/UpuRA1"), frmUpuRA1)
        Click(f, "butDodaj_Click")
        f.txtPreIIme.Text = "Horvat Ana"
        Click(f, "butSpremi_Click")
        Click(Main, "tbbObrRA1_Click")
        Dim oda = Main.MdiChildren.OfType(Of frmOdaUpuRA1).Single()
        ' Index 1 picks the second layout; the names of the printed documents show which template
        ' was used.
        oda.cmbLisUpuRA1.SelectedIndex = 1
        Dim word = Printed(Sub() Click(oda, "butOdaberi_Click"))
        Assert.Contains("RA1-a_2.txt", word)
        Assert.DoesNotContain("RA1.txt", word)
        Assert.Contains("Horvat Ana", word)
        Click(Main, "tbbObrRA1_Click")
        oda = Main.MdiChildren.OfType(Of frmOdaUpuRA1).Single()
        oda.cmbLisUpuRA1.SelectedIndex = 0
        Assert.Contains("RA1.txt", Printed(Sub() Click(oda, "butOdaberi_Click")))
        CloseForm(f)
    End Sub

    <Fact>
    Public Sub TrainingRecordChoicePrintsTheWorkersOR()
        FreshProject()
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Prezime = "Horvat", .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 = "Zapisnik 3/2020"})
        ' The module's input and selection are set to the workers node with its first worker
        ' selected; Dispose resets them afterwards.
        modRALLETIA.actInput = "//Radnici"
        modRALLETIA.iSelCombo = 0
        Click(Main, "tbbEviOspRadnika_Click")
        Dim oda = Main.MdiChildren.OfType(Of frmOdaOR).Single()
        oda.cmbLisOR.SelectedIndex = 0
        Dim word = Printed(Sub() Click(oda, "butOdaberi_Click"))
        Assert.Contains("OR.txt", word)
        Assert.Contains("Zapisnik 3/2020", word)
    End Sub

    ''' <summary>What a report wrote through the Word stand-in: each document's name, then its text.</summary>
    Private Shared Function Printed(ByVal print As Action) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "Word")
        ' The folder is deleted first so only documents from this print are returned.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        print()
        ' GetFiles gives no fixed order, and the callers only check with Contains.
        Return String.Join(vbLf, Directory.GetFiles(dir).Select(Function(x) Path.GetFileName(x) & vbLf & File.ReadAllText(x)))
    End Function

End Class
