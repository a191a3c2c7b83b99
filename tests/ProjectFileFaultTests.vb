''' <summary>
''' The project file under the running program: a sorted register must reach the project
''' file before an editor's save reads that file back; the running timers reload a project file
''' another instance saved; File > New leaves no editor on the old project's records.
''' </summary>
Public Class ProjectFileFaultTests
    Inherits MainWindowTest

    <Fact>
    Public Sub EditingAWorkerAfterSortingByNameKeepsTheOtherWorkers()
        FileName = Path.Combine(TempDir(), "a.zer")
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Zorić"})
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ivo", .Prezime = "Horvat"})
        SaveProjectData()
        OpenSection("//Radnici/OpciPodORadniku")

        Click(main, "miDataSorPoImenu_Click")
        ' timMain's ticks, as they come in the running program (the first one never saves).
        Invoke(main, "timMain_Tick", Nothing, EventArgs.Empty)
        Invoke(main, "timMain_Tick", Nothing, EventArgs.Empty)
        main.cmbDescriptions.SelectedIndex = 1
        actFormOpciPodORadniku.txtIme.Text = "Anita"
        Click(actFormOpciPodORadniku, "butSpremi_Click")

        Dim saved As String = File.ReadAllText(FileName)
        Assert.Contains("<Prezime>Horvat</Prezime>", saved)
        Assert.Contains("<Ime>Anita</Ime>", saved)
    End Sub

    <Fact>
    Public Sub WithTheTimersRunningAProjectSavedByAnotherInstanceIsReadBack()
        FileName = Path.Combine(TempDir(), "a.zer")
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        AddOrgUnit("/Uprava")
        SaveProjectData()
        main.FillExplorer()
        OpenSection("//Radnici/OpciPodORadniku")
        ' Another instance saves the project some seconds later, with a worker and a unit renamed.
        File.WriteAllText(FileName, File.ReadAllText(FileName).Replace("<Ime>Ana</Ime>", "<Ime>Anita</Ime>").Replace("/Uprava", "/Nabava"))
        File.SetLastWriteTime(FileName, Now.AddSeconds(10))

        ' The timers as the start switches them on, left to tick for up to six seconds (a reload needs its second tick).
        main.timMain.Enabled = True
        Dim until As Date = Now.AddSeconds(6)
        Do While Now < until And actProject.Radnici(0).Ime = "Ana"
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop

        Assert.Equal("Anita", actProject.Radnici(0).Ime)
        Assert.Equal({"Nabava"}, main.fgExplorer.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"Horvat Anita"}, main.cmbDescriptions.Items.Cast(Of Object).Select(Function(x) CStr(x)))

        ' A half-written file fails to load and leaves no ".sav" marker to block the next read.
        File.WriteAllText(FileName, "<?xml version=""1.0""?><clsRALLETIA><Radnici>")
        File.SetLastWriteTime(FileName, Now.AddSeconds(30))
        until = Now.AddSeconds(6)
        Do While Now < until And Not main.txtInfo.Text.Contains("timAutoReload_Tick")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.Contains("timAutoReload_Tick", main.txtInfo.Text)
        Assert.False(File.Exists(FileName & ".sav"))
    End Sub

    ''' <summary>A save that fails while writing leaves no ".sav" marker to block the next one.</summary>
    <Fact>
    Public Sub ASaveThatFailsWhileWritingDoesNotBlockTheNext()
        FileName = Path.Combine(TempDir(), "a.zer")
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana" & ChrW(&HD800), .Prezime = "Horvat"})
        Assert.ThrowsAny(Of Exception)(Function() SaveProjectData())
        Assert.False(File.Exists(FileName & ".sav"))

        actProject.Radnici(0).Ime = "Ana"
        Assert.True(SaveProjectData())
        Assert.Contains("<Ime>Ana</Ime>", File.ReadAllText(FileName))
    End Sub

    <Fact>
    Public Sub NewClosesTheEditorsOfTheOldProject()
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        OpenSection("//Radnici/OpciPodORadniku")
        Assert.NotEmpty(main.MdiChildren)

        Click(main, "miFileNew_Click")

        Assert.Empty(main.MdiChildren)
    End Sub
End Class
