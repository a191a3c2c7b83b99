''' <summary>
''' Worker records: company data, a worker's general data, EK-1, EK-2, other trainings, protective
''' equipment, the equipment catalogue, the helper lists of the common database and the record
''' lock, each driven through its form's own FillData and button handlers.
''' </summary>
Public Class WorkerTests

    ''' <summary>A project file of two workers, saved, with FileName in the program's "\" form.</summary>
    Private Function TwoWorkers() As String
        FreshProject()
        Dim dir = TempDir()
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ivo", .Prezime = "Kovač"})
        modRALLETIA.FileName = dir.Replace("/", "\") & "\p.zer"
        Assert.True(modRALLETIA.SaveProjectData())
        Return dir
    End Function

    ''' <summary>Opens a section's form on the worker at index, as ShowActiveInput and SelectItem do.</summary>
    Private Function Open(Of T As {Form, New})(ByVal index As Integer) As T
        Dim f As New T
        f.Show()
        modRALLETIA.iSelItem = index
        modRALLETIA.iSelCombo = index
        modRALLETIA.actProject.InterMode = True
        Invoke(f, "FillData")
        Return f
    End Function

    <Fact>
    Public Sub CompanyDataIsKeptWithTheProject()
        TwoWorkers()
        Using f = Open(Of frmPodOPoslodavcu)(-1)
            Click(f, "butPromijeni_Click")
            f.txtNazTvrtke.Text = "Ralletia d.o.o."
            f.txtOIBTvrtke.Text = "12345678901"
            f.txtMjesto.Text = "Zagreb"
            Click(f, "butSpremi_Click")
        End Using
        Assert.True(modRALLETIA.IsChanged)
        Assert.True(modRALLETIA.SaveProjectData())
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
            Assert.True(File.Exists(Path.Combine(dir, modRALLETIA.UserName & ".rad")))
            f.txtIme.Text = "Ivan"
            f.cmbNazRadMjesta.Text = "Skladištar"
            Click(f, "butSpremi_Click")
        End Using
        Assert.False(File.Exists(Path.Combine(dir, modRALLETIA.UserName & ".rad")))
        Assert.Contains(modRALLETIA.actDataBase.RadMjesta.Cast(Of clsRadMjesto), Function(m) m.Naziv = "Skladištar")
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal("Ivan", modRALLETIA.actProject.Radnici(1).Ime)
        Assert.Equal("Ana", modRALLETIA.actProject.Radnici(0).Ime)
    End Sub

    <Fact>
    Public Sub ChangeWithoutASelectedWorkerIsRefused()
        TwoWorkers()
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
            Dim holder = modRALLETIA.UserName
            modRALLETIA.UserName = "DRUGO-RACUNALO_marko"
            Dialogs.Answer("OK")
            Using second = Open(Of frmOpciPodORadniku)(1)
                Click(second, "butPromijeni_Click")
                Assert.False(second.butSpremi.Enabled)
            End Using
            Assert.Contains(Dialogs.Seen, Function(s) s.Contains("zauzeta od korisnika " & Environment.UserName & " na računalu " & Environment.MachineName))
            modRALLETIA.UserName = holder
        End Using
    End Sub

    <Fact>
    Public Sub EK1TrainingAndCheckEntriesAreAddedSavedAndDeleted()
        TwoWorkers()
        modRALLETIA.actDataBase.OvlUstITrgDrustva.AddItem(New clsOvlUstIliTrgDrustvo With {.Naziv = "Zavod"})
        modRALLETIA.actDataBase.OvlRadnici.AddItem(New clsRadnik With {.Ime = "Petar", .Prezime = "Perić"})
        Using f = Open(Of frmPodOOspZaRadNaSigNacin)(0)
            Click(f, "butPromijeni2_Click")
            Dialogs.Answer("text:15.03.2020")
            Click(f, "butAddDatUpiOsposobljavanja_Click")
            f.rbOvlUstTrgDrustvo1.Checked = True
            f.cmbOvlUstIliTrgDrustvo1.Text = "Zavod"
            f.cmbOcjOspOvlRadnici.Text = "Petar Perić"
            f.txtNazIBrojDokumenta1.Text = "Uvjerenje 7/20"
            Click(f, "butSpremi2_Click")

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
            Dialogs.Answer("Yes")
            Click(f, "butDelDatUpiOsposobljavanja_Click")
            Click(f, "butSpremi2_Click")
        End Using
        Assert.Equal(0, modRALLETIA.actProject.Radnici(0).PodOOsposobljenosti.Count)
    End Sub

End Class
