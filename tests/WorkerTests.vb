''' <summary>
''' Worker records: company data, a worker's general data, EK-1, EK-2, other trainings, protective
''' equipment, the equipment catalogue, the helper lists of the common database and the record
''' lock, each driven through its form's own FillData and button handlers.
''' </summary>
Public Class WorkerTests
    Implements IDisposable

    ''' <summary>Leaves the selection as the next test expects to find it: nothing chosen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' These selection fields outlive a test. -1 means nothing chosen, and iSelData and
        ' iSelOzljBolPorItem are cleared here because FreshProject does not touch them.
        modRALLETIA.iSelItem = -1
        modRALLETIA.iSelCombo = -1
        modRALLETIA.iSelData = -1
        modRALLETIA.iSelOzljBolPorItem = -1
        modRALLETIA.actInput = ""
    End Sub

    ''' <summary>A project file of two workers, saved, with FileName in the program's "\" form.</summary>
    Private Function TwoWorkers() As String
        ' FreshProject runs first, so the two workers are the only records: index 0 is Ana Horvat
        ' and index 1 is Ivo Kovač, which every test below relies on.
        FreshProject()
        Dim dir = TempDir()
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ivo", .Prezime = "Kovač"})
        ' The tests look for lock files named UserName & ".rad" in this same folder.
        modRALLETIA.FileName = dir.Replace("/", "\") & "\p.zer"
        ' Saving once gives each later LoadProjectData a file that holds the unedited workers.
        Assert.True(modRALLETIA.SaveProjectData())
        Return dir
    End Function

    ''' <summary>Opens a section's form on the worker at index, as ShowActiveInput and SelectItem do.</summary>
    Private Function Open(Of T As {Form, New})(ByVal index As Integer) As T
        ' The form is shown before the selection is set and FillData runs. Both indices get the
        ' same value, so -1 opens the form with no worker chosen.
        Dim f As New T
        f.Show()
        modRALLETIA.iSelItem = index
        modRALLETIA.iSelCombo = index
        modRALLETIA.actProject.InterMode = True
        ' Invoke finds FillData by name whatever its access, so the form loads the selection just
        ' set.
        Invoke(f, "FillData")
        Return f
    End Function

    ''' <summary>
    ''' Shows a helper list as the "+" buttons do and enters it (Mono raises no Enter for a form
    ''' that is only shown, so its Enter handler is called as activation would).
    ''' </summary>
    Private Sub ShowAndEnter(ByVal f As Form)
        f.Show()
        ' The handler name is built from the form's Name, so each helper form needs a matching
        ' Name_Enter taking sender and EventArgs.
        Invoke(f, f.Name & "_Enter", f, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub CompanyDataIsKeptWithTheProject()
        TwoWorkers()
        ' Index -1: no worker is chosen, since the company data belong to the project.
        Using f = Open(Of frmPodOPoslodavcu)(-1)
            ' Promijeni starts an edit and Spremi stores it. The lock tests below show that
            ' Promijeni is what makes the fields writable.
            Click(f, "butPromijeni_Click")
            f.txtNazTvrtke.Text = "Ralletia d.o.o."
            f.txtOIBTvrtke.Text = "12345678901"
            f.txtMjesto.Text = "Zagreb"
            Click(f, "butSpremi_Click")
        End Using
        ' Seen holds the text of every modal window answered, so this fails if any window that
        ' appeared during the edit mentions FillData.
        Assert.DoesNotContain(Dialogs.Seen, Function(s) s.Contains("FillData"))
        Assert.True(modRALLETIA.IsChanged)
        Assert.True(modRALLETIA.SaveProjectData())
        ' Replacing actProject before loading proves the values come from the file and not from
        ' memory.
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal("Ralletia d.o.o.", modRALLETIA.actProject.NazTvrtke)
        Assert.Equal("Zagreb", modRALLETIA.actProject.Mjesto)
    End Sub

    <Fact>
    Public Sub WorkerGeneralDataIsSavedIntoTheFileAndTheLockRemoved()
        Dim dir = TwoWorkers()
        Using f = Open(Of frmOpciPodORadniku)(1)
            Assert.Equal("Ivo", f.txtIme.Text)
            Click(f, "butPromijeni_Click")
            ' Promijeni leaves a lock file named after the current user beside the project, and
            ' Spremi must remove it again.
            Assert.True(File.Exists(Path.Combine(dir, modRALLETIA.UserName & ".rad")))
            f.txtIme.Text = "Ivan"
            f.cmbNazRadMjesta.Text = "Skladištar"
            Click(f, "butSpremi_Click")
        End Using
        Assert.False(File.Exists(Path.Combine(dir, modRALLETIA.UserName & ".rad")))
        ' A job name typed into the combo is also added to the common database's RadMjesta list.
        Assert.Contains(modRALLETIA.actDataBase.RadMjesta.Cast(Of clsRadMjesto), Function(m) m.Naziv = "Skladištar")
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal("Ivan", modRALLETIA.actProject.Radnici(1).Ime)
        ' Worker 0 is checked as well: only the edited worker may change.
        Assert.Equal("Ana", modRALLETIA.actProject.Radnici(0).Ime)
    End Sub

    <Fact>
    Public Sub CancelDropsTheEditsAlsoWithAutomaticStoring()
        TwoWorkers()
        ' With AutoStoreData on, Odustani must still not write the typed name to the file.
        modRALLETIA.actProject.AutoStoreData = True
        Using f = Open(Of frmOpciPodORadniku)(1)
            Click(f, "butPromijeni_Click")
            f.txtIme.Text = "Ivan"
            ' Click passes Nothing as the sender, so Odustani is invoked with the button itself as
            ' sender.
            Invoke(f, "butOdustani_Click", f.butOdustani, EventArgs.Empty)
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal("Ivo", modRALLETIA.actProject.Radnici(1).Ime)
    End Sub

    ''' <summary>
    ''' A lock file left empty by a crash while it was written neither stops a change nor hides the
    ''' lock of the user who holds the record.
    ''' </summary>
    <Fact>
    Public Sub AnEmptyLockLeftByACrashNeitherStopsAChangeNorHidesAnotherLock()
        Dim dir = TwoWorkers()
        Dim user = modRALLETIA.UserName
        ' An empty lock file of a third user, as a crash in the middle of writing would leave it.
        File.WriteAllText(Path.Combine(dir, "TRECE-RACUNALO_ivo.rad"), "")
        ' Changing UserName plays a second user on the same project, because the lock files are
        ' named after it.
        modRALLETIA.UserName = "DRUGO-RACUNALO_marko"
        Using holder = Open(Of frmOpciPodORadniku)(1)
            Click(holder, "butPromijeni_Click")
            ' The empty lock does not stop marko from editing.
            Assert.False(holder.txtIme.ReadOnly)
            modRALLETIA.UserName = user
            ' The next opening by the original user is expected to show a message box; OK
            ' dismisses it, and an unanswered box would be cancelled.
            Dialogs.Answer("OK")
            Using f = Open(Of frmOpciPodORadniku)(1)
                Click(f, "butPromijeni_Click")
                ' The field stays read-only: marko's lock counts even though an empty lock lies
                ' beside it.
                Assert.True(f.txtIme.ReadOnly)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ChangeWithoutASelectedWorkerIsRefused()
        TwoWorkers()
        ' The refusal comes as a message box. Its text is kept in Seen and checked after the form
        ' is gone.
        Dialogs.Answer("OK")
        Using f = Open(Of frmOpciPodORadniku)(-1)
            Click(f, "butPromijeni_Click")
            Assert.False(f.butSpremi.Enabled)
        End Using
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Radnik nije odabran!"))
    End Sub

    <Fact>
    Public Sub ASecondUserIsToldWhoHoldsTheRecord()
        TwoWorkers()
        Using first = Open(Of frmOpciPodORadniku)(1)
            Click(first, "butPromijeni_Click")
            ' The holder's name is kept so that it can be restored after the second user is
            ' played.
            Dim holder = modRALLETIA.UserName
            modRALLETIA.UserName = "DRUGO-RACUNALO_marko"
            Dialogs.Answer("OK")
            Using second = Open(Of frmOpciPodORadniku)(1)
                Click(second, "butPromijeni_Click")
                Assert.False(second.butSpremi.Enabled)
            End Using
            ' UserName is MachineName_UserName (see FreshProject). For machine PC1 and user ana,
            ' the expected text is "zauzeta od korisnika ana na računalu PC1".
            Assert.Contains(Dialogs.Seen, Function(s) s.Contains("zauzeta od korisnika " & Environment.UserName & " na računalu " & Environment.MachineName))
            modRALLETIA.UserName = holder
        End Using
    End Sub

    <Fact>
    Public Sub EK1TrainingAndCheckEntriesAreAddedSavedAndDeleted()
        TwoWorkers()
        ' Each helper list gets one entry, so index 0 of the institution combo is Zavod and "Petar
        ' Perić" can be matched by text.
        modRALLETIA.actDataBase.OvlUstITrgDrustva.AddItem(New clsOvlUstIliTrgDrustvo With {.Naziv = "Zavod"})
        modRALLETIA.actDataBase.OvlRadnici.AddItem(New clsRadnik With {.Ime = "Petar", .Prezime = "Perić"})
        Using f = Open(Of frmPodOOspZaRadNaSigNacin)(0)
            ' Trainings (Promijeni2/Spremi2) and knowledge checks (Promijeni3/Spremi3) are edited
            ' and saved as separate groups of the same form.
            Click(f, "butPromijeni2_Click")
            ' The date typed into the input box that the add button opens becomes the entry's
            ' Opis, as asserted after the reload.
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butAddDatUpiOsposobljavanja_Click")
            f.rbOvlUstTrgDrustvo1.Checked = True
            f.cmbOvlUstIliTrgDrustvo1.SelectedIndex = 0
            Click(f, "butAddOvlUstTrgDrustvo1_Click")
            ' The "+" button leaves its helper form in actFormOvlUstIliTrgDrustvo. Its Enter is
            ' raised by hand, and the form must then show the institution chosen in the combo.
            Dim ust = modRALLETIA.actFormOvlUstIliTrgDrustvo
            Invoke(ust, "frmOvlUstIliTrgDrustvo_Enter", ust, EventArgs.Empty)
            Assert.Equal("Zavod", ust.txtNaziv.Text)
            ust.Close()
            f.cmbOcjOspOvlRadnici.Text = "Petar Perić"
            f.txtNazIBrojDokumenta1.Text = "Uvjerenje 7/20"
            Click(f, "butSpremi2_Click")

            ' The knowledge check goes through its own Promijeni/Spremi pair and is stored in
            ' PodOProZnanja.
            Click(f, "butPromijeni3_Click")
            Dialogs.Answer("text:16.03.2020")
            Click(f, "butAddDatObaProZnanja_Click")
            f.txtNazIBrojDokumenta2.Text = "Zapisnik 3"
            Click(f, "butSpremi3_Click")
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Dim osp = modRALLETIA.actProject.Radnici(0).PodOOsposobljenosti(0)
        Assert.Equal("15.03.2020", osp.Opis)
        Assert.Equal("Zavod", osp.OvlUstIliTrgDrustvo.Naziv)
        Assert.Equal("Perić", osp.ProOvlRadnik.Prezime)
        Assert.Equal("Uvjerenje 7/20", osp.NazIBrojDokumenta1)
        Assert.Equal("Zapisnik 3", modRALLETIA.actProject.Radnici(0).PodOProZnanja(0).NazIBrojDokumenta2)

        Using f = Open(Of frmPodOOspZaRadNaSigNacin)(0)
            Click(f, "butPromijeni2_Click")
            ' Yes answers the delete confirmation, which removes the only training.
            Dialogs.Answer("Yes")
            Click(f, "butDelDatUpiOsposobljavanja_Click")
            Click(f, "butSpremi2_Click")
        End Using
        Assert.Equal(0, modRALLETIA.actProject.Radnici(0).PodOOsposobljenosti.Count)

        ' An entry edited and then left, for a new one or for another one picked, keeps its edit.
        Using f = Open(Of frmPodOOspZaRadNaSigNacin)(0)
            Click(f, "butPromijeni2_Click")
            Dialogs.Answer("text:01.04.2021")
            Click(f, "butAddDatUpiOsposobljavanja_Click")
            f.txtNazIBrojDokumenta1.Text = "Uvjerenje 1/21"
            ' A second entry is added while the first still holds an unsaved document name, and
            ' the first must keep it.
            Dialogs.Answer("text:02.04.2021")
            Click(f, "butAddDatUpiOsposobljavanja_Click")
            f.txtNazIBrojDokumenta1.Text = "Uvjerenje 2/21"
            ' The combo's Enter is raised before entry 0 is picked, as a user's focus on it would
            ' come first.
            Invoke(f.cmbOspZaRadNaSigNacin, "OnEnter", EventArgs.Empty)
            f.cmbOspZaRadNaSigNacin.SelectedIndex = 0
            Click(f, "butSpremi2_Click")
        End Using
        ' Both edits survive, in the order the entries were added.
        Assert.Equal({"Uvjerenje 1/21", "Uvjerenje 2/21"}, modRALLETIA.actProject.Radnici(0).PodOOsposobljenosti.Cast(Of clsOsposobljavanje)().Select(Function(o) o.NazIBrojDokumenta1).ToArray())
    End Sub

    <Fact>
    Public Sub NewWorkerIsAddedSelectedAndSaved()
        TwoWorkers()
        ' actInput and actFormOpciPodORadniku are set as the main window would set them for this
        ' section. The form is cleared again before it is disposed.
        modRALLETIA.actInput = "//Radnici/OpciPodORadniku"
        Using f = Open(Of frmOpciPodORadniku)(0)
            modRALLETIA.actFormOpciPodORadniku = f
            Click(f, "butDodaj_Click")
            ' With two saved workers the new one gets number 003, padded to three digits.
            Assert.Equal("003", f.txtEviBroj.Text)
            f.txtIme.Text = "Marta"
            f.txtPrezime.Text = "Babić"
            Click(f, "butSpremi_Click")
            modRALLETIA.actFormOpciPodORadniku = Nothing
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal(3, modRALLETIA.actProject.Radnici.Count)
        Assert.Equal("Babić", modRALLETIA.actProject.Radnici(2).Prezime)
    End Sub

    <Fact>
    Public Sub EK2JobAndHealthCertificateWithClerkAreSaved()
        TwoWorkers()
        ' One clerk in EviRadnici, so the clerk combo has an index 0.
        modRALLETIA.actDataBase.EviRadnici.AddItem(New clsRadnik With {.Ime = "Mira", .Prezime = "Lukić"})
        Using f = Open(Of frmPodOPosSPosUvjRada)(1)
            Click(f, "butPromijeni_Click")
            f.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text = "Rad na visini"
            Dialogs.Answer("text:01.02.2021")
            ' The certificate date from the input box becomes ZdrSposobnosti(0).Opis.
            Click(f, "butDodSvjedodzbu_Click")
            f.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = "Dom zdravlja"
            f.txtBrojIDatSvjOZdrSpoRadnika.Text = "12/21"
            f.cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndex = 0
            ' The "+" button leaves the clerk list in actFormEviRadnik. It is closed so that
            ' Spremi runs with only the worker's form open.
            Click(f, "butAddPreIImeRadKojiJeUpiPodUEvidenciju_Click")
            Assert.NotNull(modRALLETIA.actFormEviRadnik)
            modRALLETIA.actFormEviRadnik.Close()
            Click(f, "butSpremi_Click")
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        With modRALLETIA.actProject.Radnici(1)
            Assert.Equal("Rad na visini", .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden)
            Assert.Equal("01.02.2021", .ZdrSposobnosti(0).Opis)
            Assert.Equal("Dom zdravlja", .ZdrSposobnosti(0).ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika)
            Assert.Equal("Lukić", .ZdrSposobnosti(0).UpiPodRadnik.Prezime)
        End With
    End Sub

    <Fact>
    Public Sub OtherTrainingsKeepACategoryAndTheProfessionalList()
        TwoWorkers()
        Using f = Open(Of frmPodOOstOsposobljavanjima)(1)
            modRALLETIA.actFormPodOOstOsposobljavanjima = f
            ' Category 0 takes the first-aid document. The text typed for it must survive the
            ' switch to category 4, the professional list.
            f.cmbOstOsposobljavanja.SelectedIndex = 0
            Click(f, "butPromijeni_Click")
            f.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Text = "Uvjerenje o prvoj pomoći"
            f.cmbOstOsposobljavanja.SelectedIndex = 4
            ' Both answers are queued at once and are used in order by the two add clicks.
            Dialogs.Answer("text:Viličarist", "text:Rukovatelj dizalicom")
            Click(f, "butAddStrOsposobljavanje_Click")
            Click(f, "butAddStrOsposobljavanje_Click")
            f.txtBrojIsprave5.Text = "D-5"
            ' Yes confirms deleting entry 0, Viličarist, which leaves Rukovatelj dizalicom as the
            ' only entry.
            Dialogs.Answer("Yes")
            f.cmbStrOsposobljavanja.SelectedIndex = 0
            Click(f, "butDelStrOsposobljavanje_Click")
            Click(f, "butSpremi_Click")
            modRALLETIA.actFormPodOOstOsposobljavanjima = Nothing
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        With modRALLETIA.actProject.Radnici(1)
            Assert.Equal("Uvjerenje o prvoj pomoći", .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1)
            Assert.Equal(1, .PodOStrOsposobljavanju.Count)
            Assert.Equal("Rukovatelj dizalicom", .PodOStrOsposobljavanju(0).Opis)
        End With
    End Sub

    <Fact>
    Public Sub EquipmentIsIssuedEditedAndDeleted()
        TwoWorkers()
        modRALLETIA.actDataBase.ZasSredstva.AddItem(New clsZasSredstvo With {.Naziv = "Kaciga"})
        modRALLETIA.actDataBase.ZasSredstva.AddItem(New clsZasSredstvo With {.Naziv = "Rukavice"})
        Using f = Open(Of frmZasSredstva)(1)
            Click(f, "butPromijeni_Click")
            f.cmbDosZasSredstva.SelectedIndex = 0
            ' Each Dodaj issues the catalogue item chosen in cmbDosZasSredstva, Kaciga and then
            ' Rukavice.
            Click(f, "butDodaj_Click")
            f.cmbDosZasSredstva.SelectedIndex = 1
            Click(f, "butDodaj_Click")
            ' The note is typed after Rukavice is added, and Rukavice is the item later found with
            ' it.
            f.txtNapomena.Text = "veličina 9"
            Click(f, "butSpremi_Click")
            Click(f, "butPromijeni_Click")
            ' Deleting entry 0, Kaciga, leaves Rukavice at index 0.
            f.cmbZadZasSredstva.SelectedIndex = 0
            Dialogs.Answer("Yes")
            Click(f, "butObrisi_Click")
            Click(f, "butSpremi_Click")
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Dim issued = modRALLETIA.actProject.Radnici(1).PodOsoZasSredstva
        Assert.Equal(1, issued.Count)
        Assert.Equal("Rukavice", issued(0).Naziv)
        Assert.Equal("veličina 9", issued(0).Napomena)
    End Sub

    <Fact>
    Public Sub CatalogueEditsTheShownItemAfterADeleteAndTheNewItemAfterDodaj()
        FreshProject()
        For Each naziv In {"Kaciga", "Rukavice", "Naočale"}
            modRALLETIA.actDataBase.ZasSredstva.AddItem(New clsZasSredstvo With {.Naziv = naziv})
        Next
        ' actInput names the catalogue and actFormSredstva registers the form before the main
        ' window's item combo is filled and used to pick records.
        modRALLETIA.actInput = "//ZasSredstva"
        Dim main = Global.RALLETIA.My.MyProject.Forms.MainForm
        Using f As New frmSredstva
            f.Show()
            modRALLETIA.actFormSredstva = f
            main.FillItemsCombo()
            ' Item 1, Rukavice, is removed through the toolbar after Yes confirms, which leaves
            ' Kaciga and Naočale.
            main.cmbDescriptions.SelectedIndex = 1
            Dialogs.Answer("Yes")
            Click(main, "tbbRemItem_Click")
            main.FillItemsCombo()
            main.cmbDescriptions.SelectedIndex = 1
            ' After the refill, index 1 is Naočale, and the form shows its number 003, the one it
            ' had as third of three.
            Assert.Equal("003", f.txtEviBroj.Text)
            Click(f, "butPromijeni_Click")
            f.txtNaziv.Text = "Zaštitne naočale"
            Click(f, "butSpremi_Click")
            ' Spremi edits the item now shown at index 1, and not the deleted one.
            Assert.Equal("Zaštitne naočale", modRALLETIA.actDataBase.ZasSredstva(1).Naziv)

            Click(f, "butDodaj_Click")
            ' Dodaj takes 002, the number freed by the deleted item. The final order puts Cipele
            ' between Kaciga and the renamed Naočale.
            Assert.Equal("002", f.txtEviBroj.Text)
            f.txtNaziv.Text = "Cipele"
            Click(f, "butSpremi_Click")
            modRALLETIA.actFormSredstva = Nothing
        End Using
        Assert.Equal({"Kaciga", "Cipele", "Zaštitne naočale"}, modRALLETIA.actDataBase.ZasSredstva.Cast(Of clsZasSredstvo).Select(Function(z) z.Naziv))
    End Sub

    <Fact>
    Public Sub HelperListsShowAndDeleteTheEntryChosenElsewhere()
        FreshProject()
        modRALLETIA.actDataBase.OvlUstITrgDrustva.AddItem(New clsOvlUstIliTrgDrustvo With {.Naziv = "Zavod"})
        modRALLETIA.actDataBase.OvlUstITrgDrustva.AddItem(New clsOvlUstIliTrgDrustvo With {.Naziv = "Institut"})
        modRALLETIA.actDataBase.EviRadnici.AddItem(New clsRadnik With {.Ime = "Mira", .Prezime = "Lukić"})
        modRALLETIA.actDataBase.EviRadnici.AddItem(New clsRadnik With {.Ime = "Vid", .Prezime = "Vidić"})
        ' iSelData picks the entry a helper form shows when entered: 1 is Institut here, and 0 is
        ' Mira further down.
        modRALLETIA.iSelData = 1
        Dim ust As New frmOvlUstIliTrgDrustvo
        ShowAndEnter(ust)
        Assert.Equal("Institut", ust.txtNaziv.Text)
        ' Obrisi deletes the entry shown, Institut, which leaves Zavod.
        Click(ust, "butObrisi_Click")
        Assert.Equal(1, modRALLETIA.actDataBase.OvlUstITrgDrustva.Count)
        Assert.Equal("Zavod", modRALLETIA.actDataBase.OvlUstITrgDrustva(0).Naziv)

        modRALLETIA.iSelData = 0
        Dim evi As New frmEviRadnik
        ShowAndEnter(evi)
        Assert.Equal("Mira", evi.txtIme.Text)
        Click(evi, "butPromijeni_Click")
        evi.txtPrezime.Text = "Lukač"
        Click(evi, "butSpremi_Click")
        ' Dodaj after a Spremi starts a new entry, which lands at index 2 after the two existing
        ' ones.
        Click(evi, "butDodaj_Click")
        evi.txtIme.Text = "Ena"
        Click(evi, "butSpremi_Click")
        Assert.Equal("Lukač", modRALLETIA.actDataBase.EviRadnici(0).Prezime)
        Assert.Equal("Ena", modRALLETIA.actDataBase.EviRadnici(2).Ime)
        evi.Close()
    End Sub

    <Fact>
    Public Sub AuthorisedWorkerIsAddedEditedAndDeleted()
        FreshProject()
        modRALLETIA.actDataBase.OvlRadnici.AddItem(New clsRadnik With {.Ime = "Petar", .Prezime = "Perić"})
        ' With iSelData at -1 nothing is shown, and Dodaj appends Luka as entry 1.
        modRALLETIA.iSelData = -1
        Dim f As New frmOvlRadnik
        ShowAndEnter(f)
        Click(f, "butDodaj_Click")
        f.txtIme.Text = "Luka"
        f.txtPrezime.Text = "Lukić"
        Click(f, "butSpremi_Click")
        Assert.Equal("Lukić", modRALLETIA.actDataBase.OvlRadnici(1).Prezime)
        modRALLETIA.iSelData = 0
        ' FillData is called again so that the form shows entry 0, Petar, before Obrisi.
        Invoke(f, "FillData")
        Click(f, "butObrisi_Click")
        Assert.Equal(1, modRALLETIA.actDataBase.OvlRadnici.Count)
        ' After Petar's deletion, the remaining entry, Luka, must carry number 1.
        Assert.Equal(1, modRALLETIA.actDataBase.OvlRadnici(0).EviBroj)
    End Sub

    <Fact>
    Public Sub WorkerIsCopiedIntoAnInjuryRecord()
        TwoWorkers()
        modRALLETIA.actProject.Radnici(1).DatRodjenja = "02.03.1980"
        ' One empty injury record is selected through iSelOzljBolPorItem, and butDodaj copies the
        ' chosen worker into it.
        modRALLETIA.actProject.OzljBolPoremecaji.AddItem(New clsOzljBolPoremecaj)
        modRALLETIA.iSelOzljBolPorItem = 0
        Dim f As New frmUpiRadnici
        ' The combo is filled from the workers list, so index 1 is Ivo Kovač.
        f.FillDataComboBox(modRALLETIA.actProject.Radnici)
        f.Show()
        f.cmbLisUpiRadnika.SelectedIndex = 1
        Click(f, "butDodaj_Click")
        With modRALLETIA.actProject.OzljBolPoremecaji(0)
            ' The name is copied as surname then first name, and the birth date as it was set.
            ' Ivo, who has no Spol set, must come out male.
            Assert.Equal("Kovač Ivo", .PreIIme)
            Assert.Equal("02.03.1980", .DatRodenja)
            Assert.True(.Muski)
        End With
        ' Workers added without a number (EviBroj 0), as the Ralvenix import adds them: the one
        ' picked is copied, and a Luka recorded as male is not taken for a woman by his name.
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Eva", .Prezime = "Babić"})
        ' Add is used instead of AddItem, which leaves EviBroj at 0. Index 3 is Luka, with Spol M.
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Luka", .Prezime = "Babić", .Spol = "M"})
        f = New frmUpiRadnici
        f.FillDataComboBox(modRALLETIA.actProject.Radnici)
        f.Show()
        f.cmbLisUpiRadnika.SelectedIndex = 3
        Click(f, "butDodaj_Click")
        With modRALLETIA.actProject.OzljBolPoremecaji(0)
            Assert.Equal("Babić Luka", .PreIIme)
            ' Luka's recorded Spol decides, so Zenski stays false.
            Assert.False(.Zenski)
        End With
    End Sub

End Class
