''' <summary>
''' Organisation units: the main window's menu handlers for adding, renaming, deleting and
''' importing units, the show/hide items, and the unit form's save.
''' </summary>
Public Class OrgUnitTests

    ''' <summary>A project file of this test's own holding the given units, open in a fresh window.</summary>
    Private Function WindowWithUnits(ByVal ParamArray names() As String) As MainForm
        ' FreshProject runs before FileName is set, so the units added below and every later save
        ' or load go to this test's own file and never to one left by another test.
        FreshProject()
        modRALLETIA.FileName = Path.Combine(TempDir(), "projekt.zer")
        For Each name In names
            ' Unit names are full paths with a leading slash, and a sub unit's path starts with
            ' its parent's, as "/Uprava/Računovodstvo" under "/Uprava"; the tree shows only the
            ' last segment, so a node reads "Uprava".
            modRALLETIA.AddOrgUnit(name)
        Next
        Dim form As New MainForm
        ' FillExplorer builds fgExplorer from the units just added; without it the tree stays
        ' empty and the tests' Nodes(0) has nothing to index.
        form.FillExplorer()
        Return form
    End Function

    ''' <summary>The units as read back from the project file.</summary>
    Private Function SavedUnits() As List(Of String)
        ' A new, empty actProject is put in place before loading, so the names returned can only
        ' come from the file and not from memory the handler changed.
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Return modRALLETIA.actProject.Report.Cast(Of clsOrgUnit).Select(Function(u) u.Name).ToList()
    End Function

    <Fact>
    Public Sub AddUnitSavesAndShowsIt()
        Dim form = WindowWithUnits()
        ' Dialogs.Answer queues the replies for the prompts the handler shows; a "text:" reply is
        ' typed into an input prompt.
        Dialogs.Answer("text:Uprava")
        Click(form, "miAddOrgUnit_Click")
        Assert.Equal("Uprava", form.fgExplorer.Nodes(0).Text)
        ' The node shows "Uprava" while the stored name keeps its leading slash.
        Assert.Equal({"/Uprava"}, SavedUnits())
    End Sub

    <Fact>
    Public Sub AddSubUnitGoesUnderTheSelectedUnit()
        Dim form = WindowWithUnits("/Uprava")
        form.fgExplorer.SelectedNode = form.fgExplorer.Nodes(0)
        Dialogs.Answer("text:Računovodstvo")
        Click(form, "miAddOrgSubUnit_Click")
        Assert.Equal("Računovodstvo", form.fgExplorer.Nodes(0).Nodes(0).Text)
        Assert.Equal({"/Uprava", "/Uprava/Računovodstvo"}, SavedUnits())
    End Sub

    <Fact>
    Public Sub AddSubUnitWithNoUnitSelectedAddsNothing()
        Dim form = WindowWithUnits("/Uprava")
        form.fgExplorer.SelectedNode = Nothing
        ' Replies are queued for each prompt the handler might show; the check then reads the
        ' in-memory register, not SavedUnits, because it only needs the count of units to stay the
        ' same.
        Dialogs.Answer("OK", "text:Računovodstvo", "OK")
        Click(form, "miAddOrgSubUnit_Click")
        Assert.Equal({"/Uprava"}, modRALLETIA.actProject.Report.Cast(Of clsOrgUnit).Select(Function(u) u.Name))
    End Sub

    <Fact>
    Public Sub RenameTakesTheSubUnitsAlong()
        ' "/Upravni odbor" starts with the same letters as "/Uprava" but is not below it; the
        ' expected result leaves it unchanged, so the rename must match whole path segments and
        ' not a text prefix.
        Dim form = WindowWithUnits("/Uprava", "/Uprava/Računovodstvo", "/Upravni odbor")
        form.fgExplorer.SelectedNode = form.fgExplorer.Nodes(0)
        Dialogs.Answer("text:Direkcija")
        Click(form, "miRenOrgUnit_Click")
        ' The sub unit's node keeps its own text; only the stored paths change, as the next assert
        ' shows.
        Assert.Equal("Računovodstvo", form.fgExplorer.Nodes(0).Nodes(0).Text)
        Assert.Equal({"/Direkcija", "/Direkcija/Računovodstvo", "/Upravni odbor"}, SavedUnits())
    End Sub

    <Fact>
    Public Sub DeleteRefusesAUnitWithSubUnitsThenDeletesTheSubUnit()
        Dim form = WindowWithUnits("/Uprava", "/Uprava/Računovodstvo")
        form.fgExplorer.SelectedNode = form.fgExplorer.Nodes(0)
        ' No reply is queued, so the refusal is only recorded in Dialogs.Seen, and both units are
        ' still in the register.
        Click(form, "miDelOrgUnit_Click")
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("ne može biti izbrisana"))
        Assert.Equal(2, modRALLETIA.actProject.Report.Count)

        form.fgExplorer.SelectedNode = form.fgExplorer.Nodes(0).Nodes(0)
        ' "Yes" answers the delete confirmation for the sub unit, which has no children and may
        ' go.
        Dialogs.Answer("Yes")
        Click(form, "miDelOrgUnit_Click")
        Assert.Equal(0, form.fgExplorer.Nodes(0).Nodes.Count)
        Assert.Equal({"/Uprava"}, SavedUnits())
    End Sub

    <Fact>
    Public Sub ImportAddsTheUnitsOfAnotherProjectFile()
        Dim other = WindowWithUnits("/Uprava", "/Skladište", "/Skladište/Prijem")
        ' Report(1) is "/Skladište", in the order the units were added; a detail is set on it so
        ' the import can be checked to carry details and not just names.
        modRALLETIA.actProject.Report(1).OpisPoslova = "Zaprimanje robe"
        Assert.True(modRALLETIA.SaveProjectData())
        ' The path is kept here because the second WindowWithUnits call assigns FileName again.
        Dim otherFile = modRALLETIA.FileName

        Dim form = WindowWithUnits("/Uprava")
        Dialogs.Answer("file:" & otherFile)
        Click(form, "miImpOrgUnit_Click")
        ' "/Uprava" is in both files yet shows once; only "/Skladište" and its sub unit are added,
        ' which makes three units in all.
        Assert.Equal({"Uprava", "Skladište"}, form.fgExplorer.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Prijem", form.fgExplorer.Nodes(1).Nodes(0).Text)
        Assert.Equal("Zaprimanje robe", modRALLETIA.actProject.Report(1).OpisPoslova)
        Assert.Equal(3, modRALLETIA.actProject.Report.Count)
    End Sub

    <Fact>
    Public Sub ShowHideItemsToggleThePanelsWithTheirToolbarTwins()
        Dim form = WindowWithUnits()
        ' Each click toggles both the menu item and its toolbar button; from the start state one
        ' click unchecks both.
        Click(form, "miShowExplorer_Click")
        Assert.False(form.miShowExplorer.Checked)
        Assert.False(form.tbbShoExplorer.Checked)
        Click(form, "miShoOrgUnit_Click")
        Assert.False(form.miShoOrgUnit.Checked)
        ' With the org-unit panel hidden, trvDataExplorer takes the whole space.
        Assert.Equal(DockStyle.Fill, form.trvDataExplorer.Dock)
        ' The info button's start state is read rather than assumed, so the check holds whichever
        ' way it starts.
        Dim shown = form.tbbShoInfo.Checked
        Click(form, "miShoOrgInfo_Click")
        Assert.NotEqual(shown, form.tbbShoInfo.Checked)
    End Sub

    <Fact>
    Public Sub UnitFormSavesTheEditedDetails()
        Dim form = WindowWithUnits("/Uprava")
        form.fgExplorer.SelectedNode = form.fgExplorer.Nodes(0)
        ' Clicking the tree with a unit selected opens the unit form and sets actFormOrgUnit,
        ' which the next line reads.
        Click(form, "fgExplorer_Click")
        Dim unitForm = modRALLETIA.actFormOrgUnit
        Assert.Equal("/Uprava", unitForm.txtOrgJedinica.Text)
        ' The edit button is clicked before the fields change, in the order a user would follow.
        Click(unitForm, "butPromijeni_Click")
        unitForm.txtOpisPoslova.Text = "Vođenje poslovanja"
        unitForm.txtNapomena.Text = "Prvi kat"
        Click(unitForm, "butSpremi_Click")
        unitForm.Close()
        ' SavedUnits is called for its effect: actProject now holds what was read from the file,
        ' so the asserts below check the saved details.
        SavedUnits()
        Assert.Equal("Vođenje poslovanja", modRALLETIA.actProject.Report(0).OpisPoslova)
        Assert.Equal("Prvi kat", modRALLETIA.actProject.Report(0).Napomena)
    End Sub

End Class
