''' <summary>
''' The register tree and what the main window does with a section's records: open a section and
''' select a record, delete, renumber, sort, search, the change events and the Window menu.
''' </summary>
Public Class RegisterTests
    Inherits MainWindowTest

    ''' <summary>
    ''' Goes through AddItem, the register's own add, and returns the record so a test can still
    ''' change fields such as EviBroj.
    ''' </summary>
    Private Shared Function Worker(ByVal ime As String, ByVal prezime As String) As clsRadnik
        Dim r As New clsRadnik With {.Ime = ime, .Prezime = prezime}
        actProject.Radnici.AddItem(r)
        Return r
    End Function

    Private Shared Function Machine(ByVal naziv As String) As clsStrojIUreSPovOpasnostima
        ' EviBroj is the count before adding plus one, so the first machine gets 1 and the second
        ' 2; machines are added with a plain Add.
        Dim m As New clsStrojIUreSPovOpasnostima With {.NazStrUredaja1 = naziv, .EviBroj = actProject.StrIUreSPovOpasnostima.Count + 1}
        actProject.StrIUreSPovOpasnostima.Add(m)
        Return m
    End Function

    Private Function Items(ByVal combo As ToolStripComboBox) As String()
        ' Each item is turned into its string so the list compares directly with a string array.
        Return combo.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningASectionListsItsRecordsAndSelectingOneShowsIt()
        Worker("Ana", "Horvat")
        Worker("Ivo", "Kovač")
        OpenSection("//Radnici/OpciPodORadniku")

        Assert.NotNull(actFormOpciPodORadniku)
        Assert.Same(main, actFormOpciPodORadniku.MdiParent)
        ' IDs appear as three-digit strings, so the first record shows as 001; descriptions give
        ' the surname first, then the first name.
        Assert.Equal({"001", "002"}, Items(main.cmbIDs))
        Assert.Equal({"Horvat Ana", "Kovač Ivo"}, Items(main.cmbDescriptions))

        ' Setting SelectedIndex runs the selection handling: iSelItem follows the index and the
        ' open editor loads that record.
        main.cmbDescriptions.SelectedIndex = 0
        Assert.Equal(0, iSelItem)
        Assert.Equal("Ana", actFormOpciPodORadniku.txtIme.Text)
    End Sub

    <Fact>
    Public Sub DeletingARecordRemovesItRenumbersTheRestAndSaves()
        FileName = Path.Combine(TempDir(), "a.zer")
        Worker("Ana", "Horvat")
        Worker("Ivo", "Kovač")
        Worker("Eva", "Babić")
        OpenSection("//Radnici/OpciPodORadniku")
        main.cmbDescriptions.SelectedIndex = 0

        Dialogs.Answer("Yes")
        ' "Yes" answers the delete confirmation for the selected first record.
        Click(main, "tbbRemItem_Click")

        ' With the first of three deleted, the other two keep their order and are numbered again
        ' from 001.
        Assert.Equal({"001", "002"}, Items(main.cmbIDs))
        Assert.Equal({"Kovač Ivo", "Babić Eva"}, Items(main.cmbDescriptions))
        ' IsChanged is false and the file already holds the change, so the delete was saved at
        ' once to FileName.
        Assert.False(CBool(IsChanged))
        Assert.Contains("<Prezime>Babić</Prezime>", File.ReadAllText(FileName))
        Assert.DoesNotContain("Horvat", File.ReadAllText(FileName))
    End Sub

    <Fact>
    Public Sub RenumberNumbersEveryRegisterIncludingTheTrainingRecordsAndRefillsTheLists()
        ' Numbers with gaps, 2 and 5, are expected to become 1 and 2.
        Worker("Ana", "Horvat").EviBroj = 2
        Worker("Ivo", "Kovač").EviBroj = 5
        ' These training records are not in the open section, yet their numbers 1 and 3 must also
        ' become 1 and 2.
        actProject.ZapOOspZapisnici.Add(New clsZapOOsp With {.EviBroj = 1})
        actProject.ZapOOspZapisnici.Add(New clsZapOOsp With {.EviBroj = 3})
        OpenSection("//Radnici/OpciPodORadniku")

        Click(main, "miPodRenumeriraj_Click")

        Assert.Equal({"001", "002"}, Items(main.cmbIDs))
        Assert.Equal({1, 2}, actProject.ZapOOspZapisnici.Cast(Of clsZapOOsp).Select(Function(z) z.EviBroj))
    End Sub

    <Fact>
    Public Sub SortingMachinesByNameReordersTheOpenList()
        Machine("Pila")
        Machine("Bušilica")
        OpenSection("//Sredstva_rada/StrIUreSPovOpasnostima")
        ' Before sorting, the list follows the order the machines were added.
        Assert.Equal({"Pila", "Bušilica"}, Items(main.cmbDescriptions))

        Click(main, "miSreRadaStrIUreSPoveOpaSorPoNazivu_Click")

        ' After sorting by name the order is alphabetical, and the IDs are numbered again to
        ' follow it.
        Assert.Equal({"Bušilica", "Pila"}, Items(main.cmbDescriptions))
        Assert.Equal({"001", "002"}, Items(main.cmbIDs))
    End Sub

    <Fact>
    Public Sub SearchListsTheHitAndShowSearchSelectsIt()
        Machine("Pila")
        Machine("Bušilica")
        OpenSection("//Sredstva_rada/StrIUreSPovOpasnostima")
        ' A record is selected first, so the search starts with a selection already in place.
        main.cmbDescriptions.SelectedIndex = 0

        ' The lower-case fragment is expected to find the capitalised name, a match on part of the
        ' text that ignores case.
        Dialogs.Answer("text:bušil")
        Click(main, "miDataStrTrazi_Click")
        Dim found = main.MdiChildren.OfType(Of frmSearch).Single()
        Assert.Equal(1, found.dgvSearch.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' Row 0 of the results is the one hit; tbbShoSearch then selects it in the main lists at
        ' index 1, the second machine.
        Invoke(found, "dgvSearch_CellClick", found.dgvSearch, New DataGridViewCellEventArgs(0, 0))
        Click(main, "tbbShoSearch_Click")

        Assert.Equal(1, main.cmbIDs.SelectedIndex)
        Assert.Equal("Bušilica", main.cmbDescriptions.Text)
    End Sub

    ''' <summary>The pick in "Prikaži upisane" is shown in its register's section, and in no other.</summary>
    <Fact>
    Public Sub ShowSearchSelectsTheListsPickInItsSectionOnly()
        Worker("Ana", "Horvat")
        Worker("Ivo", "Kovač")
        Machine("Pila")
        Machine("Bušilica")
        ' No search made: its message is answered, the pick is still shown.
        SeaItemDescription = Nothing
        ' SeaItemID 1 with no description means a pick made only through the list, with no search
        ' behind it.
        SeaItemID = 1
        OpenSection("//Radnici/OpciPodORadniku")
        Click(main, "miDataRadPrikazi_Click")
        Dim list = main.MdiChildren.OfType(Of frmPriUpisanih).Single()
        ' Row 1 of the list is the second worker, and showing the search selects that worker in
        ' the combo.
        Invoke(list, "dgvPrikaz_CellClick", list.dgvPrikaz, New DataGridViewCellEventArgs(0, 1))
        Click(main, "tbbShoSearch_Click")
        Assert.Equal("Kovač Ivo", main.cmbDescriptions.Text)

        OpenSection("//Sredstva_rada/StrIUreSPovOpasnostima")
        ' The machine section's own selection at index 0 stays after the show; the worker pick
        ' does not move it.
        main.cmbDescriptions.SelectedIndex = 0
        Click(main, "tbbShoSearch_Click")
        Assert.Equal("Pila", main.cmbDescriptions.Text)
        OpenSection("//Sredstva_rada/OstStrIUredaji")
        Click(main, "tbbShoSearch_Click")
        ' A section with no records and no pick ends with nothing selected, index -1.
        Assert.Equal(-1, main.cmbIDs.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SearchWithoutAHitListsNothing()
        Machine("Pila")
        OpenSection("//Sredstva_rada/StrIUreSPovOpasnostima")

        Dialogs.Answer("text:kran")
        Click(main, "miDataStrTrazi_Click")

        Dim found = main.MdiChildren.OfType(Of frmSearch).Single()
        ' No name contains "kran", so there are no rows; the grid's new-row placeholder is not
        ' counted here or in the other searches.
        Assert.Equal(0, found.dgvSearch.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub WorkerSearchTakesAnUnclosedBracketAsText()
        ' The surname holds brackets; a search for "[rođ" with no closing bracket must find it as
        ' plain text and give exactly one hit.
        Worker("Ana", "Horvat [rođ. Babić]")
        Worker("Ivo", "Kovač")

        Dialogs.Answer("text:[rođ")
        ' The worker search runs with no section open.
        Click(main, "miDataRadTrazi_Click")

        Dim found = main.MdiChildren.OfType(Of frmSearch).Single()
        Assert.Equal(1, found.dgvSearch.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub SavingARenamedWorkerShowsTheNewNameInTheListAlsoAfterTheSaveReloadedTheProject()
        FileName = Path.Combine(TempDir(), "a.zer")
        Worker("Ana", "Horvat")
        Worker("Ivo", "Kovač")
        ' The project is saved first, because the editor's save reads the project back from this
        ' file.
        SaveProjectData()
        OpenSection("//Radnici/OpciPodORadniku")
        main.cmbDescriptions.SelectedIndex = 0

        actFormOpciPodORadniku.txtPrezime.Text = "Marić"
        Click(actFormOpciPodORadniku, "butSpremi_Click")
        Assert.Equal({"Marić Ana", "Kovač Ivo"}, Items(main.cmbDescriptions))

        ' The save read the project back from its file, so the list now hears the new registers.
        actFormOpciPodORadniku.txtIme.Text = "Anita"
        Click(actFormOpciPodORadniku, "butSpremi_Click")
        Assert.Equal({"Marić Anita", "Kovač Ivo"}, Items(main.cmbDescriptions))
        ' After the reload the same record, index 0, is still selected.
        Assert.Equal(0, main.cmbDescriptions.SelectedIndex)
    End Sub

    <Fact>
    Public Sub TileVerticallyPutsTheOpenWindowsSideBySide()
        ' Windows are arranged only in a main window on the screen.
        ShowMain()
        Worker("Ana", "Horvat")
        OpenSection("//Radnici/OpciPodORadniku")
        Click(main, "miDataRadPrikazi_Click")
        Assert.Equal(2, main.MdiChildren.Length)

        ' Two windows are open, the editor and the list, so tiling must place them side by side.
        Click(main, "miWTileVertically_Click")

        Dim a = main.MdiChildren(0), b = main.MdiChildren(1)
        Assert.Equal(a.Top, b.Top)
        Assert.NotEqual(a.Left, b.Left)
        Assert.Equal(a.Width, b.Width)
    End Sub

End Class
