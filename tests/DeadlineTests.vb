Imports System.Text.RegularExpressions

''' <summary>
''' The deadline checks of the Data menu's "Provjeri rokove" group and the toolbar's tbbCheck,
''' and the lists of workers without training. Each group gets one record due within the
''' 30 days of txtProvjera and one due after them.
''' </summary>
Public Class DeadlineTests

    ''' <summary>dd.MM.yyyy, the program's date form, so many days from today.</summary>
    Private Shared Function Dan(ByVal nDays As Integer) As String
        ' A negative count gives a past date, so Dan(-5) is five days ago and stands for an
        ' overdue deadline; Now.Date drops the time of day, so only whole days differ.
        Return Now.Date.AddDays(nDays).ToString("dd.MM.yyyy")
    End Function

    ''' <summary>Sets the days box, clicks the item as the user does, returns the info box text.</summary>
    Private Shared Function Check(ByVal item As Func(Of MainForm, ToolStripItem), ByVal days As String) As String
        ' Each call builds and disposes its own form, so the text read back comes only from this
        ' click; the days box must be filled before PerformClick, because the click is what writes
        ' txtInfo.
        Using f As New MainForm
            f.txtProvjera.Text = days
            item(f).PerformClick()
            Return f.txtInfo.Text
        End Using
    End Function

    ''' <summary>Whether a line of the list names the record with a deadline ("… za n dana" or "… prije n dana").</summary>
    Private Shared Function Due(ByVal text As String, ByVal name As String) As Boolean
        ' Both CRLF and LF line ends are accepted, and a line counts only if it starts with the
        ' name and holds " dana", so a name shown without a deadline phrase does not count as due.
        Return text.Split({vbCrLf, vbLf}, StringSplitOptions.None).Any(Function(l) l.StartsWith(name) AndAlso l.Contains(" dana"))
    End Function

    <Fact>
    Public Sub WorkersMedicalChecks()
        FreshProject()
        ' Ana's date is 10 days ahead, inside the 30-day window, and Ivo's is 100 days ahead,
        ' outside it, so only Ana is expected with a deadline line.
        For Each w In {New With {.Ime = "Ana", .Dana = 10}, New With {.Ime = "Ivo", .Dana = 100}}
            Dim r As New clsRadnik With {.Ime = w.Ime, .Prezime = "Horvat", .ZdrSposobnosti = New clsZdrSposobnosti}
            r.ZdrSposobnosti.Add(New clsZdrSposobnost With {.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = Dan(w.Dana)})
            modRALLETIA.actProject.Radnici.Add(r)
        Next
        Dim s = Check(Function(f) f.RadniciToolStripMenuItem, "30")
        Assert.Contains("RADNICI - ZDRAVSTVENI PREGLEDI", s)
        ' Only the workers' group should be printed, so a machines heading in the text fails the
        ' test.
        Assert.DoesNotContain("STROJEVI", s)
        Assert.True(Due(s, "Ana Horvat"))
        Assert.False(Due(s, "Ivo Horvat"))
    End Sub

    <Fact>
    Public Sub MachinesWithIncreasedHazards()
        FreshProject()
        ' The expected line begins with the name, a space and the location, as in "Preša Hala".
        For Each m In {New With {.Naz = "Preša", .Dana = 10}, New With {.Naz = "Dizalica", .Dana = 100}}
            Dim s As New clsStrojIUreSPovOpasnostima With {.NazStrUredaja1 = m.Naz, .SmjStrUredaja1 = "Hala", .PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja}
            s.PodOIspitivanju.Add(New clsStrIUreSPovOpaIspitivanje With {.DatPonIspitivanja1 = Dan(m.Dana)})
            modRALLETIA.actProject.StrIUreSPovOpasnostima.Add(s)
        Next
        Dim t = Check(Function(f) f.StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem, "30")
        Assert.True(Due(t, "Preša Hala"))
        Assert.False(Due(t, "Dizalica Hala"))
    End Sub

    <Fact>
    Public Sub OtherMachines()
        FreshProject()
        ' These records use the fields and test collection ending in 2, not those of the machines
        ' with increased hazards.
        For Each m In {New With {.Naz = "Bušilica", .Dana = 10}, New With {.Naz = "Brusilica", .Dana = 100}}
            Dim s As New clsOstStrIUredaj With {.NazStrUredaja2 = m.Naz, .SmjStrUredaja2 = "Radiona", .PodOIspitivanju = New clsOstStrIUreIspitivanja}
            s.PodOIspitivanju.Add(New clsOstStrIUreIspitivanje With {.DatPonIspitivanja2 = Dan(m.Dana)})
            modRALLETIA.actProject.OstStrIUredaji.Add(s)
        Next
        Dim t = Check(Function(f) f.OstaliStrojeviIUređajiToolStripMenuItem, "30")
        Assert.True(Due(t, "Bušilica Radiona"))
        Assert.False(Due(t, "Brusilica Radiona"))
    End Sub

    <Fact>
    Public Sub Installations()
        FreshProject()
        For Each m In {New With {.Naz = "Skladište", .Dana = 10}, New With {.Naz = "Ured", .Dana = 100}}
            ' Ispitivanja is used without being assigned, so a new installation must already hold
            ' an empty test collection.
            Dim s As New clsEleInstalacija With {.ObjProstor = m.Naz}
            s.Ispitivanja.Add(New clsIspitivanje With {.DatPonIspitivanja = Dan(m.Dana)})
            modRALLETIA.actProject.EleInstalacije.Add(s)
        Next
        Dim t = Check(Function(f) f.InstalacijeToolStripMenuItem1, "30")
        ' The installations item also prints the emergency-lighting section.
        Assert.Contains("PROTUPANIČNA RASVJETA", t)
        Assert.True(Due(t, "Skladište"))
        Assert.False(Due(t, "Ured"))
    End Sub

    ''' <summary>The lines of one extinguisher section that name a record, with their spaces collapsed.</summary>
    Private Shared Function ExtinguisherLines(ByVal text As String, ByVal section As String) As String()
        ' Splitting on the shared heading leaves each part starting with its section name; First
        ' throws if no part matches, which fails the test; only lines starting with "VA" are kept,
        ' and runs of spaces collapse to one so column padding does not matter.
        Dim part = text.Split({"VATROGASNI APARATI "}, StringSplitOptions.None).First(Function(p) p.StartsWith(section))
        Return part.Split({vbCrLf, vbLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("VA")).Select(Function(l) Regex.Replace(l, "\s+", " ")).ToArray()
    End Function

    <Fact>
    Public Sub FireExtinguishersThreeMonthCheck()
        FreshProject()
        ' A three-monthly check is due 90 days after its date.
        For Each m In {New With {.Ozn = "VA1", .Smj = "Ulaz", .Dana = -100}, New With {.Ozn = "VA2", .Smj = "Izlaz", .Dana = -10}}
            ' VA1 was checked 100 days ago, so with a 90-day period it expired 10 days ago; VA2
            ' was checked 10 days ago and is due in 80 days, beyond the window, so the array must
            ' hold VA1's line alone.
            Dim s As New clsVatAparat With {.Oznaka = m.Ozn, .Smjestaj = m.Smj, .GodProizvodnje = "2015"}
            s.Provjere.Add(New clsProvjera With {.TriMjeseca = True, .DatProvjere = Dan(m.Dana)})
            modRALLETIA.actProject.VatAparati.Add(s)
        Next
        Dim t = Check(Function(f) f.VatrogasniAparatiToolStripMenuItem, "30")
        Assert.Equal({"VA1, Ulaz /Datum ponovnog ispitivanja istekao prije 10 dana"}, ExtinguisherLines(t, "REDOVNI"))
    End Sub

    ''' <summary>The periodic (12-month) and control (5-year) checks count only for an extinguisher old enough.</summary>
    <Fact>
    Public Sub FireExtinguishersPeriodicAndControlChecks()
        FreshProject()
        ' A production year ten years back makes the extinguisher old enough for both the periodic
        ' and the control check.
        Dim s As New clsVatAparat With {.Oznaka = "VA3", .Smjestaj = "Hodnik", .GodProizvodnje = CStr(Today.Year - 10)}
        ' A 12-month check made 350 days ago falls due in 365 - 350 = 15 days, the number expected
        ' in the periodic section.
        s.Provjere.Add(New clsProvjera With {.DvaMjeseci = True, .DatProvjere = Dan(-350)})
        ' The expected 5 days for a check made 1820 days ago means five years are counted as 1825
        ' days.
        s.Provjere.Add(New clsProvjera With {.PetGodina = True, .DatProvjere = Dan(-1820)})
        modRALLETIA.actProject.VatAparati.Add(s)
        Dim t = Check(Function(f) f.VatrogasniAparatiToolStripMenuItem, "30")
        Assert.Equal({"VA3, Hodnik /Datum ponovnog ispitivanja za 15 dana"}, ExtinguisherLines(t, "PERIODIČKI"))
        Assert.Equal({"VA3, Hodnik /Datum ponovnog ispitivanja za 5 dana"}, ExtinguisherLines(t, "KONTROLNI"))
    End Sub

    <Fact>
    Public Sub WorkEnvironmentReadsItsOwnTest()
        FreshProject()
        For Each m In {New With {.Naz = "Lakirnica", .Dana = 10}, New With {.Naz = "Kantina", .Dana = 100}}
            ' Unlike the machines, PodOIspitivanju is not assigned here, so the record must create
            ' it; the expected line starts with the name, a comma and the location.
            Dim s As New clsRadOkolis With {.NazRadProIliRadProstora = m.Naz, .Lokacija = "Zagreb"}
            s.PodOIspitivanju.Add(New clsOkolisIspitivanje With {.DatPonIspitivanja = Dan(m.Dana)})
            modRALLETIA.actProject.RadOkolisi.Add(s)
        Next
        Dim t = Check(Function(f) f.OkolisToolStripMenuItem, "30")
        Assert.True(Due(t, "Lakirnica, Zagreb"))
        Assert.False(Due(t, "Kantina, Zagreb"))
    End Sub

    <Fact>
    Public Sub DaysBoxWithoutNumberChecksOverdueOnly()
        FreshProject()
        ' Ana is 5 days overdue and Ivo due in 10 days; with a days box that is not a number, only
        ' Ana is expected even though Ivo falls within 30 days.
        For Each w In {New With {.Ime = "Ana", .Dana = -5}, New With {.Ime = "Ivo", .Dana = 10}}
            Dim r As New clsRadnik With {.Ime = w.Ime, .Prezime = "Horvat", .ZdrSposobnosti = New clsZdrSposobnosti}
            r.ZdrSposobnosti.Add(New clsZdrSposobnost With {.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = Dan(w.Dana)})
            modRALLETIA.actProject.Radnici.Add(r)
        Next
        ' The toolbar button is expected to print every group, so the work-environment heading
        ' must appear too.
        Dim s = Check(Function(f) f.tbbCheck, "trideset")
        Assert.Contains("RADNI OKOLIŠ", s)
        Assert.True(Due(s, "Ana Horvat"))
        Assert.False(Due(s, "Ivo Horvat"))
    End Sub

    ''' <summary>The workers without training, as the menu lists them: the safe-work list first.</summary>
    Private Shared Function WithoutTraining() As String()
        ' Ana has a safe-work record and an empty collection of other trainings, so she is
        ' expected only on the second list.
        Dim a As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .OrgJedinica = "Uprava", .PodOOsposobljenosti = New clsOsposobljavanja, .PodOStrOsposobljavanju = New clsStrOsposobljavanja}
        a.PodOOsposobljenosti.Add(New clsOsposobljavanje)
        ' Ivo's safe-work collection is left unset, so the list must treat a missing collection
        ' like an empty one and name him on the first list.
        Dim b As New clsRadnik With {.Ime = "Ivo", .Prezime = "Kovač", .OrgJedinica = "Uprava"}
        b.PodOStrOsposobljavanju = New clsStrOsposobljavanja
        b.PodOStrOsposobljavanju.Add(New clsStrOsposobljavanje)
        modRALLETIA.actProject.Radnici.Add(a)
        modRALLETIA.actProject.Radnici.Add(b)
        Using f As New MainForm
            f.miDataRadBezOsposobljavanja.PerformClick()
            ' Splitting on the second list's heading leaves the safe-work list before it and the
            ' other-trainings list after it; two parts mean the heading appears once.
            Return f.txtInfo.Text.Split({"RADNICI - BEZ OSTALIH OSPOSOBLJAVANJA"}, StringSplitOptions.None)
        End Using
    End Function

    <Fact>
    Public Sub WorkersWithoutSafeWorkTraining()
        FreshProject()
        Dim lists = WithoutTraining()
        Assert.Equal(2, lists.Length)
        Assert.Contains("BEZ OSPOSOBLJAVANJA ZA RAD NA SIGURAN NAČIN", lists(0))
        Assert.Contains("Ivo Kovač", lists(0))
        Assert.Contains("Uprava", lists(0))
        Assert.DoesNotContain("Ana Horvat", lists(0))
    End Sub

    <Fact>
    Public Sub WorkersWithoutOtherTrainings()
        FreshProject()
        Dim lists = WithoutTraining()
        Assert.Contains("Ana Horvat", lists(1))
        Assert.DoesNotContain("Ivo Kovač", lists(1))
    End Sub

    <Fact>
    Public Sub PrintDeadlinesGoesThroughWord()
        FreshProject()
        ' The document is named after its first template and written under the temp folder's Word
        ' directory; deleting it first ensures the lines read below come from this run.
        Dim doc = Path.Combine(Path.GetTempPath(), "Word", "R.txt")
        If File.Exists(doc) Then File.Delete(doc)
        Dim r As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .ZdrSposobnosti = New clsZdrSposobnosti}
        ' A fixed date works here because only the printed field text is checked, not whether it
        ' is due.
        r.ZdrSposobnosti.Add(New clsZdrSposobnost With {.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = "01.09.2025"})
        modRALLETIA.actProject.Radnici.Add(r)
        ' An installation with no tests is still expected in the output with its type line.
        modRALLETIA.actProject.EleInstalacije.Add(New clsEleInstalacija With {.ObjProstor = "Hala 1"})
        Using f As New MainForm
            f.miDataIspRokove.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(doc)
        Assert.Contains("Ime Prezime: Ana Horvat", lines)
        Assert.Contains("DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika: 01.09.2025", lines)
        Assert.Contains("Vrsta: Električna instalacija", lines)
    End Sub

End Class
