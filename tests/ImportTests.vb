Imports System.IO.Compression
Imports System.Globalization

''' <summary>
''' The Data menu's imports: each reads a small workbook this file writes, through the Excel
''' stand-in, from its own menu item; and the injury code lists from a text file.
''' </summary>
Public Class ImportTests

    ''' <summary>
    ''' Writes an .xlsx with one sheet per argument: rows split by vbLf, cells by "|". A cell that
    ''' reads as a number is a number, "'x" is the text x, "@dd.MM.yyyy" a date cell, "" blank.
    ''' Returns its path, answered to the next file dialog.
    ''' </summary>
    Private Shared Function Workbook(ByVal ParamArray sheets() As String) As String
        ' Every workbook is written to the same name in TempDir(), and ZipArchiveMode.Create fails
        ' if uvoz.xlsx already exists there, so each call depends on TempDir() giving a folder
        ' without that file.
        Dim file = Path.Combine(TempDir(), "uvoz.xlsx")
        Using zip = ZipFile.Open(file, ZipArchiveMode.Create)
            ' Each part is written and its entry stream closed before the next CreateEntry,
            ' because an archive opened in Create mode allows only one entry to be open for
            ' writing at a time.
            Dim part = Sub(name As String, xml As String)
                           Using w As New StreamWriter(zip.CreateEntry(name).Open())
                               w.Write(xml)
                           End Using
                       End Sub
            ' This is the main spreadsheet namespace plus the r: prefix, which workbook.xml needs
            ' for each sheet's r:id.
            Dim ns = "xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships"""
            Dim rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
            ' These three strings grow together in the loop. Sheet n is always sheetn.xml, named
            ' List n, with id rIdn, so the content-type override, the sheet list entry and the
            ' relationship for each sheet stay in step.
            Dim types = "", sheetList = "", rels = ""
            For n = 1 To sheets.Length
                types &= "<Override PartName=""/xl/worksheets/sheet" & n & ".xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>"
                sheetList &= "<sheet name=""List" & n & """ sheetId=""" & n & """ r:id=""rId" & n & """/>"
                rels &= "<Relationship Id=""rId" & n & """ Type=""" & rel & "worksheet"" Target=""worksheets/sheet" & n & ".xml""/>"
                Dim data = ""
                ' Splitting on vbLf keeps empty lines. "Popis" & vbLf & vbLf & "Br" gives three
                ' rows, and row 2 is written as a row element with no cells.
                Dim rows = sheets(n - 1).Split(CChar(vbLf))
                For r = 1 To rows.Length
                    data &= "<row r=""" & r & """>"
                    Dim cells = rows(r - 1).Split("|"c)
                    For c = 1 To cells.Length
                        ' Columns 1 to 26 give A to Z. From column 27 the prefix A is added and
                        ' the letter wraps: c = 28 gives "A" & ChrW(65 + 27 Mod 26) = "AB", and
                        ' the row number is appended.
                        Dim ref = If(c > 26, "A", "") & ChrW(AscW("A"c) + (c - 1) Mod 26) & r
                        Dim v = cells(c - 1), d As Double
                        ' An empty cell writes no cell element at all, so the reader sees a blank
                        ' while the later cells still carry their own refs.
                        If v = "" Then
                        ElseIf v.StartsWith("@") Then
                            ' A date cell holds the day count since 30 Dec 1899 and uses style 1.
                            ' For example, "@15.03.1980" becomes 29295, which the import has to
                            ' read back as a date.
                            data &= "<c r=""" & ref & """ s=""1""><v>" & (Date.ParseExact(v.Substring(1), "dd.MM.yyyy", CultureInfo.InvariantCulture) - #12/30/1899#).TotalDays & "</v></c>"
                        ElseIf Not v.StartsWith("'") AndAlso Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                            ' This branch writes the original text, not d, so "101" stays 101.
                            ' Parsing uses the invariant culture with Float style, so "01.02.2021"
                            ' or "1,5" does not parse and is written as text.
                            data &= "<c r=""" & ref & """><v>" & v & "</v></c>"
                        Else
                            ' Text goes into inline strings, so no shared-string part is needed.
                            ' TrimStart drops the leading apostrophes, which keeps "'01" as text
                            ' with its leading zero and stops "'12345678901" from becoming a
                            ' number. Escape covers &, < and > inside names.
                            data &= "<c r=""" & ref & """ t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(v.TrimStart("'"c)) & "</t></is></c>"
                        End If
                    Next
                    data &= "</row>"
                Next
                ' Each sheet's XML is written as soon as its rows are built; only the three lists
                ' carry over to the parts written after the loop.
                part("xl/worksheets/sheet" & n & ".xml", "<worksheet " & ns & "><sheetData>" & data & "</sheetData></worksheet>")
            Next
            ' Content types give a default for .rels parts plus overrides for the workbook, the
            ' styles and each numbered sheet.
            part("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/styles.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml""/>" & types & "</Types>")
            part("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            part("xl/workbook.xml", "<workbook " & ns & "><sheets>" & sheetList & "</sheets></workbook>")
            ' The styles relationship uses the id rIdS so it cannot clash with the numbered sheet
            ' ids rId1 to rIdn.
            part("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" & rels & "<Relationship Id=""rIdS"" Type=""" & rel & "styles"" Target=""styles.xml""/></Relationships>")
            ' Index 0 of cellXfs is the plain default. Index 1 carries the built-in date number
            ' format 14, which is what s="1" on date cells refers to.
            part("xl/styles.xml", "<styleSheet " & ns & "><cellXfs count=""2""><xf numFmtId=""0""/><xf numFmtId=""14"" applyNumberFormat=""1""/></cellXfs></styleSheet>")
        End Using
        ' The Using block has already closed the archive here, so the file is complete by the time
        ' its path is handed to a dialog answer.
        Return file
    End Function

    ''' <summary>Runs a MainForm handler after queuing the answers for its dialogs.</summary>
    Private Shared Function Run(ByVal handler As String, ByVal ParamArray answers() As String) As MainForm
        ' A new form is built on every run, so txtInfo starts empty; the imported data is checked
        ' through modRALLETIA, not the form.
        Dim f As New MainForm
        ' Answers are queued before the click because the handler opens its dialogs inside Click.
        ' "file:" plus a path answers a file dialog, and "Cancel" cancels it.
        Dialogs.Answer(answers)
        Click(f, handler)
        Return f
    End Function

    Private Shared Function Units() As List(Of String)
        ' Returns the unit names in the order the import added them, which the array assertions
        ' depend on.
        Return modRALLETIA.actProject.Report.Cast(Of clsOrgUnit)().Select(Function(u) u.Name).ToList()
    End Function

    Private Shared Function Worker(ByVal stvEviBroj As String) As clsRadnik
        ' Single throws on zero or several matches, so each lookup also checks that exactly one
        ' worker has that number.
        Return modRALLETIA.actProject.Radnici.Cast(Of clsRadnik)().Single(Function(w) w.StvEviBroj = stvEviBroj)
    End Function

    <Fact>
    Public Sub OrgStructureOnePathPerRow()
        ' The same workbook goes through three handlers. FreshProject runs on each pass, so one
        ' handler's units cannot count toward the next.
        For Each handler In {"miPodUciOrgStrukturu2_Click", "miPodUciOrgStrukturu3_Click", "miPodUciOrgStrukturu4_Click"}
            FreshProject()
            Run(handler, "file:" & Workbook("Uprava|Financije|Plaće" & vbLf & "Proizvodnja", "Skladište|Ulaz"))
            ' Each cell in a row nests under the cell to its left, and each prefix becomes its own
            ' unit. The first row gives three units, "Proizvodnja" gives one and the second sheet
            ' two: six in all, and no row is skipped as a header.
            Assert.Equal({"/Uprava", "/Uprava/Financije", "/Uprava/Financije/Plaće", "/Proizvodnja", "/Skladište", "/Skladište/Ulaz"}, Units().ToArray())
            Assert.True(modRALLETIA.IsChanged)
        Next
    End Sub

    <Fact>
    Public Sub OrgStructureWithCodes()
        FreshProject()
        ' The first row of each sheet is a header. A row counts only with column 2 filled, so
        ' "2||'09|Preskočena" adds nothing. Codes are text cells so "01" keeps its zero, and each
        ' unit is named from its code and name.
        Run("miPodUciOrgStrukturuRalvenix_Click", "file:" & Workbook(
            "Red|Ključ|Šifra 1|Naziv 1|Šifra 2|Naziv 2" & vbLf & "1|x|'01|Uprava|'02|Prodaja" & vbLf & "2||'09|Preskočena" & vbLf & "3|x|'03|Tehnika",
            "Red|Ključ|Šifra 1|Naziv 1" & vbLf & "1|x|'05|Servis"))
        Assert.Equal({"/01 Uprava", "/01 Uprava/02 Prodaja", "/03 Tehnika", "/05 Servis"}, Units().ToArray())
        ' Sifra joins the codes along the path and pads them with zeros to ten characters: "01",
        ' then "02", then six zeros.
        Assert.Equal("0102000000", modRALLETIA.actProject.Report.getOrgUnit("/01 Uprava/02 Prodaja").Sifra)
    End Sub

    <Fact>
    Public Sub WorkersAlvadex()
        FreshProject()
        ' The one-cell name is split surname first. Each sheet's first row is skipped as a header.
        ' An empty unit cell gives worker 102 no unit, while the number cell 12 still becomes
        ' "/12". Four workers come from the two sheets.
        Dim f = Run("miPodUciPodORadnicima_Click", "file:" & Workbook(
            "Br|Ime|Rođen|Radno mjesto|Sprema|Zanimanje|Jedinica" & vbLf & "101|Horvat Ana|15.03.1980|Referent|VSS|Ekonomist|Uprava" & vbLf & "102|Kovač Ivo|01.02.1975|Bravar|KV|Bravar|",
            "Br" & vbLf & "103|Babić Eva|02.02.1990|Skladištar|SSS|Trgovac|Skladište" & vbLf & "104|Marić Iva|03.03.1991|Vozač|KV|Vozač|12"))
        Assert.Equal(4, modRALLETIA.actProject.Radnici.Count)
        Assert.Equal("Ana", Worker("101").Ime)
        Assert.Equal("Horvat", Worker("101").Prezime)
        Assert.Equal("15.03.1980", Worker("101").DatRodjenja)
        Assert.Equal("/Uprava", Worker("101").OrgJedinica)
        Assert.Equal("/Skladište", Worker("103").OrgJedinica)
        Assert.Equal("/12", Worker("104").OrgJedinica)
        ' Units appear in order of first use across both sheets.
        Assert.Equal({"/Uprava", "/Skladište", "/12"}, Units().ToArray())
        Assert.Contains("Dodano je: 4 radnika.", f.txtInfo.Text)
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub WorkersAlvadexErrorIsShownAndTheCultureRestored()
        FreshProject()
        ' The culture name is recorded before the import so the test can show the handler restores
        ' it even when reading fails.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture.Name
        Dim notAWorkbook = Path.Combine(TempDir(), "radnici.xlsx")
        ' A plain text file with the .xlsx extension gets past the file dialog but cannot be
        ' opened as a workbook.
        File.WriteAllText(notAWorkbook, "Br;Ime")
        Run("miPodUciPodORadnicima_Click", "file:" & notAWorkbook)
        Assert.Equal(culture, Threading.Thread.CurrentThread.CurrentCulture.Name)
        ' The file dialog, then the error.
        Assert.Equal(2, Dialogs.Seen.Count)
    End Sub

    <Fact>
    Public Sub WorkersLayout3()
        FreshProject()
        Run("miPodUciPodORadnicima3_Click", "file:" & Workbook(
            "Prezime|Ime|Rođen|Mjesto|Sprema|Zaposlen|Radno mjesto" & vbLf & "Horvat|Ana|15.03.1980|Zagreb|VSS|01.06.2005|Referent" & vbLf & "Kovač|Ivo|01.02.1975|Split|KV|01.01.2000|Bravar",
            "Babić|Eva|02.02.1990|Osijek|SSS|01.03.2015|Skladištar"))
        ' Layout 3 skips only the first sheet's header. Sheet 2 starts straight with data, so its
        ' first row is imported and the three workers keep sheet order.
        Assert.Equal({"Horvat", "Kovač", "Babić"}, modRALLETIA.actProject.Radnici.Cast(Of clsRadnik)().Select(Function(w) w.Prezime).ToArray())
        ' Index 2 is the third worker, the one read from sheet 2.
        Dim eva = modRALLETIA.actProject.Radnici(2)
        Assert.Equal("Eva", eva.Ime)
        Assert.Equal("01.03.2015", eva.DatZasRadOdnosa)
        Assert.Equal("Skladištar", eva.NazRadMjesta)
        ' This layout reports its count through a dialog, not txtInfo.
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Dodano je: 3 radnika."))
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub WorkersLayout4ThenTestRebuildsUnits()
        FreshProject()
        ' Dates here are yyyy-MM-dd text and are stored as dd.MM.yyyy: "2010-12-31" in the
        ' leaving-date column becomes "31.12.2010". The unit is stored as written, with no leading
        ' slash.
        Dim f = Run("miPodUciPodORadnicima4_Click", "file:" & Workbook(
            "Br|Ime|Prezime|Rođen|Mjesto|Sprema|Zaposlen|Otišao|Radno mjesto|Sektor|Jedinica" & vbLf & "101|Ana|Horvat|1980-03-15|Zagreb|VSS|2005-06-01||Referent||Uprava" & vbLf & "102|Ivo|Kovač|1975-02-01|Split|KV|2000-01-01|2010-12-31|Bravar||Radiona",
            "Br" & vbLf & "103|Eva|Babić|1990-02-02|Osijek|SSS|2015-03-01||Skladištar||Uprava"))
        Assert.Equal(3, modRALLETIA.actProject.Radnici.Count)
        Assert.Equal("15.03.1980", Worker("101").DatRodjenja)
        Assert.Equal("31.12.2010", Worker("102").DatPreRadOdnosa)
        Assert.Equal("Uprava", Worker("103").OrgJedinica)
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Dodano je: 3 radnika."))
        Assert.True(modRALLETIA.IsChanged)

        ' The Test item rebuilds units from the workers' units. Two workers on Uprava still give
        ' one unit, and worker 103's unit gains the leading slash.
        Click(f, "TestToolStripMenuItem_Click_1")
        Assert.Equal({"/Uprava", "/Radiona"}, Units().ToArray())
        Assert.Equal("/Uprava", Worker("103").OrgJedinica)
    End Sub

    <Fact>
    Public Sub WorkersRalvenixUpdateTheNamedWorkerAndAddTheOthers()
        FreshProject()
        ' The project already has a unit with code 01 and a worker numbered 7. IsChanged is
        ' cleared so the later assertion reflects only the import.
        modRALLETIA.DodOrgUnit("/01 Uprava", "01")
        modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat", .StvEviBroj = "7"})
        modRALLETIA.IsChanged = False
        Dim f = Run("miPodUciPodORadnicimaRalvenix_Click", "file:" & Workbook(
            "MB|Prezime|Ime|Otac|Mjesto|Radno mjesto|OIB|Sprema|Zanimanje|Rođen|Zaposlen|Šifra" & vbLf & "101|Horvat|Ana|Ivan|Zagreb|Referent|'12345678901|VSS|Ekonomist|@15.03.1980|@01.06.2005|'0100000000",
            "MB" & vbLf & "102|Kovač|Ivo|Pero|Split|Bravar|'10987654321|KV|Bravar|@01.02.1975|@01.01.2000|'0100000000"))
        ' Two rows give two workers: the existing worker with the same name is updated to number
        ' 101 rather than added again, yet the message still counts both rows.
        Assert.Equal(2, modRALLETIA.actProject.Radnici.Count)
        Assert.Equal("Horvat", Worker("101").Prezime)
        ' Šifra "0100000000" is matched to the unit created with code "01".
        Assert.Equal("/01 Uprava", Worker("101").OrgJedinica)
        Dim ivo = Worker("102")
        ' Values from date cells are stored with a trailing dot, unlike the text dates of the
        ' other layouts.
        Assert.Equal("01.02.1975.", ivo.DatRodjenja)
        Assert.Equal("01.01.2000.", ivo.DatZasRadOdnosa)
        Assert.Equal("10987654321", ivo.OIB)
        Assert.Contains("Dodano je: 2 radnika.", f.txtInfo.Text)
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub WorkersSelnoNex()
        FreshProject()
        ' Columns are fixed by position: father in 5, sex in 7, OIB in 14, birth date in 15, job
        ' in 22 and unit in 25. The short "MB|Prezime" header is still skipped as each sheet's
        ' first row.
        Dim row1 = "101|Horvat|Ana||Ivan||Ž|||||||'12345678901|15.03.1980||VSS|01.06.2005||||Referent|||Uprava"
        Dim row2 = "102|Kovač|Ivo||Pero||M|||||||'10987654321|01.02.1975||KV|01.01.2000||||Bravar|||"
        Dim f = Run("miPodUciPodORadnicimaSelnoNex_Click", "file:" & Workbook("MB|Prezime" & vbLf & row1, "MB" & vbLf & row2))
        Assert.Equal(2, modRALLETIA.actProject.Radnici.Count)
        Dim ana = Worker("101")
        Assert.Equal("Ana", ana.Ime)
        Assert.Equal("Ivan", ana.ImeOca)
        Assert.Equal("12345678901", ana.OIB)
        Assert.Equal("Referent", ana.NazRadMjesta)
        Assert.Equal("/Uprava", ana.OrgJedinica)
        ' Sex is taken from column 7 as written.
        Assert.Equal("M", Worker("102").Spol)
        Assert.Equal({"/Uprava"}, Units().ToArray())
        Assert.Contains("Dodano je: 2 radnika.", f.txtInfo.Text)
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub WorkersGradskaGroblja()
        FreshProject()
        ' Surname and first name share one cell and are split, and column 4 becomes the
        ' birthplace.
        Dim f = Run("miPodUciPodORadnicimaGradskaGroblja_Click", "file:" & Workbook(
            "Br|Prezime i ime|Rođen|Mjesto|Radno mjesto|Sprema|Zanimanje|Jedinica" & vbLf & "101|Horvat Ana|15.03.1980|Zagreb|Referent|VSS|Ekonomist|Uprava",
            "Br" & vbLf & "102|Kovač Ivo|01.02.1975|Split|Grobar|NKV|Radnik|Mirogoj"))
        Assert.Equal(2, modRALLETIA.actProject.Radnici.Count)
        Assert.Equal("Ana", Worker("101").Ime)
        Assert.Equal("Zagreb", Worker("101").MjeRodjenja)
        Assert.Equal("/Mirogoj", Worker("102").OrgJedinica)
        Assert.Equal({"/Uprava", "/Mirogoj"}, Units().ToArray())
        Assert.Contains("Dodano je: 2 radnika.", f.txtInfo.Text)
    End Sub

    <Fact>
    Public Sub MachinesSimpleLayout()
        FreshProject()
        ' The recorder "Ivo Kovač" is stored surname first. Apostrophe cells such as '1234 stay
        ' text, and the next test date is kept as written.
        Run("miPodUciPodOStrojevima_Click", "file:" & Workbook(
            "Br|Naziv|Proizvođač|Tip|Tvornički|Inventarni|Opis|Sljedeće|Ispitao|Upisao" & vbLf & "S1|Dizalica|Podem|D-5|'1234|'INV-1|Ispitivanje|01.02.2021|Zavod|Ivo Kovač" & vbLf & "S2|Viličar|Still|R20|'5678|'INV-2|Ispitivanje|01.03.2021|Zavod|",
            "Br" & vbLf & "S3|Preša|Trumpf|P1|'9|'INV-3|Pregled|01.04.2021|Zavod|"))
        With modRALLETIA.actProject.StrIUreSPovOpasnostima
            Assert.Equal(3, .Count)
            Assert.Equal("S1", .Item(0).StvEviBroj)
            Assert.Equal("Dizalica", .Item(0).NazStrUredaja1)
            Assert.Equal("INV-1", .Item(0).InvBroj1)
            Assert.Equal("01.02.2021", .Item(0).PodOIspitivanju(0).DatPonIspitivanja1)
            Assert.Equal("Kovač Ivo", .Item(0).PodOIspitivanju(0).PreIImeRadKojiJeUpiPodUEvidenciju1)
            Assert.Equal("Preša", .Item(2).NazStrUredaja1)
        End With
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Dodano je: 3 strojeva."))
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub MachinesSektorLayouts()
        ' Both handlers read the same layout, so one loop checks both.
        For Each handler In {"miPodUciPodOStrojevima2_Click", "miPodUciPodOStrojevimaRalvenix_Click"}
            FreshProject()
            ' Each sheet opens with a title row and an empty row. The third row is a header in
            ' sheet 1 and a sector in sheet 2. Column 4 gives the factory number and column 5 the
            ' type. The row "2|", with nothing after its number, adds no machine, so four data
            ' rows give three machines.
            Dim f = Run(handler, "file:" & Workbook(
                "Popis" & vbLf & vbLf & "Br|Naziv" & vbLf & "1|Bušilica|Bosch|GSB|'B1|'300|'7",
                "Popis" & vbLf & vbLf & "SEKTOR A" & vbLf & "1|Dizalica|Podem|'T-1|D-5|'INV-1||'S1|'01.06.2010|'Z-12|'01.02.2020|'01.02.2021" & vbLf & "2|" & vbLf & "3|Viličar|Still|'T-2|R20|'INV-2||'S2|'01.06.2012"))
            With modRALLETIA.actProject.StrIUreSPovOpasnostima
                Assert.Equal(3, .Count)
                Assert.Equal("7", .Item(0).StvEviBroj)
                Assert.Equal("Bušilica", .Item(0).NazStrUredaja1)
                Assert.Equal("S1", .Item(1).StvEviBroj)
                Assert.Equal("T-1", .Item(1).TvoBroj1)
                Assert.Equal("D-5", .Item(1).Tip)
                ' Columns 10 and 11 are joined with ", ".
                Assert.Equal("Z-12, 01.02.2020", .Item(1).PodOIspitivanju(0).BrojIDatIzdIspOIspitivanju1)
                Assert.Equal("Viličar", .Item(2).NazStrUredaja1)
            End With
            Assert.Contains("Dodano je: 3 strojeva.", f.txtInfo.Text)
            Assert.True(modRALLETIA.IsChanged)

            ' Five machines under a place named in column 1, their own column 1 empty, keep that
            ' place and are all counted; a number in column 10 joins the test date as text, and
            ' the last test date is a date cell.
            FreshProject()
            ' For n = 1 the row is "|M1||||||||12|'01.02.2020": column 1 is empty, the name M1 is
            ' in column 2, the number cell 12 is in column 10 and the text date in column 11. For
            ' n = 5 the "@" makes column 11 a date cell.
            Dim machines = Enumerable.Range(1, 5).Select(Function(n) "|M" & n & "||||||||12|" & If(n < 5, "'", "@") & "01.02.2020")
            f = Run(handler, "file:" & Workbook("Popis" & vbLf & vbLf & "SEKTOR B" & vbLf & "Hala 2" & vbLf & String.Join(vbLf, machines)))
            With modRALLETIA.actProject.StrIUreSPovOpasnostima
                Assert.Equal(5, .Count)
                ' The place path joins the sector row and the place row beneath it.
                Assert.Equal("/SEKTOR B/Hala 2", .Item(4).SmjStrUredaja1)
                Assert.Equal("12, 01.02.2020", .Item(3).PodOIspitivanju(0).BrojIDatIzdIspOIspitivanju1)
            End With
            Assert.Contains("Dodano je: 5 strojeva.", f.txtInfo.Text)
        Next
    End Sub

    <Fact>
    Public Sub ProtectiveEquipmentGoesToTheWorkerWithThatNumber()
        FreshProject()
        ' The workers must exist before the import, because equipment is attached by the MB
        ' column.
        For Each br In {"101", "102"}
            modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.StvEviBroj = br})
        Next
        ' Column 4 is blank in the header and in every row. The row for 999 matches no worker: it
        ' still counts toward the three database entries, but no worker is created for it.
        Dim f = Run("RALVENIXUčitajZaštitnaSredstvaToolStripMenuItem_Click", "file:" & Workbook(
            "MB|Broj|Naziv||Izdano" & vbLf & "101|7|Kaciga||@01.02.2020" & vbLf & "999|8|Rukavice||@01.02.2020",
            "MB" & vbLf & "102|9|Cipele||@03.02.2020"))
        Assert.Equal(3, modRALLETIA.actDataBase.ZasSredstva.Count)
        Assert.Equal({"101", "102"}, modRALLETIA.actProject.Radnici.Cast(Of clsRadnik)().Select(Function(w) w.StvEviBroj).ToArray())
        Dim kaciga = Worker("101").PodOsoZasSredstva(0)
        Assert.Equal("Kaciga", kaciga.Naziv)
        ' A date from a date cell is stored with a trailing dot.
        Assert.Equal("01.02.2020.", kaciga.DatIzdavanja)
        Assert.Equal("Cipele", Worker("102").PodOsoZasSredstva(0).Naziv)
        Assert.Contains("Dodano je: 3 zaštitnih sredstava.", f.txtInfo.Text)
        Assert.True(modRALLETIA.IsChanged)
    End Sub

    <Fact>
    Public Sub MedicalChecksGoToTheirWorkers()
        FreshProject()
        For Each br In {"101", "102"}
            modRALLETIA.actProject.Radnici.AddItem(New clsRadnik With {.StvEviBroj = br, .Ime = "Ana", .Prezime = "Horvat"})
        Next
        ' The text answer names worker 101 as the one recording the checks. He is also one of the
        ' examined workers, so he ends up recording his own check.
        Dim f = Run("miPodUciLjePregledeRalvenix_Click", "text:101", "file:" & Workbook(
            "MB|||||Pregled|||Sljedeći" & vbLf & "101|||||@10.01.2021|||@10.01.2023",
            "MB" & vbLf & "102|||||@11.01.2021|||@11.01.2022"))
        Assert.Equal({"101", "102"}, modRALLETIA.actProject.Radnici.Cast(Of clsRadnik)().Select(Function(w) w.StvEviBroj).ToArray())
        Dim pregled As clsZdrSposobnost = Worker("102").ZdrSposobnosti(0)
        ' The exam date in column 6 goes into Opis and the next-due date in column 9 into its own
        ' field, both with a trailing dot.
        Assert.Equal("11.01.2021.", pregled.Opis)
        Assert.Equal("11.01.2022.", pregled.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika)
        Assert.Equal("Ana Horvat", pregled.UpiPodRadnik.Ime & " " & pregled.UpiPodRadnik.Prezime)
        ' Each worker gets exactly the one check from his row.
        Assert.Equal(1, Worker("101").ZdrSposobnosti.Count)
        Assert.Contains("Dodano je: 2 liječničkih pregleda.", f.txtInfo.Text)
        Assert.True(modRALLETIA.IsChanged)
        ' The examination recorded by worker 101 about himself must not make the project unsavable.
        modRALLETIA.FileName = Path.Combine(TempDir(), "p.zer")
        Assert.True(modRALLETIA.SaveProjectData())
    End Sub

    <Fact>
    Public Sub InjuryCodeListFromTextFile()
        FreshProject()
        Dim file = Path.Combine(TempDir(), "izvori.txt")
        ' Each line is an ID and a description separated by "*". The trailing vbLf adds no third
        ' entry.
        IO.File.WriteAllText(file, "01*Pad s visine" & vbLf & "02*Udarac predmetom" & vbLf)
        Run("miDataOzljUciIzvor_Click", "file:" & file)
        With modRALLETIA.actDataBase.IzvorOzljede
            Assert.Equal(2, .Count)
            Assert.Equal("02", .Item(1).OzljedaID)
            Assert.Equal("Udarac predmetom", .Item(1).Opis)
        End With

        ' A file that cannot be read ends the injury and the hazard list imports.
        Dim f As New MainForm
        Dim missing = Path.Combine(TempDir(), "nema.txt")
        ' Each read runs on a pool task with a ten-second limit, so a read that never returns
        ' fails the test instead of hanging it; an exception also surfaces through Wait.
        Assert.True(Task.Run(Sub() f.ReadOzljede(missing, "Izvor")).Wait(10000))
        Assert.True(Task.Run(Sub() f.ReadOpaIStetnosti(missing)).Wait(10000))
    End Sub

    <Fact>
    Public Sub CancelledExcelDialogImportsNothing()
        FreshProject()
        ' "Cancel" closes the file dialog, so nothing is imported and the project stays unchanged.
        Run("miPodUciPodORadnicima_Click", "Cancel")
        Assert.Equal(0, modRALLETIA.actProject.Radnici.Count)
        Assert.False(modRALLETIA.IsChanged)
    End Sub

End Class
