''' <summary>
''' Work equipment and environment registers: each register opened as its tree node
''' opens it, Dodaj, Spremi, a test added and deleted, and the record locks, through the forms' own
''' handlers.
''' </summary>
Public Class EquipmentTests
    Implements IDisposable

    ''' <summary>The main window's selection these tests leave behind is cleared for the tests after them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both are reset to -1, so a later test does not start on a row or list item picked here.
        modRALLETIA.iSelCombo = -1
        modRALLETIA.iSelItem = -1
    End Sub

    ''' <summary>An empty project saved to a file of its own (the path in the program's "\" form).</summary>
    Private Shared Sub SavedProject()
        FreshProject()
        ' The program works with "\"-separated paths, so the temporary path is converted before
        ' saving.
        modRALLETIA.FileName = Path.Combine(TempDir(), "projekt.zer").Replace("/", "\")
        ' SaveProjectData reports success with True, and the LoadProjectData calls at the end of
        ' the tests need this file to read.
        Assert.True(modRALLETIA.SaveProjectData())
        ' A child of the main window that is never shown (the main window is not, here) goes away
        ' on Close without its FormClosed, so its global is cleared for the next test.
        For Each fld In GetType(modRALLETIA).GetFields().Where(Function(x) x.Name.StartsWith("actForm"))
            ' Only forms that are already disposed are cleared; a live form stays in its global
            ' for the test that owns it.
            Dim f = TryCast(fld.GetValue(Nothing), Form)
            If f IsNot Nothing AndAlso f.IsDisposed Then fld.SetValue(Nothing, Nothing)
        Next
    End Sub

    ''' <summary>Opens a register as its tree node does (MainForm.ShowActiveInput) and gives its form.</summary>
    Private Shared Function Open(ByVal input As String, ByVal form As String) As Form
        ' actInput and oldInput are set as the tree node leaves them before ShowActiveInput runs;
        ' oldInput gets "nema", which none of the inputs here equals.
        modRALLETIA.actInput = input
        modRALLETIA.oldInput = "nema"
        Invoke(RALLETIA.My.MyProject.Forms.MainForm, "ShowActiveInput", input)
        ' The form is read back from the global named "actForm" plus the form argument, for
        ' example "RadOkolis" gives actFormRadOkolis; an unknown name makes GetField return
        ' Nothing and the call throw.
        Return CType(GetType(modRALLETIA).GetField("actForm" & form).GetValue(Nothing), Form)
    End Function

    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        ' Find searches nested containers too and the first match is taken; a missing name throws
        ' because the returned array is empty.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>The error boxes of SaveData and FillData that were shown.</summary>
    Private Shared Function Errors() As IEnumerable(Of String)
        ' An error box is recognised by its text naming SaveData or FillData, so every test ends
        ' by asserting that none appeared.
        Return Dialogs.Seen.Where(Function(x) x.Contains("SaveData") OrElse x.Contains("FillData"))
    End Function

    <Fact>
    Public Sub MachinesWithIncreasedHazards_TwoMachinesWithTests_CommonListsAndTestDeleted()
        SavedProject()
        Dim f = CType(Open("//Sredstva_rada/StrIUreSPovOpasnostima", "StrIUreSPovOpasnostima"), frmStrIUreSPovOpasnostima)
        ' The harmless mistake: Promijeni with no machine chosen.
        Click(f, "butPromijeni_Click")
        ' The mistake only shows a message, and the loop after it still starts from an empty
        ' register.
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("Stroj/uređaj nije odabran!"))
        For Each naziv In {"Preša", "Dizalica"}
            ' Each pass adds one machine and Spremi stores it, so the second pass's Dodaj starts a
            ' new record.
            Click(f, "butDodaj_Click")
            f.cmbNazStrUredaja1.Text = naziv
            f.cmbProizvodac1.Text = "Tvornica " & naziv
            f.cmbSmjStrUredaja1.Text = "Hala " & naziv
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butAddDatIspitivanja_Click")
            ' The next test date is derived from the answered one: 15.03.2020 gives 15.03.2022,
            ' two years later; only the date part is compared.
            Assert.Equal(#3/15/2022#, CDate(f.txtDatPonIspitivanja1.Text).Date)
            f.txtBrojIDatIzdIspOIspitivanju1.Text = "12/2020"
            Click(f, "butSpremi_Click")
        Next
        ' The "+" buttons open the institutions' and the clerks' forms.
        Click(f, "butAddOvlUstTrgDrustvo_Click")
        ' The "+" handler leaves the opened form in its global, and it is closed at once so it
        ' does not linger into later steps.
        Assert.NotNull(modRALLETIA.actFormOvlUstIliTrgDrustvo)
        modRALLETIA.actFormOvlUstIliTrgDrustvo.Close()
        Click(f, "butAddPreIImeRadKojiJeUpiPodUEvidenciju_Click")
        Assert.NotNull(modRALLETIA.actFormEviRadnik)
        modRALLETIA.actFormEviRadnik.Close()

        ' Promijeni acts on the machine shown last, Dizalica, so its test is the one deleted, as
        ' the count of zero for l(1) checks.
        Click(f, "butPromijeni_Click")
        Dialogs.Answer("Yes")
        Click(f, "butDelDatIspitivanja_Click")
        Click(f, "butSpremi_Click")
        f.Close()

        ' Names typed into the combos reach the common database lists too: Dizalica from the
        ' second pass, Tvornica Preša from the first, Hala Dizalica from the second.
        Assert.Contains(modRALLETIA.actDataBase.NaziviStrUredaja.Cast(Of Object), Function(x) x.Naziv = "Dizalica")
        Assert.Contains(modRALLETIA.actDataBase.ProizvodaciStrUredaja.Cast(Of Object), Function(x) x.Naziv = "Tvornica Preša")
        Assert.Contains(modRALLETIA.actDataBase.SmjestajiStrUredaja.Cast(Of Object), Function(x) x.Naziv = "Hala Dizalica")
        ' Reloading replaces actProject from the file, so the asserts below check what was saved,
        ' not what is in memory.
        modRALLETIA.LoadProjectData()
        Dim l = modRALLETIA.actProject.StrIUreSPovOpasnostima
        Assert.Equal(2, l.Count)
        Assert.Equal("Dizalica", l(1).NazStrUredaja1)
        ' The first machine keeps its one test with the number typed before its save.
        Assert.Equal("12/2020", l(0).PodOIspitivanju(0).BrojIDatIzdIspOIspitivanju1)
        Assert.Equal(0, l(1).PodOIspitivanju.Count)
        Assert.Empty(Errors())
    End Sub

    <Fact>
    Public Sub MachineBeingChanged_IsLockedForASecondUser()
        SavedProject()
        ' UserName joins computer and user with "_": "RACUNALO1_ana" appears in the lock message
        ' as user ana on computer RACUNALO1.
        modRALLETIA.UserName = "RACUNALO1_ana"
        Dim a = CType(Open("//Sredstva_rada/StrIUreSPovOpasnostima", "StrIUreSPovOpasnostima"), frmStrIUreSPovOpasnostima)
        Click(a, "butDodaj_Click")
        a.cmbNazStrUredaja1.Text = "Preša"
        Click(a, "butSpremi_Click")
        ' Promijeni leaves the machine in editing under ana's name, which is the lock the second
        ' user runs into.
        Click(a, "butPromijeni_Click")

        ' The second user's program shows the same machine.
        modRALLETIA.UserName = "RACUNALO2_marko"
        ' A second form instance stands for the other user's program; Using disposes it at the
        ' end.
        Using b As New frmStrIUreSPovOpasnostima
            ' Item 0 is the machine ana saved, so FillData shows that same record.
            modRALLETIA.iStrIUreSPovOpasnostimaItem = 0
            b.FillData()
            Click(b, "butPromijeni_Click")
            Assert.Contains(Dialogs.Seen, Function(x) x.Contains("zauzeta od korisnika ana na računalu RACUNALO1"))
            ' A refused Promijeni leaves Spremi disabled, so nothing can be written over ana's
            ' editing.
            Assert.False(b.butSpremi.Enabled)

            modRALLETIA.UserName = "RACUNALO1_ana"
            ' ana's save ends her editing and releases the lock, so marko's next Promijeni is
            ' allowed and enables Spremi.
            Click(a, "butSpremi_Click")
            modRALLETIA.UserName = "RACUNALO2_marko"
            Click(b, "butPromijeni_Click")
            Assert.True(b.butSpremi.Enabled)
        End Using
        a.Close()
    End Sub

    ''' <summary>The six installation kinds as frmInstalacije lists them: the form it opens and the project's list.</summary>
    Private Shared ReadOnly Kinds() As String = {"EleInstalacija:EleInstalacije", "GroInstalacija:GroInstalacije", "PliInstalacija:PliInstalacije",
        "StaSusZaDojDetIGasPozara:StaSustaviZaDojDetIGasPozara", "ProRasvjeta:ProRasvjete", "StaElektricitet:StaElektriciteti"}

    ''' <summary>Opens Instalacije from its tree node and picks the kind, which opens that kind's form.</summary>
    Private Shared Function OpenInstallation(ByVal kind As Integer) As Form
        Dim inst = CType(Open("//Sredstva_rada/Instalacije", "Instalacije"), frmInstalacije)
        ' Picking a kind opens its form: for kind 0, "EleInstalacija:EleInstalacije" gives
        ' actInput "//Sredstva_rada/Instalacije/EleInstalacija" and the form in
        ' actFormEleInstalacija.
        inst.cmbVrsInstalacije.SelectedIndex = kind
        Dim name = Kinds(kind).Split(":"c)(0)
        Assert.Equal("//Sredstva_rada/Instalacije/" & name, modRALLETIA.actInput)
        ' Instalacije only chooses the kind, so it is closed and the kind's form returned.
        inst.Close()
        Return CType(GetType(modRALLETIA).GetField("actForm" & name).GetValue(Nothing), Form)
    End Function

    ''' <summary>
    ''' One run per entry of Kinds, indexes 0 to 5.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    Public Sub Installation_TwoRecordsWithTestsSavedAndTestDeleted(ByVal kind As Integer)
        SavedProject()
        Dim f = OpenInstallation(kind)
        For Each prostor In {"Kotlovnica", "Skladište"}
            Click(f, "butDodaj_Click")
            ' Controls are found by name because the six kinds have different form types with the
            ' same control names.
            Ctl(f, "txtObjProstor").Text = prostor
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butDodIspitivanje_Click")
            Ctl(f, "txtBrojIDatIzdIspOIspitivanju").Text = "7/2020"
            Click(f, "butSpremi_Click")
        Next
        ' The part after ":" names the project's list property, read late-bound with CallByName;
        ' for kind 0 that is EleInstalacije.
        Dim list = CType(CallByName(modRALLETIA.actProject, Kinds(kind).Split(":"c)(1), CallType.Get), IList)
        Assert.Equal(2, list.Count)
        ' Records keep the order they were added in, so the second one, Skladište, is at index 1.
        Assert.Equal("Skladište", list(1).ObjProstor)
        Assert.Equal("7/2020", list(1).Ispitivanja(0).BrojIDatIzdIspOIspitivanju)

        ' A test edited and left for another one keeps its edit; it is then deleted again.
        Click(f, "butPromijeni_Click")
        ' This date is for a new test on Skladište, the record shown after the loop.
        Dialogs.Answer("text:16.03.2021")
        Click(f, "butDodIspitivanje_Click")
        Ctl(f, "txtBrojIDatIzdIspOIspitivanju").Text = "8/2021"
        Dim tests = CType(Ctl(f, "cmbDatObaIspitivanja"), ComboBox)
        ' OnEnter raises the combo's Enter event before the selection changes, as a user entering
        ' the list would; selecting index 0 then leaves the new test.
        Invoke(tests, "OnEnter", EventArgs.Empty)
        tests.SelectedIndex = 0
        Click(f, "butSpremi_Click")
        list = CType(CallByName(modRALLETIA.actProject, Kinds(kind).Split(":"c)(1), CallType.Get), IList)
        ' The new test is stored second, after the 2020 one, with the number typed before leaving
        ' it.
        Assert.Equal("8/2021", list(1).Ispitivanja(1).BrojIDatIzdIspOIspitivanju)
        Click(f, "butPromijeni_Click")
        ' Index 1 is the 2021 test just added, deleted after the "Yes" confirmation.
        tests.SelectedIndex = 1
        Dialogs.Answer("Yes")
        Click(f, "butObrIspitivanje_Click")
        Click(f, "butSpremi_Click")

        ' The remaining test is deleted the same way, which leaves Skladište with none, as the
        ' count of zero after the reload checks.
        Click(f, "butPromijeni_Click")
        Dialogs.Answer("Yes")
        Click(f, "butObrIspitivanje_Click")
        Click(f, "butSpremi_Click")

        ' A new record whose number another user holds is neither opened for editing nor stored.
        Dim ownUser = modRALLETIA.UserName
        modRALLETIA.UserName = "RACUNALO1_ana"
        ' The second record carries number 3 only while MarkAsReadOnly runs as ana, then gets 2
        ' back, so a lock under ana's name is left on a number the next Dodaj asks for.
        list(1).EviBroj = 3
        CallByName(list, "MarkAsReadOnly", CallType.Method, 2)
        list(1).EviBroj = 2
        modRALLETIA.UserName = ownUser
        Click(f, "butDodaj_Click")
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("zauzeta od korisnika ana"))
        ' Spremi stays disabled, so the new record cannot be stored.
        Assert.False(Ctl(f, "butSpremi").Enabled)
        f.Close()
        ' After the reload the file shows the refused record absent and both deletions saved.
        modRALLETIA.LoadProjectData()
        list = CType(CallByName(modRALLETIA.actProject, Kinds(kind).Split(":"c)(1), CallType.Get), IList)
        Assert.Equal(0, list(1).Ispitivanja.Count)
        ' The first record, Kotlovnica, keeps its one 2020 test.
        Assert.Equal(1, list(0).Ispitivanja.Count)
        Assert.Empty(Errors())
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    Public Sub Installation_DeleteTestWithNoRecordChosen_DoesNothing(ByVal kind As Integer)
        SavedProject()
        Dim f = OpenInstallation(kind)
        ' An empty txtEviBroj shows that no record is chosen when the form opens.
        Assert.Equal("", Ctl(f, "txtEviBroj").Text)
        Dialogs.Answer("Yes")
        ' The test passes if the confirmed click returns without throwing; nothing else is
        ' asserted.
        Click(f, "butObrIspitivanje_Click")
        f.Close()
    End Sub

    <Fact>
    Public Sub WorkEnvironment_TwoRoomsWithMeasurement_StartDateAndCorrectedTestDateKept()
        SavedProject()
        Dim f = CType(Open("//RadOkolis", "RadOkolis"), frmRadOkolis)
        Click(f, "butPromijeni_Click")
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("Radni okoliš nije odabran!"))
        For Each prostor In {"Radiona", "Lakirnica"}
            Click(f, "butDodaj_Click")
            f.txtNazRadProIliRadProstora.Text = prostor
            ' The start date is typed as text and kept as it is, "01.02.2019" after the reload.
            f.txtDatPocRadKojiUvjeIspitivanje.Text = "01.02.2019"
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butAddDatIspitivanja_Click")
            ' The combo's text is corrected from the answered 15.03.2020 to 16.03.2020, and the
            ' corrected date is what Opis1 holds after the reload.
            f.cmbOdaDatIspitivanja.Text = "16.03.2020"
            f.chkbBuka.Checked = True
            f.txtBuka.Text = "82 dB"
            Click(f, "butSpremi_Click")
        Next
        ' An inspection edited and left, for a new one or another one, keeps its edit.
        Click(f, "butPromijeni_Click")
        ' The first inspection of Lakirnica, the room shown after the loop, gets a new Buka before
        ' another inspection is added.
        f.txtBuka.Text = "85 dB"
        Dialogs.Answer("text:20.04.2021")
        Click(f, "butAddDatIspitivanja_Click")
        f.txtNazIBrojIsprave.Text = "Z-2"
        ' Enter is raised before the selection changes; the assert after it checks the edit in
        ' memory, before any save.
        Invoke(f.cmbOdaDatIspitivanja, "OnEnter", EventArgs.Empty)
        f.cmbOdaDatIspitivanja.SelectedIndex = 0
        Assert.Equal("Z-2", modRALLETIA.actProject.RadOkolisi(1).PodOIspitivanju(1).NazIBrojIsprave)
        ' Index 1 is the 2021 inspection, deleted after confirmation, so only the edited first one
        ' remains.
        f.cmbOdaDatIspitivanja.SelectedIndex = 1
        Dialogs.Answer("Yes")
        Click(f, "butDelDatIspitivanja_Click")
        Click(f, "butSpremi_Click")

        ' A new room whose number another user holds is neither opened for editing nor stored.
        Dim ownUser = modRALLETIA.UserName
        modRALLETIA.UserName = "RACUNALO1_ana"
        ' As with the installations, the lock is taken as ana while this room carries number 3,
        ' and number 2 is then restored.
        modRALLETIA.actProject.RadOkolisi(1).EviBroj = 3
        modRALLETIA.actProject.RadOkolisi.MarkAsReadOnly(2)
        modRALLETIA.actProject.RadOkolisi(1).EviBroj = 2
        modRALLETIA.UserName = ownUser
        Click(f, "butDodaj_Click")
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("zauzeta od korisnika ana"))
        Assert.False(f.butSpremi.Enabled)
        f.Close()
        modRALLETIA.LoadProjectData()
        Dim l = modRALLETIA.actProject.RadOkolisi
        Assert.Equal(2, l.Count)
        Assert.Equal("Lakirnica", l(1).NazRadProIliRadProstora)
        ' DatPocRada holds the text typed into txtDatPocRadKojiUvjeIspitivanje.
        Assert.Equal("01.02.2019", l(1).DatPocRada)
        Assert.Equal("16.03.2020", l(1).PodOIspitivanju(0).Opis1)
        ' The 85 dB set on the first inspection survived adding a second one, leaving it and
        ' deleting it.
        Assert.Equal("85 dB", l(1).PodOIspitivanju(0).Buka)
        Assert.Equal(1, l(1).PodOIspitivanju.Count)
        Assert.Empty(Errors())
    End Sub

    <Fact>
    Public Sub WorkEnvironment_OnlyTestDeleted_NextTestCanBeMeasured()
        SavedProject()
        Dim f = CType(Open("//RadOkolis", "RadOkolis"), frmRadOkolis)
        Click(f, "butDodaj_Click")
        f.txtNazRadProIliRadProstora.Text = "Radiona"
        ' Three answers are used in order: the first test's date, "Yes" to confirm its deletion,
        ' and the second test's date.
        Dialogs.Answer("text:15.03.2020", "Yes", "text:16.03.2020")
        Click(f, "butAddDatIspitivanja_Click")
        Click(f, "butDelDatIspitivanja_Click")
        Click(f, "butAddDatIspitivanja_Click")
        ' After the only test is deleted, the next one must enable the Buka check box and its text
        ' box and leave the text box writable.
        Assert.True(f.chkbBuka.Enabled)
        f.chkbBuka.Checked = True
        Assert.True(f.txtBuka.Enabled)
        Assert.False(f.txtBuka.ReadOnly)
        f.Close()
    End Sub

    <Fact>
    Public Sub OtherMachines_TwoMachinesWithTests_TestDeleted()
        SavedProject()
        Dim f = CType(Open("//Sredstva_rada/OstStrIUredaji", "OstStrIUredaji"), frmOstStrIUredaji)
        Click(f, "butPromijeni_Click")
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("Stroj/uređaj nije odabran!"))
        For Each naziv In {"Bušilica", "Brusilica"}
            Click(f, "butDodaj_Click")
            f.cmbNazStrUredaja2.Text = naziv
            f.cmbSmjStrUredaja2.Text = "Radiona"
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butAddDatIspitivanja2_Click")
            f.txtBrojIDatIzdIspOIspitivanju2.Text = "3/2020"
            Click(f, "butSpremi_Click")
        Next
        Click(f, "butPromijeni_Click")
        Dialogs.Answer("Yes")
        ' Deletes the test of Brusilica, the machine shown last, while Bušilica keeps its test.
        Click(f, "butDelDatIspitivanja2_Click")
        Click(f, "butSpremi_Click")
        f.Close()
        modRALLETIA.LoadProjectData()
        Dim l = modRALLETIA.actProject.OstStrIUredaji
        Assert.Equal(2, l.Count)
        Assert.Equal("Brusilica", l(1).NazStrUredaja2)
        Assert.Equal("3/2020", l(0).PodOIspitivanju(0).BrojIDatIzdIspOIspitivanju2)
        Assert.Equal(0, l(1).PodOIspitivanju.Count)
        Assert.Empty(Errors())
    End Sub

    <Fact>
    Public Sub FireExtinguishers_TwoUnitsWithChecksOfEachKind_CheckDeleted()
        SavedProject()
        Dim f = CType(Open("//Sredstva_rada/VatAparati", "VatAparati"), frmVatAparati)
        ' Index k picks the radio button for the k-th check, so each unit gets one check of each
        ' kind.
        Dim kinds = {f.rb3Mjeseca, f.rb12Mjeseci, f.rb5Godina}
        For Each oznaka In {"VA-1", "VA-2"}
            Click(f, "butDodaj_Click")
            f.txtOznaka.Text = oznaka
            f.cmbTip.Text = "S-6"
            ' The harmless mistake: a check with no inspector named adds nothing.
            Click(f, "butAddProvjeru_Click")
            Assert.Contains(Dialogs.Seen, Function(x) x.Contains("Naziv provjeritelja mora biti unesen!"))
            For k = 0 To 2
                f.txtProvjeritelj.Text = "Ivo Ivić"
                ' k is put into the day: k = 0, 1, 2 gives 10.03.2020, 11.03.2020 and 12.03.2020.
                Dialogs.Answer("text:1" & k & ".03.2020")
                Click(f, "butAddProvjeru_Click")
                kinds(k).Checked = True
                f.txtZahvati.Text = "zahvat " & k
                ' Each check is saved with its kind and Zahvati before Promijeni reopens the unit
                ' for the next; the Spremi after the loop closes the last reopening.
                Click(f, "butSpremi_Click")
                Click(f, "butPromijeni_Click")
            Next
            Click(f, "butSpremi_Click")
        Next
        Click(f, "butPromijeni_Click")
        Dialogs.Answer("Yes")
        ' Removes one check from VA-2, the unit shown last, after the "Yes" confirmation.
        Click(f, "butRemProvjeru_Click")
        Click(f, "butSpremi_Click")
        f.Close()
        modRALLETIA.LoadProjectData()
        Dim l = modRALLETIA.actProject.VatAparati
        Assert.Equal(2, l.Count)
        Assert.Equal("VA-2", l(1).Oznaka)
        Dim p = l(0).Provjere
        Assert.Equal(3, p.Count)
        ' Checks keep their order, so the flags match the radio buttons chosen for k = 0, 1, 2.
        Assert.True(p(0).TriMjeseca AndAlso p(1).DvaMjeseci AndAlso p(2).PetGodina)
        Assert.Equal("Ivo Ivić", p(2).Provjeritelj)
        Assert.Equal("zahvat 1", p(1).Zahvati)
        ' VA-2 keeps two of its three checks.
        Assert.Equal(2, l(1).Provjere.Count)
        Assert.Empty(Errors())
    End Sub

    <Fact>
    Public Sub HazardousSubstances_TwoSubstancesSaved()
        SavedProject()
        Dim f = CType(Open("//Opasne_tvari", "OpaTvari"), frmOpaTvari)
        Click(f, "butPromijeni_Click")
        Assert.Contains(Dialogs.Seen, Function(x) x.Contains("Opasne tvari nisu odabrane!"))
        For Each naziv In {"Aceton", "Toluen"}
            Click(f, "butDodaj_Click")
            f.txtNazKemTvari.Text = naziv
            f.txtCASBroj.Text = "CAS " & naziv
            Click(f, "butSpremi_Click")
        Next
        f.Close()
        modRALLETIA.LoadProjectData()
        Dim l = modRALLETIA.actProject.OpaTvari
        Assert.Equal(2, l.Count)
        Assert.Equal("Toluen", l(1).NazKemTvari)
        ' Each field stays with its own record: the first substance keeps "CAS Aceton".
        Assert.Equal("CAS Aceton", l(0).CASBroj)
        Assert.Empty(Errors())
    End Sub

End Class
