''' <summary>
''' Drives MainForm's File menu handlers and modRALLETIA's load and save routines against project
''' files in temporary folders. SavedProject starts a fresh project with one worker, writes it and
''' returns its path; tests then call handlers through Click, with answers queued in Dialogs for the
''' prompts, messages and file dialogs those handlers raise. Results are read back from
''' modRALLETIA's globals actProject, FileName and actDataBase and from the files on disk. Because
''' the project lives in those globals, each test first calls FreshProject before building its own
''' state.
''' </summary>
Public Class FileMenuTests

    Private Shared Function SavedProject(ByVal prezime As String) As String
        FreshProject()
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Ivo", .Prezime = prezime})
        ' The path keeps the platform's separators here; after Open it is expected back in "\"
        ' form.
        modRALLETIA.FileName = Path.Combine(TempDir(), "projekt.zer")
        modRALLETIA.SaveProjectData()
        Return modRALLETIA.FileName
    End Function

    <Fact>
    Public Sub OpenReadsTheChosenProjectFile()
        Dim sFile = SavedProject("Kovač")
        FreshProject()
        Using f As New MainForm
            Dialogs.Answer("file:" & sFile)
            Click(f, "miOpenReport_Click")
            Assert.Equal("Kovač", modRALLETIA.actProject.Radnici(0).Prezime)
            ' Open stores the chosen path with "/" turned into "\" and puts the file's name in the
            ' window title.
            Assert.Equal(sFile.Replace("/", "\"), modRALLETIA.FileName)
            Assert.Contains("projekt.zer", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenCancelledKeepsTheProject()
        SavedProject("Kovač")
        Dim before = modRALLETIA.actProject
        Using f As New MainForm
            Dialogs.Answer("Cancel")
            Click(f, "miOpenReport_Click")
            ' Cancelling the file dialog leaves the very same project object, not a reloaded copy.
            Assert.Same(before, modRALLETIA.actProject)
        End Using
    End Sub

    <Fact>
    Public Sub NewAsksToSaveAndCancelKeepsTheOldProject()
        SavedProject("Kovač")
        ' Marking the project changed is what makes New ask whether to save.
        modRALLETIA.IsChanged = True
        Using f As New MainForm
            Dialogs.Answer("Cancel")
            Click(f, "miFileNew_Click")
            Assert.Equal(1, modRALLETIA.actProject.Radnici.Count)

            ' Yes with a save that fails keeps the project too.
            modRALLETIA.FileName = Path.Combine(TempDir(), "nema", "projekt.zer")
            Dialogs.Answer("Yes", "OK")
            Click(f, "miFileNew_Click")
            Assert.Contains(Dialogs.Seen, Function(x) x.Contains("greške prilikom pohranjivanja"))
            Assert.Equal(1, modRALLETIA.actProject.Radnici.Count)

            Dialogs.Answer("No")
            Click(f, "miFileNew_Click")
            Assert.Equal(0, modRALLETIA.actProject.Radnici.Count)
            ' "No" discards the project: the worker list is empty and there is no file name.
            Assert.Null(modRALLETIA.FileName)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsksForANameOnceAndSaveAsAlways()
        FreshProject()
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Prezime = "Babić"})
        Dim dir = TempDir()
        Using f As New MainForm
            Dialogs.Answer("file:" & Path.Combine(dir, "prvi.zer"))
            Click(f, "miSaveReport_Click")
            Assert.True(File.Exists(Path.Combine(dir, "prvi.zer")))
            Click(f, "miSaveReport_Click")
            ' The second save writes to the stored name without a dialog, so no queued answer is
            ' used; Save As asks every time.
            Assert.Empty(Dialogs.Answers)

            Dialogs.Answer("file:" & Path.Combine(dir, "drugi.zer"))
            Click(f, "miFileSaveAs_Click")
            Assert.Contains("Babić", File.ReadAllText(Path.Combine(dir, "drugi.zer")))
        End Using
    End Sub

    <Fact>
    Public Sub ExitPromptsAndCancelKeepsTheWindowOpen()
        SavedProject("Kovač")
        modRALLETIA.IsChanged = True
        Dim f As New MainForm
        f.Show()
        Dialogs.Answer("Cancel")
        Click(f, "miFileExit_Click")
        Assert.False(f.IsDisposed)
        Assert.True(File.Exists(modRALLETIA.ComDataBaseFileName))

        Dialogs.Answer("No")
        Click(f, "miFileExit_Click")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub LoadKeepsAnotherInstancesRecord()
        Dim sFile = SavedProject("Kovač")
        ' Another instance adds a worker and saves the same file.
        Dim mine = modRALLETIA.actProject
        ' A new project object stands for another instance that loads the file, adds Novak and
        ' saves; the first object is then put back.
        modRALLETIA.actProject = New clsRALLETIA
        modRALLETIA.LoadProjectData()
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Prezime = "Novak"})
        modRALLETIA.SaveProjectData()
        modRALLETIA.actProject = mine

        Assert.True(modRALLETIA.LoadProjectData())
        ' Loading into the older project gives both workers, Kovač and Novak, read from the file.
        Assert.Equal(2, modRALLETIA.actProject.Radnici.Count)
    End Sub

    <Fact>
    Public Sub LoadOfAMissingFileFails()
        FreshProject()
        modRALLETIA.FileName = Path.Combine(TempDir(), "nema.zer")
        Assert.False(modRALLETIA.LoadProjectData())
    End Sub

    <Fact>
    Public Sub CommonDatabaseIsWrittenOnCloseAndReadAtStart()
        FreshProject()
        modRALLETIA.actDataBase.OrgJedinice.AddToDatabase("/Uprava")
        Using f As New MainForm
            ' BeforeClose writes the common database; a fresh actDataBase then shows that
            ' MainForm_Load reads the one entry back.
            Invoke(f, "BeforeClose", f)
        End Using
        modRALLETIA.actDataBase = New clsComDataBase
        Using f As New MainForm
            Invoke(f, "MainForm_Load", f, EventArgs.Empty)
        End Using
        Assert.Contains("/Uprava", File.ReadAllText(modRALLETIA.ComDataBaseFileName))
        Assert.Equal(1, modRALLETIA.actDataBase.OrgJedinice.Count)
    End Sub

End Class
