''' <summary>
''' The printed forms and reports: each job runs the program's own Create* code against the Word
''' stand-in and the templates in Predlosci, then reads the document the stand-in wrote.
''' </summary>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>Puts back the selections a test made, so that no later test starts from them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and disposes it after, so this runs after every
        ' test; -1 means nothing selected, and clearing mswApp makes the next report open its own
        ' document.
        modRALLETIA.actInput = Nothing
        modRALLETIA.iSelCombo = -1
        modRALLETIA.iSelEleInsItem = -1
        modRALLETIA.iSelVatApaItem = -1
        modRALLETIA.iSelPriGradilista = -1
        modRALLETIA.mswApp = Nothing
    End Sub

    ''' <summary>Points the reports at the templates copied beside the tests and clears the old document.</summary>
    Private Shared Sub Prepare(ByVal firstTemplate As String)
        FreshProject()
        ' mswApp is cleared so the first report starts a new document instead of adding to one
        ' left open.
        modRALLETIA.mswApp = Nothing
        ' The folder ends in a backslash, the form given to ReportTemplatesPath each time it is
        ' set in these tests.
        modRALLETIA.ReportTemplatesPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Predlosci") & "\"
        Dim f = Written(firstTemplate)
        ' The old output is deleted, so Report reads only what this test wrote; a report that
        ' writes nothing makes ReadAllLines throw instead of passing on stale text.
        If File.Exists(f) Then File.Delete(f)
        With modRALLETIA.actProject
            ' These company fields go into the form headers that the EK1 test checks.
            .NazTvrtke = "Gradnja d.o.o."
            .UliIBroj = "Ilica 5"
            .PosBroj = "10000"
            .Mjesto = "Zagreb"
        End With
    End Sub

    ''' <summary>Where the stand-in writes the document that starts from this template.</summary>
    Private Shared Function Written(ByVal firstTemplate As String) As String
        ' The document goes to a "Word" folder under the temp path, named after the template, so
        ' Written("EK1-a") gives the temp path, then Word\EK1-a.txt.
        Return Path.Combine(Path.GetTempPath(), "Word", firstTemplate & ".txt")
    End Function

    ''' <summary>The written document's lines; no message box may have been shown on the way.</summary>
    Private Shared Function Report(ByVal firstTemplate As String) As String()
        ' Checked first: an error box shown during the report fails the test here, before the file
        ' is read.
        Assert.Empty(Dialogs.Seen)
        Return File.ReadAllLines(Written(firstTemplate))
    End Function

    ''' <summary>The values standing at this label, in document order.</summary>
    Private Shared Function At(ByVal lines() As String, ByVal label As String) As String()
        ' A line counts only when the label is followed at once by ": ", so "Opis" does not pick
        ' up "Opis1" lines; for "Opis: text" the label has 4 characters, and Substring(6) returns
        ' "text".
        Return lines.Where(Function(l) l.StartsWith(label & ": ")).Select(Function(l) l.Substring(label.Length + 2)).ToArray()
    End Function

    <Fact>
    Public Sub EK1ForEveryWorker()
        ' The first template's name is passed because both workers' forms land in the one document
        ' that template starts.
        Prepare("EK1-a")
        Dim ana As New clsRadnik With {.StvEviBroj = "7", .Ime = "Ana", .Prezime = "Horvat", .NazRadMjesta = "Zidar"}
        ana.PodOOsposobljenosti = New clsOsposobljavanja
        ' The first training has an authorised worker with a Funkcija and the second has none, so
        ' both the filled and the empty case are printed.
        ana.PodOOsposobljenosti.Add(New clsOsposobljavanje With {.Opis = "Rad na visini", .ProOvlRadnik = New clsRadnik With {.Ime = "Ivo", .Prezime = "Kos", .Funkcija = "Voditelj"}})
        ana.PodOOsposobljenosti.Add(New clsOsposobljavanje With {.Opis = "Rad s dizalicom"})
        Dim ivan As New clsRadnik With {.StvEviBroj = "8", .Ime = "Ivan", .Prezime = "Babić"}
        modRALLETIA.actProject.Radnici.Add(ana)
        modRALLETIA.actProject.Radnici.Add(ivan)

        ' The True call starts the document and the False call adds the second worker to it, as
        ' the two names in one file show.
        modRALLETIA.CreateEK1(ana, True)
        modRALLETIA.CreateEK1(ivan, False)

        Dim doc = Report("EK1-a")
        Assert.Equal({"Horvat Ana", "Babić Ivan"}, At(doc, "Prezime Ime"))
        Assert.Equal({"Gradnja d.o.o.", "Gradnja d.o.o."}, At(doc, "NazTvrtke"))
        Assert.Equal({"Ilica 5, 10000 Zagreb", "Ilica 5, 10000 Zagreb"}, At(doc, "UliIBroj PosBroj Mjesto"))
        ' A missing NazRadMjesta prints as empty; the last assert checks that no "???" appears
        ' anywhere.
        Assert.Equal({"Zidar", ""}, At(doc, "NazRadMjesta"))
        ' Ana's two trainings, then Ivan's empty section.
        Assert.Equal({"Rad na visini", "Rad s dizalicom", "", "", ""}, At(doc, "Opis"))
        ' Each of the first worker's two trainings gives "Poslodavac", while the second worker's
        ' empty section gives one empty value, against three empty "Opis" values.
        Assert.Equal({"Poslodavac", "Poslodavac", ""}, At(doc, "OvlUstTrgDrustvo1"))
        Assert.Equal("Voditelj", At(doc, "ProOvlRadnik Funkcija")(0))
        Assert.DoesNotContain(doc, Function(l) l.Contains("???"))
    End Sub

    <Fact>
    Public Sub EK2ForAWorker()
        Prepare("EK2-a")
        Dim ana As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .Spol = "Ž"}
        ana.ZdrSposobnosti = New clsZdrSposobnosti
        ana.ZdrSposobnosti.Add(New clsZdrSposobnost With {.BrojIDatSvjOZdrSpoRadnika = "12/2024", .UpiPodRadnik = New clsRadnik With {.Ime = "Ivo", .Prezime = "Kos"}})
        ana.ZdrSposobnosti.Add(New clsZdrSposobnost With {.BrojIDatSvjOZdrSpoRadnika = "13/2024"})

        ' One worker with two health records: both numbers are printed in order.
        modRALLETIA.CreateEK2(ana, True)

        Dim doc = Report("EK2-a")
        Assert.Equal({"Horvat Ana"}, At(doc, "Prezime Ime"))
        Assert.Equal({"Ž"}, At(doc, "Spol"))
        Assert.Equal({"12/2024", "13/2024"}, At(doc, "BrojIDatSvjOZdrSpoRadnika"))
        ' The authorised worker's name prints first name first, as the label "Ime Prezime" orders
        ' it.
        Assert.Equal("Ivo Kos", At(doc, "UpiPodRadnik Ime Prezime")(0))
    End Sub

    ''' <summary>
    ''' Printing every injury record from the EK-3 button: a record with no name is skipped, and
    ''' the next one must still open the document rather than add to none.
    ''' </summary>
    <Fact>
    Public Sub EK3ForEveryRecordSkipsOneWithoutName()
        Prepare("EK3")
        ' A record with an empty PreIIme is expected to be left out of the printout.
        modRALLETIA.actProject.OzljBolPoremecaji.Add(New clsOzljBolPoremecaj With {.PreIIme = ""})
        modRALLETIA.actProject.OzljBolPoremecaji.Add(New clsOzljBolPoremecaj With {.PreIIme = "Ana Horvat", .Muski = False, .PreIAdresa = "Ilica 1"})
        modRALLETIA.actProject.OzljBolPoremecaji.Add(New clsOzljBolPoremecaj With {.PreIIme = "Ivan Babić", .Muski = True, .Da1 = True, .DaNe1 = "uz mjere"})
        ' A form printed earlier in the session leaves its Word open.
        modRALLETIA.CreateOZS(New clsRadnik)
        Using f As New MainForm
            ' The menu handler runs with tsmiEK3B as its sender before the split button is
            ' clicked; the output still goes to the document named EK3.
            Invoke(f, "tsmiEK3A_Click", f.tsmiEK3B, EventArgs.Empty)
            Click(f, "stbbEK3_ButtonClick")
        End Using

        Dim doc = Report("EK3")
        ' Only the two named records appear, in register order.
        Assert.Equal({"Ana Horvat", "Ivan Babić"}, At(doc, "PreIIme"))
        ' Muski prints as a word for each sex, not as True or False.
        Assert.Equal({"ženski", "muški"}, At(doc, "Muski"))
        Assert.Equal({"Ilica 1", ""}, At(doc, "PreIAdresa"))
        ' The second printed record has Da1 ticked and DaNe1 filled, which prints as "DA" followed
        ' by that text.
        Assert.Equal("DA uz mjere", At(doc, "DaNe1")(1))
    End Sub

    <Fact>
    Public Sub EK4ForAMachine()
        Prepare("EK4-a")
        Dim stroj As New clsStrojIUreSPovOpasnostima With {.StvEviBroj = "3", .NazStrUredaja1 = "Dizalica", .TvoBroj1 = "T-100"}
        stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
        stroj.PodOIspitivanju.Add(New clsStrIUreSPovOpaIspitivanje With {.Opis1 = "Prvo ispitivanje", .Da1 = True, .DatPonIspitivanja1 = "01.02.2025"})
        stroj.PodOIspitivanju.Add(New clsStrIUreSPovOpaIspitivanje With {.Opis1 = "Drugo ispitivanje"})

        modRALLETIA.CreateEK4(stroj, True)

        Dim doc = Report("EK4-a")
        Assert.Equal({"Dizalica"}, At(doc, "NazStrUredaja1"))
        Assert.Equal({"T-100"}, At(doc, "TvoBroj1"))
        Assert.Equal({"Prvo ispitivanje", "Drugo ispitivanje"}, At(doc, "Opis1"))
        ' A ticked Da1 prints "DA" and one left unset prints "NE".
        Assert.Equal({"DA", "NE"}, At(doc, "Da1"))
        ' A test with no next date prints an empty value, not an error.
        Assert.Equal({"01.02.2025", ""}, At(doc, "DatPonIspitivanja1"))
    End Sub

    <Fact>
    Public Sub EK5ForAWorkEnvironment()
        Prepare("EK5")
        Dim okolis As New clsRadOkolis With {.NazRadProIliRadProstora = "Radionica", .Adresa = "Ilica 5"}
        okolis.PodOIspitivanju.Add(New clsOkolisIspitivanje With {.Opis1 = "Buka u radionici", .chkbBuka = True, .NazIBrojIsprave = "Isprava 1"})
        okolis.PodOIspitivanju.Add(New clsOkolisIspitivanje With {.Opis1 = "Rasvjeta", .Osvijetljenost = "300 lx", .NazIBrojIsprave = "Isprava 2"})

        modRALLETIA.CreateEK5(okolis, True)

        Dim doc = Report("EK5")
        Assert.Equal({"Radionica"}, At(doc, "NazRadProIliRadProstora"))
        ' A ticked chkbBuka prints "+" under the label "Buka", and an unticked one prints empty.
        Assert.Equal({"+", ""}, At(doc, "Buka"))
        Assert.Equal({"", "300 lx"}, At(doc, "Osvijetljenost"))
        Assert.Equal({"Isprava 1", "Isprava 2"}, At(doc, "NazIBrojIsprave"))
    End Sub

    <Fact>
    Public Sub ProtectiveEquipmentCard()
        Prepare("OZS-a")
        Dim ana As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"}
        ' The stored numbers are 0 and 1, and the card prints 1 and 2.
        ana.PodOsoZasSredstva.Add(New clsOsoZasSredstvo With {.EviBroj = 0, .Naziv = "Kaciga"})
        ana.PodOsoZasSredstva.Add(New clsOsoZasSredstvo With {.EviBroj = 1, .Naziv = "Rukavice"})

        modRALLETIA.CreateOZS(ana)

        Dim doc = Report("OZS-a")
        Assert.Equal({"Horvat Ana"}, At(doc, "Prezime Ime"))
        Assert.Equal({"Kaciga", "Rukavice"}, At(doc, "Naziv"))
        Assert.Equal({"1", "2"}, At(doc, "EviBroj"))
    End Sub

    <Fact>
    Public Sub TrainingRecordsOfAllWorkersAndOfOne()
        Prepare("OR")
        Dim ana As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 = "Uvjerenje 1", .BrojIsprave1 = "B-1"}
        Dim ivan As New clsRadnik With {.Ime = "Ivan", .Prezime = "Babić", .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 = "Uvjerenje 2", .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 = "Ispit 3", .Neposredni = True}
        modRALLETIA.actProject.Radnici.Add(ana)
        modRALLETIA.actProject.Radnici.Add(ivan)

        ' CreateOR covers every worker in actProject.Radnici.
        modRALLETIA.CreateOR()

        Dim doc = Report("OR")
        Assert.Equal({"Uvjerenje 1", "Uvjerenje 2"}, At(doc, "NazIspNaOsnKojeJeVidDaJeRadOsposobljen1"))
        Assert.Equal({"B-1", ""}, At(doc, "BrojIsprave1"))
        Assert.Equal({"Ispit 3"}, At(doc, "NazIspNaOsnKojeJeVidDaJeRadOsposobljen3"))
        ' Only the worker with Neposredni set gives a line here, reading "neposredni"; the other
        ' worker gives none.
        Assert.Equal({"neposredni"}, At(doc, "Neposredni"))
        ' The second worker's name is expected twice, the first worker's once.
        Assert.Equal({"Horvat Ana", "Babić Ivan", "Babić Ivan"}, At(doc, "Prezime Ime"))

        ' CreateOR_b writes the same "OR" file again with one worker only, so the names read back
        ' are that worker's alone.
        modRALLETIA.CreateOR_b(ana)

        doc = Report("OR")
        Assert.Equal({"Horvat Ana"}, At(doc, "Prezime Ime").Distinct().ToArray())
        Assert.Equal("Uvjerenje 1", At(doc, "NazIspNaOsnKojeJeVidDaJeRadOsposobljen1")(0))

        ' Without its templates the report shows its error once and writes no document.
        File.Delete(Written("OR"))
        ' An empty temp folder as the template path means the templates cannot be found.
        modRALLETIA.ReportTemplatesPath = TempDir() & "\"
        modRALLETIA.CreateOR()
        ' Dialogs.Seen is read directly because Report would fail on the one expected error box.
        Assert.Single(Dialogs.Seen)
        Assert.False(File.Exists(Written("OR")))
    End Sub

    ''' <summary>
    ''' The yearly injury report from its dialog: the year's records are counted by sex, by death
    ''' and against the common database's code lists; another year's record is not.
    ''' </summary>
    <Fact>
    Public Sub YearlyInjuryReport()
        Prepare("GIO")
        ' The codes in these lists are matched against the part before "*" in each record's
        ' PriOzljede and OzlDioTijela.
        modRALLETIA.actDataBase.PrirodaOzljede.Add(New clsOzljeda With {.OzljedaID = "01"})
        modRALLETIA.actDataBase.PrirodaOzljede.Add(New clsOzljeda With {.OzljedaID = "02"})
        modRALLETIA.actDataBase.DioTijelaOzljede.Add(New clsOzljeda With {.OzljedaID = "10"})
        With modRALLETIA.actProject.OzljBolPoremecaji
            .Add(New clsOzljBolPoremecaj With {.PreIIme = "Ana Horvat", .Datum1 = "15.03.2024", .PriOzljede = "02*Prijelom", .OzlDioTijela = "10*Ruka"})
            .Add(New clsOzljBolPoremecaj With {.PreIIme = "Ivan Babić", .Muski = True, .Datum1 = "02.07.2024", .PriOzljede = "02*Prijelom", .KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove = "1"})
            ' This record's year is not the one asked for, so it counts nowhere, and its code "01"
            ' is the only record with that code.
            .Add(New clsOzljBolPoremecaj With {.PreIIme = "Marko Marić", .Muski = True, .Datum1 = "02.07.2023", .PriOzljede = "01*Opeklina"})
        End With
        Using f As New frmGIOdabir
            ' The year is typed in as text, the way the dialog takes it.
            f.txtGodina.Text = "2024"
            Click(f, "butDodaj_Click")
        End Using

        Dim doc = Report("GIO")
        ' The year prints with a trailing dot.
        Assert.Equal({"2024."}, At(doc, "Godina"))
        Assert.Equal({"2"}, At(doc, "Broj ozljeda u godini"))
        Assert.Equal({"1"}, At(doc, "Muškarci"))
        Assert.Equal({"1"}, At(doc, "Žene"))
        ' The one record with "1" in its death-count field is counted here.
        Assert.Equal({"1"}, At(doc, "Smrtno stradali"))
        ' Counting in list order: code "01" has no hit in the chosen year and prints empty rather
        ' than 0, "02" has two hits, and "10" has one.
        Assert.Equal({""}, At(doc, "Brojač 0"))
        Assert.Equal({"2"}, At(doc, "Brojač 1"))
        Assert.Equal({"1"}, At(doc, "Brojač 2"))
    End Sub

    <Fact>
    Public Sub OtherMachinesRegisterAndOneMachine()
        Prepare("SU-a")
        Dim dizalica As New clsOstStrIUredaj With {.NazStrUredaja2 = "Dizalica", .PodOIspitivanju = New clsOstStrIUreIspitivanja}
        dizalica.PodOIspitivanju.Add(New clsOstStrIUreIspitivanje With {.NazOrgKojaJeObaIspitivanje2 = "Zavod A", .Da2 = True})
        dizalica.PodOIspitivanju.Add(New clsOstStrIUreIspitivanje With {.NazOrgKojaJeObaIspitivanje2 = "Zavod B"})
        modRALLETIA.actProject.OstStrIUredaji.Add(dizalica)
        modRALLETIA.actProject.OstStrIUredaji.Add(New clsOstStrIUredaj With {.NazStrUredaja2 = "Preša"})

        ' The whole register is passed in, and the second machine has no tests list at all.
        modRALLETIA.CreateSU(modRALLETIA.actProject.OstStrIUredaji)

        Dim doc = Report("SU-a")
        ' ID is the row's position with a dot.
        Assert.Equal({"1.", "2."}, At(doc, "ID"))
        Assert.Equal({"Dizalica", "Preša"}, At(doc, "NazStrUredaja2"))
        ' The register row shows the last test's organisation, and the machine without tests
        ' prints empty.
        Assert.Equal({"Zavod B", ""}, At(doc, "NazOrgKojaJeObaIspitivanje2"))

        ' The single-machine form lists every test and repeats the machine name on each row; it
        ' writes to the same "SU-a" file.
        modRALLETIA.CreateSUA(dizalica)

        doc = Report("SU-a")
        Assert.Equal({"Dizalica", "Dizalica"}, At(doc, "NazStrUredaja2"))
        Assert.Equal({"Zavod A", "Zavod B"}, At(doc, "NazOrgKojaJeObaIspitivanje2"))
        Assert.Equal({"DA", "NE"}, At(doc, "Da2"))
    End Sub

    <Fact>
    Public Sub InstallationsRegisterAndOneInstallation()
        Prepare("IN")
        Dim razvodna As New clsEleInstalacija With {.ObjProstor = "Hala 1"}
        razvodna.Ispitivanja.Add(New clsIspitivanje With {.DatObaIspitivanja = "01.02.2023"})
        ' Only the second test has ticked flags, and those flags are what "Vrste ispitivanja"
        ' prints.
        razvodna.Ispitivanja.Add(New clsIspitivanje With {.DatObaIspitivanja = "01.02.2024", .EleInstalacija = New strEleInstalacija With {.DirDodir = True, .OtpIzolacije = True}})
        modRALLETIA.actProject.EleInstalacije.Add(razvodna)
        modRALLETIA.actProject.EleInstalacije.Add(New clsEleInstalacija With {.ObjProstor = "Ured"})
        Dim gromobran As New clsGroInstalacija With {.ObjProstor = "Krov", .Ispitivanja = New clsIspitivanja}
        gromobran.Ispitivanja.Add(New clsIspitivanje With {.NazOrgKojaJeObaIspitivanje = "Zavod A"})
        modRALLETIA.actProject.GroInstalacije.Add(gromobran)

        modRALLETIA.CreateIN()

        Dim doc = Report("IN")
        ' Electrical installations come first, then lightning ones, so there are three rows.
        Assert.Equal({"Hala 1", "Ured", "Krov"}, At(doc, "ObjProstor"))
        ' The first installation shows its last test's date, and the one without tests shows
        ' empty.
        Assert.Equal({"01.02.2024", ""}, At(doc, "DatObaIspitivanja").Take(2).ToArray())
        ' Ticked flags print as words joined by ", ".
        Assert.Equal("direktan dodir, otpor izolacije", At(doc, "Vrste ispitivanja")(0))
        ' Skip(2) passes the two electrical rows, leaving the lightning row.
        Assert.Equal({"Zavod A"}, At(doc, "NazOrgKojaJeObaIspitivanje").Skip(2).ToArray())

        ' CreateINA takes its installation from actInput and iSelEleInsItem, which Dispose resets
        ' afterwards.
        modRALLETIA.actInput = "//Instalacije/EleInstalacija"
        modRALLETIA.iSelEleInsItem = 0
        modRALLETIA.CreateINA()

        doc = Report("IN")
        Assert.Equal({"Hala 1", "Hala 1"}, At(doc, "ObjProstor"))
        ' Every test of the chosen installation is listed in order.
        Assert.Equal({"01.02.2023", "01.02.2024"}, At(doc, "DatObaIspitivanja"))
    End Sub

    <Fact>
    Public Sub ExtinguisherBooklet()
        Prepare("VAEK-a")
        Dim aparat As New clsVatAparat With {.Oznaka = "S-9", .Tip = "prah"}
        aparat.Provjere.Add(New clsProvjera With {.TriMjeseca = False, .PetGodina = True, .DatProvjere = "15.03.2020", .Provjeritelj = "Ivo Kos"})
        aparat.Provjere.Add(New clsProvjera With {.DatProvjere = "10.01.2024", .Provjeritelj = "Ana Horvat"})
        aparat.Provjere.Add(New clsProvjera With {.DatProvjere = "10.04.2024", .Provjeritelj = "Ana Horvat"})
        modRALLETIA.actProject.VatAparati.Add(aparat)
        ' Index 0 selects the only extinguisher for the booklet.
        modRALLETIA.iSelVatApaItem = 0
        ' The program's dates are dd.MM.yyyy whatever the culture it runs in.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' en-US reads day.month dates with day and month swapped, so running under it shows
        ' whether the report parses them by culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            modRALLETIA.CreateVAEK()
        Finally
            ' The thread culture is restored even when the report throws, so later tests do not
            ' run under en-US.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Dim doc = Report("VAEK-a")
        Assert.Equal({"S-9"}, At(doc, "Oznaka"))
        Assert.Equal({"15.03.2020", "10.01.2024", "10.04.2024"}, At(doc, "DatProvjere"))
        Assert.Equal({"Ivo Kos", "Ana Horvat", "Ana Horvat"}, At(doc, "Provjeritelj"))
        ' Five years of 365 days after a date read as dd.MM.yyyy, then 90 days.
        Dim us = New Globalization.CultureInfo("en-US")
        ' The first check, marked PetGodina, gets 1825 days, which lands one day before the same
        ' calendar date five years on because a leap day falls between; the other two, with the
        ' default flags, get 90 days.
        Assert.Equal({"14.03.2025", "09.04.2024", "09.07.2024"}, At(doc, "sljedeći datum").Select(Function(d) Date.Parse(d, us).ToString("dd.MM.yyyy")).ToArray())
    End Sub

    <Fact>
    Public Sub ExtinguisherRegisters()
        Prepare("VA1-a")
        Dim s9 As New clsVatAparat With {.Oznaka = "S-9"}
        s9.Provjere.Add(New clsProvjera With {.DatProvjere = "10.01.2024", .Zahvati = "punjenje"})
        s9.Provjere.Add(New clsProvjera With {.TriMjeseca = False, .DvaMjeseci = True, .DatProvjere = "10.02.2024", .Napomena = "bez primjedbi"})
        s9.Provjere.Add(New clsProvjera With {.TriMjeseca = False, .PetGodina = True, .DatProvjere = "15.03.2020"})
        modRALLETIA.actProject.VatAparati.Add(s9)
        modRALLETIA.actProject.VatAparati.Add(New clsVatAparat With {.Oznaka = "CO2-4"})
        modRALLETIA.iSelVatApaItem = 0
        ' One reply is queued for each of the three reports; each reply gives a print date and a
        ' name, which come out under two labels.
        Dialogs.Answer("text:20.05.2024, Marko Marić", "text:21.05.2024, Marko Marić", "text:22.05.2024, Marko Marić")

        modRALLETIA.CreateVARP()
        ' The file is read directly because input prompts were shown, and Report would fail on
        ' them.
        Dim doc = File.ReadAllLines(Written("VA1-a"))
        Assert.Equal({"S-9", "CO2-4"}, At(doc, "Oznaka"))
        ' Each extinguisher has one row; the one without checks prints empty.
        Assert.Equal({"punjenje", ""}, At(doc, "Zahvati"))
        Assert.Equal({"20.05.2024"}, At(doc, "Datum ispisa"))
        ' The name is trimmed because the value can carry padding around it.
        Assert.Equal({"Marko Marić"}, At(doc, "Voditelj upisnika").Select(Function(v) v.Trim()).ToArray())

        File.Delete(Written("VA2-a"))
        ' This form lists only the check marked DvaMjeseci, with its note.
        modRALLETIA.CreateVAPPa()
        doc = File.ReadAllLines(Written("VA2-a"))
        Assert.Equal({"S-9"}, At(doc, "Oznaka"))
        Assert.Equal({"bez primjedbi"}, At(doc, "Napomena"))
        Assert.Equal({"21.05.2024"}, At(doc, "Datum ispisa"))

        File.Delete(Written("VA3-a"))
        ' This form lists the check marked PetGodina; the extinguisher without one prints an empty
        ' date, and its next date is 1825 days after the check.
        modRALLETIA.CreateVAKP()
        doc = File.ReadAllLines(Written("VA3-a"))
        Assert.Equal({"15.03.2020", ""}, At(doc, "DatProvjere"))
        Assert.Equal("14.03.2025", CDate(At(doc, "sljedeći datum")(0)).ToString("dd.MM.yyyy"))
        Assert.Equal({"22.05.2024"}, At(doc, "Datum ispisa"))
        ' Three prompts were shown in all, one for each report.
        Assert.Equal(3, Dialogs.Seen.Count)

        ' A year after a leap day is the first of March.
        s9.Provjere(1).DatProvjere = "29.02.2024"
        ' A fourth reply is queued for the extra run of the same form.
        Dialogs.Answer("text:23.05.2024, Marko Marić")
        modRALLETIA.CreateVAPPa()
        Assert.Equal({"01.03.2025"}, At(File.ReadAllLines(Written("VA2-a")), "sljedeći DatProvjere"))
    End Sub

    <Fact>
    Public Sub HazardousSubstancesAndProcessEvents()
        Prepare("OT-a")
        modRALLETIA.actProject.OpaTvari.Add(New clsOpaTvar With {.TrgNazKemTvari = "Aceton", .MDK = "500", .cmbMDK = "ppm"})
        ' The placeholder choice in cmbMDK prints as empty, as the assert below shows.
        modRALLETIA.actProject.OpaTvari.Add(New clsOpaTvar With {.TrgNazKemTvari = "Klor", .cmbMDK = "Odaberi mj.jed."})

        modRALLETIA.CreateOT(modRALLETIA.actProject.OpaTvari)

        Dim doc = Report("OT-a")
        Assert.Equal({"1.", "2."}, At(doc, "ID"))
        Assert.Equal({"Aceton", "Klor"}, At(doc, "TrgNazKemTvari"))
        Assert.Equal({"ppm", ""}, At(doc, "cmbMDK"))

        modRALLETIA.actProject.OzljBolPoremecaji.Add(New clsOzljBolPoremecaj With {.DatPorUTehProcesu = "01.02.2024", .OpisDogadaja = "Izlijevanje"})
        modRALLETIA.actProject.OzljBolPoremecaji.Add(New clsOzljBolPoremecaj With {.DatPorUTehProcesu = "03.04.2024", .Uzrok = "Kvar ventila"})

        ' The process events come from the same register as the injuries and go to their own
        ' "TP-a" file.
        modRALLETIA.CreateTP(modRALLETIA.actProject.OzljBolPoremecaji)

        doc = Report("TP-a")
        Assert.Equal({"01.02.2024", "03.04.2024"}, At(doc, "DatPorUTehProcesu"))
        ' A field left unset prints empty.
        Assert.Equal({"", "Kvar ventila"}, At(doc, "Uzrok"))
    End Sub

    <Fact>
    Public Sub InjuryEventReport()
        Prepare("OIR-a")
        Dim dogadaj As New clsDogSmrtOzljeda With {.MjeDogadaja = "Gradilište Jarun", .DatDogadaja = "05.06.2024", .Opis = "Pad sa skele", .Izvjestitelj = "Ivo Kos"}
        ' A "code*text" value prints only the code before the "*".
        dogadaj.OzljRadnici.Add(New clsOzljRadnik With {.ImeIPrezime = "Ana Horvat", .MjeDatRodjenja = "Split, 01.01.1990", .PriOzljede = "02*Prijelom"})
        dogadaj.OzljRadnici.Add(New clsOzljRadnik With {.ImeIPrezime = "Ivan Babić", .MjeBorNakOzljede = "KB Dubrava"})
        dogadaj.PogRadnici.Add(New clsPogRadnik With {.ImeIPrezime = "Marko Marić"})

        modRALLETIA.CreateDO(dogadaj)

        Dim doc = Report("OIR-a")
        Assert.Equal({"Gradilište Jarun"}, At(doc, "MjeDogadaja"))
        ' Injured workers come first, then the other workers, under one combined label; the values
        ' are trimmed because an empty birth part leaves spaces.
        Assert.Equal({"Ana Horvat", "Ivan Babić", "Marko Marić"}, At(doc, "ImeIPrezime MjeDatRodjenja").Select(Function(v) v.Trim()).ToArray())
        ' Workers without an injury nature print empty.
        Assert.Equal({"02", "", ""}, At(doc, "PriOzljede"))
        Assert.Equal({"", "KB Dubrava", ""}, At(doc, "MjeBorNakOzljede"))
        Assert.Equal({"Pad sa skele"}, At(doc, "Opis"))
        Assert.Equal({"Ivo Kos"}, At(doc, "Izvjestitelj"))
    End Sub

    ''' <summary>The worksite notice prints the authorised person chosen on its form in its OPR-b section.</summary>
    <Fact>
    Public Sub WorksiteNoticeWithItsAuthorisedPerson()
        Prepare("OPR-a")
        modRALLETIA.FileName = TempDir().Replace("/", "\") & "\projekt.zer"
        ' A project file must exist before the form's save, which reads the project back from it.
        Assert.True(modRALLETIA.SaveProjectData())
        ' The authorised worker is in the shared database and becomes item 0 of
        ' cmbOcjOspOvlRadnici.
        modRALLETIA.actDataBase.OvlRadnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .NazRadMjesta = "Poslovođa"})
        ' The default MainForm instance from My.Forms is used, the one ShowActiveInput opens forms
        ' into.
        Dim main = Global.RALLETIA.My.MyProject.Forms.MainForm
        modRALLETIA.actInput = "//OstaliObrasci/ObaOPocIzvRadova"
        Invoke(main, "ShowActiveInput", modRALLETIA.actInput)
        ' The opened form is found among the MDI children by its Tag, which holds the section
        ' path.
        Dim f = CType(main.MdiChildren.First(Function(x) CStr(x.Tag) = modRALLETIA.actInput), frmObaOPriERadilistu)
        ' The Enter handler is invoked directly, because the form never gets focus in a test.
        Invoke(f, "frmObaOPriRadilistu_Enter", f, EventArgs.Empty)
        ' A new record is started, filled and saved before the toolbar button prints it.
        Click(f, "butDodaj_Click")
        f.txtAdresa.Text = "Jarun bb, Zagreb"
        f.txtBrojZaposlenika.Text = "12"
        f.txtIme1.Text = "Ivo"
        f.txtPrezime1.Text = "Kos"
        f.cmbOcjOspOvlRadnici.SelectedIndex = 0
        Click(f, "butSpremi_Click")
        Click(main, "tbbPriRadilista_Click")
        Dim h = f.Handle
        f.Close()

        Dim doc = Report("OPR-a")
        Assert.Equal({"Jarun bb, Zagreb"}, At(doc, "PunaAdresa"))
        Assert.Equal({"Ivo Kos"}, At(doc, "Rukovoditelj Ime Prezime"))
        Assert.Equal({"Ana Horvat"}, At(doc, "Ime Prezime"))
        Assert.Equal({"Poslovođa"}, At(doc, "NazRadMjesta"))
    End Sub

    <Fact>
    Public Sub RA1InBothLayouts()
        Prepare("RA1")
        modRALLETIA.actProject.OIBTvrtke = "12345678901"
        Dim uputnica As New clsUpuRA1 With {.Broj = "17", .PreIIme = "Ana Horvat", .JMBG = "0101990330001", .DatIMjeRodenja = "01.01.1990, Split", .Prethodni = True}

        modRALLETIA.CreateRA1(uputnica)

        Dim doc = Report("RA1")
        Assert.Equal({"12345678901"}, At(doc, "OIBTvrtke"))
        Assert.Equal({"Ana Horvat"}, At(doc, "PreIIme"))
        ' A ticked Prethodni prints "X", and the unticked Periodski prints a single space, not an
        ' empty value.
        Assert.Equal({"X"}, At(doc, "Prethodni"))
        Assert.Equal({" "}, At(doc, "Periodski"))

        ' The second layout writes its own "RA1-a_2" file, cleared here because Prepare cleared
        ' only "RA1".
        File.Delete(Written("RA1-a_2"))
        modRALLETIA.CreateRA1_2(uputnica)

        doc = Report("RA1-a_2")
        Assert.Equal({"17"}, At(doc, "Broj"))
        Assert.Equal({"0101990330001"}, At(doc, "JMBG"))
        Assert.Equal({"01.01.1990, Split"}, At(doc, "DatIMjeRodenja"))
    End Sub

    ''' <summary>
    ''' The training-check record lists every ticked hazard: the micro-climate one is not
    ''' overwritten by a hazard ticked after it.
    ''' </summary>
    <Fact>
    Public Sub TrainingCheckRecordListsEveryHazard()
        Prepare("ZO-a")
        Dim zapisnik As New clsZapOOsp With {.Ime = "Ana", .Prezime = "Horvat", .OceIme = "Ivo", .NazRadMjePoslova = "Zidar", .Da = True,
            .chkbMehOpaPriTraIOdPada = True, .chkbOpaOdNeoMikUvjeta = True, .chkbOpaOdSteZracenja = True, .Da1 = True, .Je = True}
        zapisnik.TeoProObaJe = New clsRadnik With {.Ime = "Ivo", .Prezime = "Kos"}
        modRALLETIA.actProject.ZapOOspZapisnici.Add(zapisnik)
        modRALLETIA.actInput = "//OstaliObrasci/ZapOProOsposobljenosti"
        modRALLETIA.iSelCombo = 0
        Using f As New MainForm
            Click(f, "tbbZapOOsposobljenosti_Click")
        End Using

        Dim doc = Report("ZO-a")
        Assert.Equal({"Horvat, Ivo, Ana"}, At(doc, "Prezime OceIme Ime"))
        ' Every line that starts with "Opasnost" and holds ": " is read, and only the non-empty
        ' values are kept, in document order.
        Dim opasnosti = doc.Where(Function(l) l.StartsWith("Opasnost") AndAlso l.Contains(": ")).Select(Function(l) l.Substring(l.IndexOf(": ") + 2)).Where(Function(v) v <> "").ToArray()
        Assert.Equal({"Mehaničke opasnosti pri transportu i od pada", "Opasnosti od neodgovorajućih mikroklimatskih uvjeta", "Opasnosti od štetnih zračenja"}, opasnosti)
        ' A true Da prints "DA" under the label "DA ili NE".
        Assert.Equal({"DA"}, At(doc, "DA ili NE"))
        Assert.Equal({"Ivo Kos"}, At(doc, "TeoProObaJe Ime Prezime"))
        Assert.Equal({"DA"}, At(doc, "Da1"))
        Assert.Equal({"JE"}, At(doc, "Je"))
    End Sub

    <Fact>
    Public Sub RetestDeadlinesSummary()
        Prepare("R")
        Dim ana As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .OrgJedinica = "Uprava", .ZdrSposobnosti = New clsZdrSposobnosti}
        ana.ZdrSposobnosti.Add(New clsZdrSposobnost With {.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = "01.09.2025"})
        modRALLETIA.actProject.Radnici.Add(ana)
        modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Ivan", .Prezime = "Babić"})
        Dim okolis As New clsRadOkolis With {.NazRadProIliRadProstora = "Radionica"}
        ' Opis1 holds a date here, and the summary prints it as it stands.
        okolis.PodOIspitivanju.Add(New clsOkolisIspitivanje With {.Opis1 = "15.03.2024", .DatPonIspitivanja = "15.03.2026"})
        modRALLETIA.actProject.RadOkolisi.Add(okolis)

        Using f As New MainForm
            ' The toolbar button prints the summary of deadlines for every register.
            Click(f, "tbbRokZaPonIspIPreglede_Click")
        End Using

        Dim doc = Report("R")
        Assert.Equal({"Ana Horvat", "Ivan Babić"}, At(doc, "Ime Prezime"))
        ' A worker with no health records prints an empty deadline.
        Assert.Equal({"01.09.2025", ""}, At(doc, "DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika"))
        Assert.Equal({"Radionica"}, At(doc, "NazRadProIliRadProstora"))
        Assert.Equal({"15.03.2024"}, At(doc, "Opis1"))
        Assert.Equal({"15.03.2026"}, At(doc, "DatPonIspitivanja"))
    End Sub

    ''' <summary>An empty register prints an empty form or nothing, with no error on the way.</summary>
    <Fact>
    Public Sub EmptyRegister()
        Prepare("VA-c")
        ' One reply answers the prompt of the extinguisher register, the only report here that
        ' asks.
        Dialogs.Answer("text:20.05.2024, Marko Marić")

        modRALLETIA.CreateVARP()
        modRALLETIA.CreateSU(modRALLETIA.actProject.OstStrIUredaji)
        ' With no records, the machine and process-event reports must show no box at all.
        modRALLETIA.CreateTP(modRALLETIA.actProject.OzljBolPoremecaji)

        ' The one box seen is that prompt.
        Assert.Single(Dialogs.Seen)
        ' The list is cleared, so Report's no-box check passes.
        Dialogs.Seen.Clear()
        Dim doc = Report("VA-c")
        Assert.Equal({"20.05.2024"}, At(doc, "Datum ispisa"))
        ' No "Oznaka" line appears, so no extinguisher rows were written.
        Assert.DoesNotContain(doc, Function(l) l.StartsWith("Oznaka"))
    End Sub

End Class
