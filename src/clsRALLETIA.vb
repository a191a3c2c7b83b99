''' <summary>
''' Turns each record into a fixed-length String array for one printed form or report. The array
''' index is the field position on the form, so callers and templates depend on both the length and
''' the order, and inserting a slot shifts every later field. Slots that no branch fills stay
''' Nothing, not an empty string. Company name and address are read from actProject, not from
''' NazTvrtke and the other company fields declared in this class.
''' </summary>
Public Class clsRALLETIA

    ''' <summary>
    ''' InterMode starts True at construction. IsReadOnly on the next line has no initialiser, so it
    ''' takes the Boolean default, False.
    ''' </summary>
    Public InterMode As Boolean = True
    Public IsReadOnly As Boolean

    '--EK1-----------------------------------------------------------------
    Public Radnici As New clsRadnici
    '--EK3-----------------------------------------------------------------
    Public OzljBolPoremecaji As New clsOzljBolPoremecaji
    '--EK4-----------------------------------------------------------------
    Public StrIUreSPovOpasnostima As New clsStrIUreSPovOpasnostima
    '--EK5-----------------------------------------------------------------
    Public OstStrIUredaji As New clsOstStrIUredaji
    '--EI------------------------------------------------------------------
    Public EleInstalacije As New clsEleInstalacije
    '--GI------------------------------------------------------------------
    Public GroInstalacije As New clsGroInstalacije
    '--PI------------------------------------------------------------------
    Public PliInstalacije As New clsPliInstalacije
    '--SSDDGP--------------------------------------------------------------
    Public StaSustaviZaDojDetIGasPozara As New clsStaSustaviZaDojDetIGasPozara
    '--PR------------------------------------------------------------------
    Public ProRasvjete As New clsProRasvjete
    '--SE------------------------------------------------------------------
    Public StaElektriciteti As New clsStaElektriciteti
    '--VAE-----------------------------------------------------------------
    Public VatAparati As New clsVatAparati
    '--RO------------------------------------------------------------------
    Public RadOkolisi As New clsRadOkolisi
    '--OT------------------------------------------------------------------
    Public OpaTvari As New clsOpaTvari
    '--Ostalo--------------------------------------------------------------
    Public Report As New clsReport
    '--GI,PI,SSDDGP,PR,SE,VAE,OT,RO----------------------------------------
    Public PriRadilista As New clsPriRadilista
    '--Teh. proces---------------------------------------------------------
    Public Dogadaji As New clsDogSmrtOzljede
    '----------------------------------------------------------------------
    Public UpuRA1i As New clsUpuRA1i
    '----------------------------------------------------------------------
    Public ZapOOspZapisnici As New clsZapOOspZapisnici
    '----------------------------------------------------------------------
    Public AutoStoreData As Boolean = False
    '----------------------------------------------------------------------
    Public NazTvrtke As String
    Public OIBTvrtke As String
    Public UliIBroj As String
    Public PosBroj As String
    Public Mjesto As String
    ''' <summary>
    ''' ExeComName and ExeComAddress get their text at construction. As public fields, callers can
    ''' replace either one at any time.
    ''' </summary>
    Public ExeComName As String = "Primjer d.o.o. - Savjetovanje o zaštiti na radu"
    Public ExeComAddress As String = "Primjerna cesta 1, 99999 Primjerovo"
    '----------------------------------------------------------------------
    Public SaveDateTime As String
    '----------------------------------------------------------------------
    '--EK1------------------------------------------------------------------------------------------------------
    Public Function EK1aData(ByVal actRadnik As clsRadnik) As String()
        ' On Error Resume Next, used in every method here, skips any statement that throws and
        ' carries on with the next one. A Nothing sub-object or a missing actProject therefore
        ' leaves only the affected slots unset, and the rest of the array is still filled and
        ' returned. A Nothing actRadnik returns eleven unset slots.
        On Error Resume Next
        ' VB array bounds are upper indexes, so (10) gives eleven slots, 0 to 10. The same holds
        ' for every array in this class.
        Dim TempData(10) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .StvEviBroj
                ' If actProject is Nothing, the reads on this line and the next throw and are
                ' skipped. Slots 1 and 2 then stay Nothing while the worker's own slots 0 and 3 to
                ' 10 still fill.
                TempData(1) = actProject.NazTvrtke
                ' The company address is joined as street, comma and space, postal code, space,
                ' place. Every form here that prints the address in one slot uses this pattern.
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                ' This form prints surname first. EK2bData, EK5cData, ZOb1Data and the summary
                ' rows print the given name first.
                TempData(3) = .Prezime & " " & .Ime
                ' Birth date and place share one slot, joined by a comma and a space. If both are
                ' empty, the slot holds ", " rather than an empty string, so a template cannot
                ' test it for blank.
                TempData(4) = .DatRodjenja & ", " & .MjeRodjenja
                TempData(5) = .StrSprema
                TempData(6) = .DatZasRadOdnosa
                TempData(7) = .NazRadMjesta
                TempData(8) = .Posao
                TempData(9) = .PodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja
                TempData(10) = .NazSadPoKomeJeObaOspRadIIzvObuka
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Builds the five-slot row for one training entry: the description, who carried it out, and
    ''' the responsible person's name, qualification and function. EK1cData prints the same entry in
    ''' seven slots, adding yes/no columns and choosing the issuer by the second flag.
    ''' </summary>
    Public Function EK1bData(ByVal actOsposobljavanje As clsOsposobljavanje) As String()
        On Error Resume Next
        Dim TemArray(4) As String
        If actOsposobljavanje IsNot Nothing Then
            With actOsposobljavanje
                TemArray(0) = .Opis
                ' When OvlUstTrgDrustvo1 is False, only the word Poslodavac is printed. Otherwise
                ' the name from OvlUstIliTrgDrustvo is used, and if that object is Nothing the
                ' slot stays unset.
                If .OvlUstTrgDrustvo1 = False Then
                    TemArray(1) = "Poslodavac"
                Else
                    TemArray(1) = .OvlUstIliTrgDrustvo.Naziv
                End If
                ' ProOvlRadnik feeds slots 2 to 4. Each assignment fails on its own when
                ' ProOvlRadnik is Nothing, leaving all three unset while slot 0 and slot 1 keep
                ' their values.
                TemArray(2) = .ProOvlRadnik.Prezime & " " & .ProOvlRadnik.Ime
                TemArray(3) = .ProOvlRadnik.StrSprema
                TemArray(4) = .ProOvlRadnik.Funkcija
            End With
        End If
        Return TemArray
    End Function
    ''' <summary>
    ''' The yes/no answer is split across two columns. Da True writes DA to slot 1 and leaves slot 2
    ''' Nothing. Any other value writes NE to slot 2 and leaves slot 1 Nothing. So one of the two
    ''' columns is filled per row, never both.
    ''' </summary>
    Public Function EK1cData(ByVal actOsposobljavanje As clsOsposobljavanje) As String()
        On Error Resume Next
        Dim TemArray(6) As String
        If actOsposobljavanje IsNot Nothing Then
            With actOsposobljavanje
                TemArray(0) = .Opis
                If .Da = True Then
                    TemArray(1) = "DA"
                Else
                    TemArray(2) = "NE"
                End If
                ' This form picks the issuer by OvlUstTrgDrustvo2, but reads the name from the
                ' same OvlUstIliTrgDrustvo as EK1bData.
                If .OvlUstTrgDrustvo2 = False Then
                    TemArray(3) = "Poslodavac"
                Else
                    TemArray(3) = .OvlUstIliTrgDrustvo.Naziv
                End If
                ' Slots 4 to 6 carry the same three responsible-person fields as slots 2 to 4 of
                ' EK1bData, two places later because of the answer columns.
                TemArray(4) = .ProOvlRadnik.Prezime & " " & .ProOvlRadnik.Ime
                TemArray(5) = .ProOvlRadnik.StrSprema
                TemArray(6) = .ProOvlRadnik.Funkcija
            End With
        End If
        Return TemArray
    End Function

    '--EK2------------------------------------------------------------------------------------------------------
    Public Function EK2aData(ByVal actRadnik As clsRadnik) As String()
        ' Fifteen slots. Slots 0 to 4 have the same content and order as in EK1aData.
        On Error Resume Next
        Dim TempData(14) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .StvEviBroj

                TempData(1) = actProject.NazTvrtke
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto

                TempData(3) = .Prezime & " " & .Ime
                TempData(4) = .DatRodjenja & ", " & .MjeRodjenja

                ' From slot 5 on, the fields differ from EK1aData, so only slots 0 to 4 are common
                ' to the two forms.
                TempData(5) = .PosJeSPosUvjRadaPrema
                TempData(6) = .NazRadMjesta
                TempData(7) = .Posao
                TempData(8) = .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
                TempData(9) = .DatKadaJeRadPocObaPosSPosUvjRada
                TempData(10) = .DobZivota

                ' Slots 11 to 14 are copied as stored with no formatting or yes/no translation,
                ' unlike the flag columns elsewhere in this class.
                TempData(11) = .Spol
                TempData(12) = .StrSposobnost
                TempData(13) = .ZdrStanje
                TempData(14) = .PsiSposobnost
            End With
        End If
        Return TempData
    End Function
    Public Function EK2bData(ByVal actZdrSposobnost As clsZdrSposobnost) As String()
        ' The person who entered the record is printed given name first. A Nothing UpiPodRadnik
        ' leaves slot 3 unset.
        On Error Resume Next
        Dim TempData(3) As String
        If actZdrSposobnost IsNot Nothing Then
            With actZdrSposobnost
                TempData(0) = .ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
                TempData(1) = .BrojIDatSvjOZdrSpoRadnika
                TempData(2) = .DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika
                TempData(3) = .UpiPodRadnik.Ime & " " & .UpiPodRadnik.Prezime
            End With
        End If
        Return TempData
    End Function
    '--EK3------------------------------------------------------------------------------------------------------
    Public Function EK3aData(ByVal actOzljBolPoremecaj As clsOzljBolPoremecaj) As String()
        ' Fifty-two slots, 0 to 51. The record has two optional parts. Slots 19 to 34 are filled
        ' only when PosKojiJeRadObaKadaJeOzlijeden is non-empty, and slots 35 to 47 only when
        ' NazNadZdrUstIDatKadaJeUstDaJeRadObolio is non-empty. Slots 49, 50 and 51 are shared by
        ' both parts.
        On Error Resume Next
        ' Slot 48 is assigned by neither part nor by the shared slots, so it is always Nothing in
        ' the returned array.
        Dim TempData(51) As String
        If actOzljBolPoremecaj IsNot Nothing Then
            With actOzljBolPoremecaj
                ' StvEviBroj goes into both slot 0 and slot 6, so the form shows the same value in
                ' two places.
                TempData(0) = .StvEviBroj
                TempData(1) = actProject.NazTvrtke
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(3) = .PreIIme
                ' Only Muski True prints muški. Every other state prints ženski, so there is no
                ' third value on the form.
                If .Muski = True Then
                    TempData(4) = "muški"
                Else
                    TempData(4) = "ženski"
                End If
                TempData(5) = .DatRodenja
                TempData(6) = .StvEviBroj
                TempData(7) = .MjeRodenja
                TempData(8) = .PreIAdresa
                TempData(9) = .Zanimanje
                TempData(10) = .SkoSprema
                TempData(11) = .StrObrazovanje
                TempData(12) = .RadStaz
                TempData(13) = .DjeOrganizacije
                TempData(14) = .MjeRada
                TempData(15) = .RadVriRadUSatima
                ' Each yes/no item prints DA or NE, then a space, then its DaNe text. An empty
                ' DaNe1 therefore still yields "DA " with a trailing space.
                If .Da1 = True Then
                    TempData(16) = "DA " & .DaNe1
                Else
                    TempData(16) = "NE " & .DaNe1
                End If
                If .Da2 = True Then
                    TempData(17) = "DA " & .DaNe2
                Else
                    TempData(17) = "NE " & .DaNe2
                End If
                If .Da3 = True Then
                    TempData(18) = "DA " & .DaNe3
                Else
                    TempData(18) = "NE " & .DaNe3
                End If
                ' The whole injury part depends on this one field. When it is empty, every other
                ' injury field is ignored even if filled, including the signer, place and date in
                ' slots 49 to 51.
                If .PosKojiJeRadObaKadaJeOzlijeden <> "" Then
                    ' Slot 19 repeats the gating field itself, so whenever the injury part is
                    ' printed, slot 19 is non-empty.
                    TempData(19) = .PosKojiJeRadObaKadaJeOzlijeden
                    TempData(20) = .KolJeSatiRadRadKadaSeOzlijedio
                    If .Da4 = True Then
                        TempData(21) = "DA " & .DaNe4
                    Else
                        TempData(21) = "NE " & .DaNe4
                    End If
                    If .Da5 = True Then
                        TempData(22) = "DA " & .DaNe5
                    Else
                        TempData(22) = "NE " & .DaNe5
                    End If
                    TempData(23) = .DatDanUTjeIDobaDanaKadaJeRadOzljeden
                    ' Only the first True flag counts, in the order MjeObaPosOdnRadZadataka,
                    ' PutuDoMjeRadaIObratno, SluPutu. With none set, the free text txtDruMjestu is
                    ' printed.
                    If .MjeObaPosOdnRadZadataka = True Then
                        TempData(24) = "na mjestu obavljanja poslova odnosno radnih zadataka"
                    ElseIf .PutuDoMjeRadaIObratno = True Then
                        TempData(24) = "na putu do mjseta rada i obratno"
                    ElseIf .SluPutu = True Then
                        TempData(24) = "na službenoom putu"
                    Else
                        ' txtDruMjestu is also the fallback for slot 41 in the illness part. When
                        ' both parts are present and no flag is set in either list, slots 24 and
                        ' 41 print the same text.
                        TempData(24) = .txtDruMjestu
                    End If
                    TempData(25) = .KolJeUkuOsoOzl
                    TempData(26) = .KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove
                    TempData(27) = .KolJeOsoTezeOzlijedeno
                    TempData(28) = .KolJeOsoLakOzlijedeno
                    TempData(29) = .PriOzljede
                    TempData(30) = .OzlDioTijela
                    TempData(31) = .IzvOzljede
                    TempData(32) = .NacNasOzljede
                    TempData(33) = .UzrOzljede
                    TempData(34) = .TraNesRadZaRad
                    ' Signer, place and date go to slots 51, 49 and 50 only when non-empty, so an
                    ' empty value keeps whatever the slot already holds.
                    If .PreIImeRadKojiJeUpiPodUEvidenciju1 <> "" Then TempData(51) = .PreIImeRadKojiJeUpiPodUEvidenciju1
                    ' Example: Mjesto1 set and Mjesto2 empty keeps Mjesto1 in slot 49. With both
                    ' set, the illness part below runs later and Mjesto2 replaces it.
                    If .Mjesto1 <> "" Then TempData(49) = .Mjesto1
                    If .Datum1 <> "" Then TempData(50) = .Datum1
                End If
                ' This part runs after the injury part. When both parts carry a non-empty signer,
                ' place or date, the values from this part overwrite slots 49 to 51.
                If .NazNadZdrUstIDatKadaJeUstDaJeRadObolio <> "" Then
                    ' Slot 35 repeats this gating field, in the same way slot 19 repeats the
                    ' injury one.
                    TempData(35) = .NazNadZdrUstIDatKadaJeUstDaJeRadObolio
                    TempData(36) = .NazProBolPreZakOListiProBolesti
                    If .Da6 = True Then
                        TempData(37) = "DA " & .DaNe6
                    Else
                        TempData(37) = "NE " & .DaNe6
                    End If
                    TempData(38) = .NazSteAgeUzrBolesti
                    If .Da7 = True Then
                        TempData(39) = "DA " & .DaNe7
                    Else
                        TempData(39) = "NE " & .DaNe7
                    End If
                    If .Da8 = True Then
                        TempData(40) = "DA " & .DaNe8
                    Else
                        TempData(40) = "NE " & .DaNe8
                    End If
                    ' The first True flag wins, in the order ProMjeRada, UpuNaOporavak,
                    ' SkrRadVrijeme, Lijecenje. With none set, txtDruMjestu is printed.
                    If .ProMjeRada = True Then
                        ' The fixed labels here are literal strings. A template or code that
                        ' compares against them must use the exact same text.
                        TempData(41) = "promjena mjesta rada"
                    ElseIf .UpuNaOporavak = True Then
                        TempData(41) = "upućivanje na oporavak"
                    ElseIf .SkrRadVrijeme = True Then
                        TempData(41) = "skraćeno radno vrijeme"
                    ElseIf .Lijecenje = True Then
                        TempData(41) = "liječenje"
                    Else
                        TempData(41) = .txtDruMjestu
                    End If
                    TempData(42) = .VriProNaMjeGdjeJeUstProBolest
                    If .Da9 = True Then
                        TempData(43) = "DA " & .DaNe9
                    Else
                        TempData(43) = "NE " & .DaNe9
                    End If
                    If .Da10 = True Then
                        TempData(44) = "DA " & .DaNe10
                    Else
                        TempData(44) = "NE " & .DaNe10
                    End If
                    If .Da11 = True Then
                        TempData(45) = "DA " & .DaNe11
                    Else
                        TempData(45) = "NE " & .DaNe11
                    End If
                    TempData(46) = .SteAgeKojiSuBiliIznGraProVriPro
                    If .Da12 = True Then
                        TempData(47) = "DA " & .DaNe12
                    Else
                        TempData(47) = "NE " & .DaNe12
                    End If
                    If .PreIImeRadKojiJeUpiPodUEvidenciju2 <> "" Then TempData(51) = .PreIImeRadKojiJeUpiPodUEvidenciju2
                    ' Each of these lines writes only a non-empty value. So with both parts
                    ' present, an empty Mjesto2 or Datum2 leaves the injury part's value in place.
                    If .Mjesto2 <> "" Then TempData(49) = .Mjesto2
                    If .Datum2 <> "" Then TempData(50) = .Datum2
                End If
            End With
        End If
        Return TempData
    End Function

    '--Osposobljenost radnika-----------------------------------------------------------------------------------
    Public Function ORa(ByVal actRadnik As clsRadnik) As String()
        ' ORa to ORg each print one numbered set of document fields for the worker. The sets do
        ' not follow the letters: ORa reads set 2, ORb set 1, ORc set 3, ORd set 4, ORe set 6 and
        ' ORf set 7. ORg reads set 5 from the PodOStrOsposobljavanju items instead of from the
        ' worker.
        On Error Resume Next
        Dim TempData(4) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                ' Surname comes first here, as in EK1aData. The four document slots that follow
                ' come from the fields ending in 2.
                TempData(0) = .Prezime & " " & .Ime
                TempData(1) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2
                TempData(2) = .IspJeIzdao2
                TempData(3) = .BrojIsprave2
                TempData(4) = .DatIzdIsprave2
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Five slots: name, then the four document fields ending in 1. The order is the same as in
    ''' ORa.
    ''' </summary>
    Public Function ORb(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                TempData(1) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1
                TempData(2) = .IspJeIzdao1
                TempData(3) = .BrojIsprave1
                TempData(4) = .DatIzdIsprave1
            End With
        End If
        Return TempData
    End Function
    Public Function ORc(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(5) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                ' A False Neposredni prints poslodavac ili ovlaštenik. Because of this extra slot,
                ' the document fields sit one slot further on than in the other OR methods.
                If .Neposredni = True Then
                    TempData(1) = "neposredni"
                Else
                    TempData(1) = "poslodavac ili ovlaštenik"
                End If
                TempData(2) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3
                TempData(3) = .IspJeIzdao3
                TempData(4) = .BrojIsprave3
                TempData(5) = .DatIzdIsprave3
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Five slots: name, then the document fields ending in 4. The layout is the same as in ORa.
    ''' </summary>
    Public Function ORd(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                TempData(1) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen4
                TempData(2) = .IspJeIzdao4
                TempData(3) = .BrojIsprave4
                TempData(4) = .DatIzdIsprave4
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Five slots from the fields ending in 6. No OR method reads fields ending in 5 from the
    ''' worker; only ORg reads set 5, from PodOStrOsposobljavanju.
    ''' </summary>
    Public Function ORe(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                TempData(1) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen6
                TempData(2) = .IspJeIzdao6
                TempData(3) = .BrojIsprave6
                TempData(4) = .DatIzdIsprave6
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Five slots from the fields ending in 7, in the same order as ORa.
    ''' </summary>
    Public Function ORf(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                TempData(1) = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen7
                TempData(2) = .IspJeIzdao7
                TempData(3) = .BrojIsprave7
                TempData(4) = .DatIzdIsprave7
            End With
        End If
        Return TempData
    End Function
    Public Function ORg(ByVal actRadnik As clsRadnik) As String()
        On Error Resume Next
        Dim TempData(5) As String
        If actRadnik IsNot Nothing Then
            Dim actStrOsp As clsStrOsposobljavanje
            With actRadnik
                TempData(0) = .Prezime & " " & .Ime
                ' All items are put into one row. Each of slots 1 to 5 gathers one value per item,
                ' joined by CR LF, so line n of every column belongs to item n. That alignment
                ' holds only while the first items have non-empty values, because an empty value
                ' on a still-empty slot adds no line, and the next value then starts without a
                ' break. With no items, slots 1 to 5 stay Nothing.
                For Each actStrOsp In .PodOStrOsposobljavanju
                    ' In VB, comparing a String with "" is True for Nothing as well as for an
                    ' empty string. So the first item's value is stored without a leading line
                    ' break.
                    If TempData(1) = "" Then
                        TempData(1) = actStrOsp.Opis
                    Else
                        ' Example: two items with descriptions A and B give A, then CR LF, then B
                        ' in slot 1. The other four slots grow the same way, one line per item.
                        TempData(1) = TempData(1) & vbCrLf & actStrOsp.Opis
                    End If
                    If TempData(2) = "" Then
                        TempData(2) = actStrOsp.NazIspNaOsnKojeJeVidDaJeRadOsposobljen5
                    Else
                        TempData(2) = TempData(2) & vbCrLf & actStrOsp.NazIspNaOsnKojeJeVidDaJeRadOsposobljen5
                    End If
                    If TempData(3) = "" Then
                        TempData(3) = actStrOsp.IspJeIzdao5
                    Else
                        TempData(3) = TempData(3) & vbCrLf & actStrOsp.IspJeIzdao5
                    End If
                    If TempData(4) = "" Then
                        TempData(4) = actStrOsp.BrojIsprave5
                    Else
                        TempData(4) = TempData(4) & vbCrLf & actStrOsp.BrojIsprave5
                    End If
                    If TempData(5) = "" Then
                        TempData(5) = actStrOsp.DatIzdIsprave5
                    Else
                        TempData(5) = TempData(5) & vbCrLf & actStrOsp.DatIzdIsprave5
                    End If
                Next
            End With
        End If
        Return TempData
    End Function

    '--EK4------------------------------------------------------------------------------------------------------
    Public Function EK4aData(ByVal actStroj As clsStrojIUreSPovOpasnostima) As String()
        ' These are the same machine fields as SUPOData_a but in a different layout. Here
        ' StvEviBroj comes first and the company address is one joined slot.
        On Error Resume Next
        Dim TempData(8) As String
        If actStroj IsNot Nothing Then
            With actStroj
                TempData(0) = .StvEviBroj
                TempData(1) = actProject.NazTvrtke
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(3) = .NazStrUredaja1
                TempData(4) = .Proizvodac1
                ' TvoBroj1 and InvBroj1 are assigned to the String slots directly here, while
                ' SUPOData_a calls ToString on the same fields. Either way the slot ends up
                ' holding text.
                TempData(5) = .TvoBroj1
                TempData(6) = .InvBroj1
                TempData(7) = .SmjStrUredaja1
                TempData(8) = .DatStaUPogon
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Six slots for one test of a machine. SUPOData_b returns the same values with an extra empty
    ''' column before the signer, so the two layouts are not interchangeable.
    ''' </summary>
    Public Function EK4bData(ByVal actIspitivanje As clsStrIUreSPovOpaIspitivanje) As String()
        On Error Resume Next
        Dim TempData(5) As String
        If actIspitivanje IsNot Nothing Then
            With actIspitivanje
                TempData(0) = .Opis1
                TempData(1) = .NazOrgKojaJeObaIspitivanje1
                TempData(2) = .BrojIDatIzdIspOIspitivanju1
                ' Any value other than True prints NE. So unlike the optional columns, slot 3 is
                ' never Nothing once the test record exists.
                If .Da1 = True Then
                    TempData(3) = "DA"
                Else
                    TempData(3) = "NE"
                End If
                TempData(4) = .DatPonIspitivanja1
                TempData(5) = .PreIImeRadKojiJeUpiPodUEvidenciju1
            End With
        End If
        Return TempData
    End Function

    '--EK5------------------------------------------------------------------------------------------------------
    Public Function EK5Data(ByVal actOkolis As clsRadOkolis) As String()
        ' EviBroj is printed as a plain number with no trailing dot, unlike the row numbers in
        ' OTData and SUAData.
        On Error Resume Next
        Dim TempData(6) As String
        If actOkolis IsNot Nothing Then
            With actOkolis
                ' EviBroj is converted with ToString and printed unchanged, so a stored 0 prints
                ' as 0. OZSbData adds one before printing its EviBroj.
                TempData(0) = .EviBroj.ToString
                TempData(1) = actProject.NazTvrtke
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(3) = .NazRadProIliRadProstora
                TempData(4) = .Adresa
                TempData(5) = .Lokacija
                TempData(6) = .DatPocRada
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Six slots: the description, then one column per parameter in the order MikParametri,
    ''' Osvijetljenost, Buka, AeroZagadenje, Zracenje.
    ''' </summary>
    Public Function EK5aData(ByVal actIspitivanje As clsOkolisIspitivanje) As String()
        On Error Resume Next
        Dim TempData(5) As String
        If actIspitivanje IsNot Nothing Then
            With actIspitivanje
                TempData(0) = .Opis1
                ' A ticked parameter with no value prints a plus sign. A stored value is printed
                ' whether or not its box is ticked, and an unticked parameter with no value prints
                ' the empty value as stored.
                If .chkbMikParametri = True And .MikParametri = "" Then
                    TempData(1) = "+"
                Else
                    TempData(1) = .MikParametri
                End If
                If .chkbOsvijetljenost = True And .Osvijetljenost = "" Then
                    TempData(2) = "+"
                Else
                    TempData(2) = .Osvijetljenost
                End If
                If .chkbBuka = True And .Buka = "" Then
                    TempData(3) = "+"
                Else
                    TempData(3) = .Buka
                End If
                If .chkbAeroZagadenje = True And .AeroZagadenje = "" Then
                    TempData(4) = "+"
                Else
                    TempData(4) = .AeroZagadenje
                End If
                If .chkbZracenje = True And .Zracenje = "" Then
                    TempData(5) = "+"
                Else
                    TempData(5) = .Zracenje
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function EK5cData(ByVal actIspitivanje As clsOkolisIspitivanje) As String()
        ' OsobaKojaJeUpiPodatke is printed given name first. If it is Nothing, slot 4 stays unset
        ' and slot 5 is still filled.
        On Error Resume Next
        Dim TempData(5) As String
        If actIspitivanje IsNot Nothing Then
            With actIspitivanje
                TempData(0) = .Opis1
                TempData(1) = .NazOvlUstTrgDruKojeJeObaIspitivanje
                TempData(2) = .NazIBrojIsprave
                TempData(3) = .DatPonIspitivanja
                TempData(4) = .OsobaKojaJeUpiPodatke.Ime & " " & .OsobaKojaJeUpiPodatke.Prezime
                TempData(5) = .Napomena
            End With
        End If
        Return TempData
    End Function

    '--Ostalo---------------------------------------------------------------------------------------------------
    Public Function OZSaData(ByVal actRadnik As clsRadnik) As String()
        ' Slots 0 to 4 match EK1aData. Slots 5 and 6 add NazRadMjesta and OrgJedinica.
        On Error Resume Next
        Dim TempData(6) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .StvEviBroj
                TempData(1) = actProject.NazTvrtke
                TempData(2) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(3) = .Prezime & " " & .Ime
                TempData(4) = .DatRodjenja & ", " & .MjeRodjenja
                TempData(5) = .NazRadMjesta
                TempData(6) = .OrgJedinica
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Four slots for one issued item: row number, Naziv, issue date and VodUpisnika.
    ''' </summary>
    Public Function OZSbData(ByVal actOsoZasSredstvo As clsOsoZasSredstvo) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actOsoZasSredstvo IsNot Nothing Then
            With actOsoZasSredstvo
                ' EviBroj is printed one higher, so a stored 0 appears as 1 on the form.
                TempData(0) = (.EviBroj + 1).ToString
                TempData(1) = .Naziv
                TempData(2) = .DatIzdavanja
                TempData(3) = .VodUpisnika
            End With
        End If
        Return TempData
    End Function
    Public Function OTData(ByVal actOpaTvar As clsOpaTvar, ByVal ID As Integer) As String()
        ' ID is printed as given with a trailing dot, so 3 becomes "3.". The caller chooses
        ' whether numbering starts at 0 or 1.
        On Error Resume Next
        Dim TempData(13) As String
        If actOpaTvar IsNot Nothing Then
            With actOpaTvar
                TempData(0) = ID.ToString & "."
                TempData(1) = .TrgNazKemTvari
                TempData(2) = .Proizvodjac
                TempData(3) = .NazKemTvari
                TempData(4) = .CASBroj
                TempData(5) = .OznOpasnosti
                TempData(6) = .ROznake
                TempData(7) = .SOznake
                ' MDK and KDK each take two slots, value then unit. So slots 8 and 9 belong
                ' together, as do slots 10 and 11.
                TempData(8) = .MDK
                ' When cmbMDK equals the text Odaberi mj.jed., slot 9 stays Nothing, so that text
                ' never reaches the form. The comparison is exact and is repeated for cmbKDK, so
                ' both must change together.
                If .cmbMDK <> "Odaberi mj.jed." Then
                    TempData(9) = .cmbMDK
                End If
                TempData(10) = .KDK
                If .cmbKDK <> "Odaberi mj.jed." Then
                    TempData(11) = .cmbKDK
                End If
                TempData(12) = .MjeUporabe
                TempData(13) = .Potrosnja
            End With
        End If
        Return TempData
    End Function

    '--Tehnološki proces----------------------------------------------------------------------------------------
    Public Function TPData(ByVal actOzljBolPoremecaj As clsOzljBolPoremecaj) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actOzljBolPoremecaj IsNot Nothing Then
            With actOzljBolPoremecaj
                TempData(0) = .DatPorUTehProcesu
                TempData(1) = .OpisDogadaja
                TempData(2) = .Uzrok
                TempData(3) = .Posljedice
                TempData(4) = .PodMjere
            End With
        End If
        Return TempData
    End Function

    '--Strojevi i uređaji s povećanim opasnostima---------------------------------------------------------------
    Public Function SUPOData_a(ByVal actStroj As clsStrojIUreSPovOpasnostima) As String()
        ' Ten slots. The company is split into name, place and street, and PosBroj is not printed.
        On Error Resume Next
        Dim TempData(9) As String
        If actStroj IsNot Nothing Then
            With actStroj
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.Mjesto
                TempData(2) = actProject.UliIBroj
                TempData(3) = .StvEviBroj
                TempData(4) = .NazStrUredaja1
                TempData(5) = .Proizvodac1
                ' ToString makes the conversion to text explicit here. EK4aData assigns the same
                ' two fields without it.
                TempData(6) = .TvoBroj1.ToString
                TempData(7) = .InvBroj1.ToString
                TempData(8) = .SmjStrUredaja1
                TempData(9) = .DatStaUPogon
            End With
        End If
        Return TempData
    End Function
    Public Function SUPOData_b(ByVal actIspitivanje As clsStrIUreSPovOpaIspitivanje) As String()
        On Error Resume Next
        Dim TempData(6) As String
        If actIspitivanje IsNot Nothing Then
            With actIspitivanje
                TempData(0) = .Opis1
                TempData(1) = .NazOrgKojaJeObaIspitivanje1
                TempData(2) = .BrojIDatIzdIspOIspitivanju1
                If .Da1 = True Then
                    TempData(3) = "DA"
                Else
                    TempData(3) = "NE"
                End If
                TempData(4) = .DatPonIspitivanja1
                ' Slot 5 is always an empty string, not Nothing, so the form column between
                ' DatPonIspitivanja1 and the signer stays blank. Removing it would shift the
                ' signer into that column.
                TempData(5) = ""
                TempData(6) = .PreIImeRadKojiJeUpiPodUEvidenciju1
            End With
        End If
        Return TempData
    End Function
    Public Function SUPOData_c(ByVal actStroj As clsStrojIUreSPovOpasnostima) As String()
        On Error Resume Next
        ' A single slot holding only Napomena.
        Dim TempData(0) As String
        If actStroj IsNot Nothing Then
            With actStroj
                TempData(0) = actStroj.Napomena
            End With
        End If
        Return TempData
    End Function

    '--Ostali strojevi i uređaji--------------------------------------------------------------------------------
    Public Function SUAData(ByVal actStroj As clsOstStrIUredaj, ByVal iItem As Integer) As String()
        ' iItem is used twice. The printed row number is iItem + 1, so 0 prints "1.", and the same
        ' iItem also picks the test from PodOIspitivanju. When iItem is at or beyond Count, slots
        ' 6 to 9 stay Nothing and only the device is printed.
        On Error Resume Next
        Dim TempData(9) As String
        If actStroj IsNot Nothing Then
            Dim actIspitivanje As clsOstStrIUreIspitivanje
            With actStroj
                TempData(0) = (iItem + 1).ToString & "."
                TempData(1) = .NazStrUredaja2
                TempData(2) = .Proizvodac2
                TempData(3) = .TvoBroj2
                TempData(4) = .InvBroj2
                TempData(5) = .SmjStrUredaja2
                ' The Nothing test comes before the Count read, so a missing list is skipped
                ' without raising an error.
                If .PodOIspitivanju IsNot Nothing Then
                    If iItem < .PodOIspitivanju.Count Then
                        actIspitivanje = .PodOIspitivanju.Item(iItem)
                        TempData(6) = actIspitivanje.NazOrgKojaJeObaIspitivanje2
                        TempData(7) = actIspitivanje.BrojIDatIzdIspOIspitivanju2
                        ' Only Da2 True prints DA, so slot 8 holds DA or NE whenever a test is
                        ' selected.
                        If actIspitivanje.Da2 = True Then
                            TempData(8) = "DA"
                        Else
                            TempData(8) = "NE"
                        End If
                        TempData(9) = actIspitivanje.DatPonIspitivanja2
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function SUData(ByVal actStroj As clsOstStrIUredaj, ByVal ID As Integer) As String()
        ' Unlike SUAData, the row number is ID as given, and the test is always the last item in
        ' PodOIspitivanju. An empty or Nothing list leaves slots 6 to 9 unset.
        On Error Resume Next
        Dim TempData(9) As String
        If actStroj IsNot Nothing Then
            Dim actIspitivanje As clsOstStrIUreIspitivanje
            With actStroj
                TempData(0) = ID.ToString & "."
                TempData(1) = .NazStrUredaja2
                TempData(2) = .Proizvodac2
                TempData(3) = .TvoBroj2
                TempData(4) = .InvBroj2
                TempData(5) = .SmjStrUredaja2
                If .PodOIspitivanju IsNot Nothing Then
                    If .PodOIspitivanju.Count > 0 Then
                        actIspitivanje = .PodOIspitivanju.Item(.PodOIspitivanju.Count - 1)
                        TempData(6) = actIspitivanje.NazOrgKojaJeObaIspitivanje2
                        TempData(7) = actIspitivanje.BrojIDatIzdIspOIspitivanju2
                        If actIspitivanje.Da2 = True Then
                            TempData(8) = "DA"
                        Else
                            TempData(8) = "NE"
                        End If
                        TempData(9) = actIspitivanje.DatPonIspitivanja2
                    End If
                End If
            End With
        End If
        Return TempData
    End Function

    '--Instalacije----------------------------------------------------------------------------------------------
    Public Function EIData(ByVal actInstalacija As clsEleInstalacija, ByVal iItem As Integer) As String()
        ' iItem picks the test from Ispitivanja. The Count > 0 guard only rules out an empty list,
        ' so the caller must keep iItem below Count. GIData, PIData, SSDDGPData, PRData and SEData
        ' select the test the same way.
        On Error Resume Next
        Dim TempData(7) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                ' ObjProstor is written before any test is looked at, so an installation with no
                ' tests still returns slot 0 filled and slots 1 to 7 Nothing.
                TempData(0) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            ' The test kinds come from the EleInstalacija object of the selected
                            ' test, not from actInstalacija. They are listed in this fixed order,
                            ' separated by a comma and a space. For example, DirDodir and
                            ' OtpIzolacije set give "direktan dodir, otpor izolacije". With no
                            ' flag set, slot 1 stays Nothing.
                            If .EleInstalacija.DirDodir = True Then
                                ' Slot 1 starts as Nothing, which VB compares equal to "". So the
                                ' first set flag is stored without a leading comma, and every
                                ' later one is appended after a comma and space.
                                If TempData(1) = "" Then
                                    TempData(1) = "direktan dodir"
                                Else
                                    TempData(1) = TempData(1) & ", direktan dodir"
                                End If
                            End If
                            If .EleInstalacija.FunPregled = True Then
                                If TempData(1) = "" Then
                                    TempData(1) = "funkcionalni pregled"
                                Else
                                    TempData(1) = TempData(1) & ", funkcionalni pregled"
                                End If
                            End If
                            If .EleInstalacija.IndDodir = True Then
                                If TempData(1) = "" Then
                                    TempData(1) = "indirektan dodir"
                                Else
                                    TempData(1) = TempData(1) & ", indirektan dodir"
                                End If
                            End If
                            If .EleInstalacija.IspEleInstalacije = True Then
                                If TempData(1) = "" Then
                                    TempData(1) = "ispitivanje električne instalacije"
                                Else
                                    TempData(1) = TempData(1) & ", ispitivanje električne instalacije"
                                End If
                            End If
                            If .EleInstalacija.IzjPotencijala = True Then
                                If TempData(1) = "" Then
                                    TempData(1) = "izjednačavanje potencijala"
                                Else
                                    TempData(1) = TempData(1) & ", izjednačavanje potencijala"
                                End If
                            End If
                            If .EleInstalacija.OtpIzolacije = True Then
                                If TempData(1) = "" Then
                                    TempData(1) = "otpor izolacije"
                                Else
                                    TempData(1) = TempData(1) & ", otpor izolacije"
                                End If
                            End If
                            ' Slots 2 to 7 come from the selected test. GIData, PRData and SEData
                            ' put the same six fields at slots 1 to 6, and PIData and SSDDGPData
                            ' at slots 2 to 7.
                            TempData(2) = .RokIspitivanja
                            TempData(3) = .DatObaIspitivanja
                            TempData(4) = .NazOrgKojaJeObaIspitivanje
                            TempData(5) = .BrojIDatIzdIspOIspitivanju
                            ' Da True prints DA and anything else NE, so this column is filled
                            ' whenever a test was selected.
                            If .Da = True Then
                                TempData(6) = "DA"
                            Else
                                TempData(6) = "NE"
                            End If
                            TempData(7) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function GIData(ByVal actInstalacija As clsGroInstalacija, ByVal iItem As Integer) As String()
        ' This is the EIData layout without the test-kind column, so every test field sits one
        ' slot lower than there. PRData and SEData use this same layout.
        On Error Resume Next
        Dim TempData(6) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                TempData(0) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            TempData(1) = .RokIspitivanja
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .NazOrgKojaJeObaIspitivanje
                            TempData(4) = .BrojIDatIzdIspOIspitivanju
                            If .Da = True Then
                                TempData(5) = "DA"
                            Else
                                TempData(5) = "NE"
                            End If
                            TempData(6) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function PIData(ByVal actInstalacija As clsPliInstalacija, ByVal iItem As Integer) As String()
        ' VrsPlina takes slot 0 and ObjProstor slot 1, so the test fields start at slot 2.
        ' SSDDGPData uses the same layout with VrsInstalacije in slot 0.
        On Error Resume Next
        Dim TempData(7) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                ' VrsPlina and ObjProstor are written before the test lookup, so both print even
                ' when Ispitivanja is Nothing or empty.
                TempData(0) = .VrsPlina
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            TempData(2) = .RokIspitivanja
                            TempData(3) = .DatObaIspitivanja
                            TempData(4) = .NazOrgKojaJeObaIspitivanje
                            TempData(5) = .BrojIDatIzdIspOIspitivanju
                            If .Da = True Then
                                TempData(6) = "DA"
                            Else
                                TempData(6) = "NE"
                            End If
                            TempData(7) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function SSDDGPData(ByVal actInstalacija As clsStaSusZaDojDetIGasPozara, ByVal iItem As Integer) As String()
        On Error Resume Next
        Dim TempData(7) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                ' VrsInstalacije is written even when there is no test, like ObjProstor on the
                ' next line.
                TempData(0) = .VrsInstalacije
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            TempData(2) = .RokIspitivanja
                            TempData(3) = .DatObaIspitivanja
                            TempData(4) = .NazOrgKojaJeObaIspitivanje
                            TempData(5) = .BrojIDatIzdIspOIspitivanju
                            If .Da = True Then
                                TempData(6) = "DA"
                            Else
                                TempData(6) = "NE"
                            End If
                            TempData(7) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function PRData(ByVal actInstalacija As clsProRasvjeta, ByVal iItem As Integer) As String()
        On Error Resume Next
        Dim TempData(6) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                TempData(0) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            TempData(1) = .RokIspitivanja
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .NazOrgKojaJeObaIspitivanje
                            TempData(4) = .BrojIDatIzdIspOIspitivanju
                            If .Da = True Then
                                TempData(5) = "DA"
                            Else
                                TempData(5) = "NE"
                            End If
                            TempData(6) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function SEData(ByVal actInstalacija As clsStaElektricitet, ByVal iItem As Integer) As String()
        On Error Resume Next
        Dim TempData(6) As String
        If actInstalacija IsNot Nothing Then
            Dim actIspitivanje As clsIspitivanje
            With actInstalacija
                TempData(0) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        actIspitivanje = .Ispitivanja.Item(iItem)
                        With actIspitivanje
                            TempData(1) = .RokIspitivanja
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .NazOrgKojaJeObaIspitivanje
                            TempData(4) = .BrojIDatIzdIspOIspitivanju
                            If .Da = True Then
                                TempData(5) = "DA"
                            Else
                                TempData(5) = "NE"
                            End If
                            TempData(6) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function

    '--Vatrogasni aparati---------------------------------------------------------------------------------------
    Public Function VAEKaData(ByVal actAparat As clsVatAparat) As String()
        ' Only the fixed data of the extinguisher. Its checks are printed through VAEKbData,
        ' VAEKcData and VAEKdData.
        On Error Resume Next
        Dim TempData(6) As String
        If actAparat IsNot Nothing Then
            With actAparat
                ' All seven slots are copied as stored. No check data is read here.
                TempData(0) = .Oznaka
                TempData(1) = .GodProizvodnje
                TempData(2) = .Smjestaj
                TempData(3) = .Tip
                TempData(4) = .Proizvodac
                TempData(5) = .TvoBroj
                TempData(6) = .InvBroj
            End With
        End If
        Return TempData
    End Function
    Public Function VAEKbData(ByVal actProvjera As clsProvjera) As String()
        ' A row is filled only for a check with PetGodina set. Any other check returns four
        ' Nothing slots, so the caller can pass every check and get blank rows for the rest. A
        ' Nothing actProvjera also returns four Nothing slots.
        On Error Resume Next
        Dim TempData(3) As String
        If actProvjera IsNot Nothing Then
            Dim dat As Double
            Dim d As DateTime
            With actProvjera
                If actProvjera.PetGodina = True Then
                    ' Slot 0 prints DatProvjere as stored, while slot 2 is a Date converted to
                    ' text. The check date and the next date can therefore appear in different
                    ' formats on the same row.
                    TempData(0) = .DatProvjere
                    TempData(1) = .Provjeritelj
                    ' DatProvjere is read as a Croatian date (dd.MM.yyyy). If it is empty or does not
                    ' parse, d stays DateTime.MinValue, whose ToOADate is 0. The printed next date
                    ' is then counted from the OLE Automation base date instead of being left
                    ' blank.
                    Date.TryParse(.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                    ' The next check is placed 1825 days later, that is five years of 365 days
                    ' with leap days ignored. When a 29 February falls in between, the result
                    ' lands one day before the same calendar date five years on.
                    dat = d.ToOADate + 1825
                    ' Assigning the Date to a String slot converts it in the current culture's
                    ' date format.
                    TempData(2) = Date.FromOADate(dat)
                    TempData(3) = .Napomena
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAEKcData(ByVal actProvjera As clsProvjera) As String()
        ' A row is filled only for a check with DvaMjeseci set, with the next check placed 365
        ' days later. When a 29 February falls in between, that is one day before the same date a
        ' year on. Parsing and empty-date behaviour are the same as in VAEKbData.
        On Error Resume Next
        Dim TempData(3) As String
        If actProvjera IsNot Nothing Then
            Dim dat As Double
            Dim d As DateTime
            With actProvjera
                If actProvjera.DvaMjeseci = True Then
                    TempData(0) = .DatProvjere
                    TempData(1) = .Provjeritelj
                    Date.TryParse(.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                    ' ToOADate gives a day number as a Double, so adding 365 moves exactly 365
                    ' days and keeps any time of day held in d.
                    dat = d.ToOADate + 365
                    TempData(2) = Date.FromOADate(dat)
                    TempData(3) = .Napomena
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAEKdData(ByVal actProvjera As clsProvjera) As String()
        ' A row is filled only for a check with TriMjeseca set, with the next check placed 90 days
        ' later. Because month lengths differ, this drifts by a day or two from the same day three
        ' months on. Parsing and empty-date behaviour are the same as in VAEKbData.
        On Error Resume Next
        Dim TempData(3) As String
        If actProvjera IsNot Nothing Then
            Dim d As DateTime
            Dim dat As Double
            With actProvjera
                If actProvjera.TriMjeseca = True Then
                    TempData(0) = .DatProvjere
                    TempData(1) = .Provjeritelj
                    Date.TryParse(.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                    ' Adding 90 to the OLE Automation day number moves only the date. Any time of
                    ' day parsed into d is kept.
                    dat = d.ToOADate + 90
                    TempData(2) = Date.FromOADate(dat)
                    TempData(3) = .Napomena
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VARPData(ByVal actAparat As clsVatAparat) As String()
        ' Every check with TriMjeseca set overwrites slots 4 to 11, so the last such check in
        ' Provjere order is the one printed. With none, only the extinguisher slots 0 to 3 are
        ' filled.
        On Error Resume Next
        Dim TempData(11) As String
        If actAparat IsNot Nothing Then
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        For Each prov As clsProvjera In .Provjere
                            If prov.TriMjeseca = True Then
                                ' All eight slots are written together for each match, so a later
                                ' TriMjeseca check replaces every field of an earlier one rather
                                ' than mixing the two.
                                TempData(4) = prov.DatProvjere
                                TempData(5) = prov.Provjeritelj
                                TempData(6) = prov.Uocljivost
                                TempData(7) = prov.OpceStanje
                                TempData(8) = prov.Kompletnost
                                TempData(9) = prov.StaPlombe
                                TempData(10) = prov.Zahvati
                                TempData(11) = prov.Napomena
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VARPaData(ByVal actAparat As clsVatAparat, ByVal actProvjera As clsProvjera) As String()
        ' Same row as VARPData, but for the one check passed in. If actProvjera is Nothing or is
        ' not a TriMjeseca check, only slots 0 to 3 are filled.
        On Error Resume Next
        Dim TempData(11) As String
        If actAparat IsNot Nothing Then
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If actProvjera IsNot Nothing Then
                    If actProvjera.TriMjeseca = True Then
                        ' These eight slots hold the same fields, in the same order, as slots 4 to
                        ' 11 of VARPData.
                        TempData(4) = actProvjera.DatProvjere
                        TempData(5) = actProvjera.Provjeritelj
                        TempData(6) = actProvjera.Uocljivost
                        TempData(7) = actProvjera.OpceStanje
                        TempData(8) = actProvjera.Kompletnost
                        TempData(9) = actProvjera.StaPlombe
                        TempData(10) = actProvjera.Zahvati
                        TempData(11) = actProvjera.Napomena
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAPPData(ByVal actAparat As clsVatAparat) As String()
        ' Same last-match rule as VARPData, applied to checks with DvaMjeseci set.
        On Error Resume Next
        Dim TempData(8) As String
        If actAparat IsNot Nothing Then
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        For Each prov As clsProvjera In .Provjere
                            If prov.DvaMjeseci = True Then
                                TempData(4) = prov.DatProvjere
                                ' sbCalendarAdd is given DatProvjere and the arguments 0, 0, 1,
                                ' and its result fills the next-check column. If the call raises
                                ' an error, the error is skipped and slot 5 keeps the value from
                                ' any earlier DvaMjeseci check, or stays Nothing.
                                TempData(5) = sbCalendarAdd(prov.DatProvjere, 0, 0, 1)
                                TempData(6) = prov.Provjeritelj
                                TempData(7) = prov.Zahvati
                                TempData(8) = prov.Napomena
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' This is the single-check form of VAPPData. Slots 4 to 8 are filled only when actProvjera is
    ''' not Nothing and has DvaMjeseci set.
    ''' </summary>
    Public Function VAPPaData(ByVal actAparat As clsVatAparat, ByVal actProvjera As clsProvjera) As String()
        On Error Resume Next
        Dim TempData(8) As String
        If actAparat IsNot Nothing Then
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If actProvjera IsNot Nothing Then
                    If actProvjera.DvaMjeseci = True Then
                        TempData(4) = actProvjera.DatProvjere
                        TempData(5) = sbCalendarAdd(actProvjera.DatProvjere, 0, 0, 1)
                        TempData(6) = actProvjera.Provjeritelj
                        TempData(7) = actProvjera.Zahvati
                        TempData(8) = actProvjera.Napomena
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAKPData(ByVal actAparat As clsVatAparat) As String()
        ' Same last-match rule as VARPData, applied to checks with PetGodina set.
        On Error Resume Next
        Dim TempData(8) As String
        If actAparat IsNot Nothing Then
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        For Each prov As clsProvjera In .Provjere
                            If prov.PetGodina = True Then
                                TempData(4) = prov.DatProvjere
                                ' d is declared inside the loop body, and a VB local keeps its
                                ' value across iterations. TryParse assigns d on every pass,
                                ' success or failure, so no date carries over from an earlier
                                ' check.
                                Dim d As DateTime
                                Date.TryParse(prov.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                                ' The check date plus 1825 days, with the same leap-day drift and
                                ' the same unparsed-date behaviour as in VAEKbData.
                                Dim dat As Double = d.ToOADate + 1825
                                TempData(5) = Date.FromOADate(dat)
                                TempData(6) = prov.Provjeritelj
                                TempData(7) = prov.Zahvati
                                TempData(8) = prov.Napomena
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAKPaData(ByVal actAparat As clsVatAparat, ByVal actProvjera As clsProvjera) As String()
        ' Row for the single check passed in. Slots 4 to 8 are filled only when it has PetGodina
        ' set.
        On Error Resume Next
        Dim TempData(8) As String
        If actAparat IsNot Nothing Then
            Dim dat As Double
            Dim d As DateTime
            With actAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                TempData(2) = .Tip
                TempData(3) = .TvoBroj
                If actProvjera IsNot Nothing Then
                    If actProvjera.PetGodina = True Then
                        TempData(4) = actProvjera.DatProvjere
                        Date.TryParse(actProvjera.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                        ' Same 1825-day rule as VAKPData, applied to the single check passed in.
                        dat = d.ToOADate + 1825
                        TempData(5) = Date.FromOADate(dat)
                        TempData(6) = actProvjera.Provjeritelj
                        TempData(7) = actProvjera.Zahvati
                        TempData(8) = actProvjera.Napomena
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAData_a(ByVal actAparat As clsVatAparat) As String()
        ' Each check lands in one of three column pairs: TriMjeseca in 6 and 7, otherwise
        ' DvaMjeseci in 8 and 9, otherwise 10 and 11. The last pair takes every check with neither
        ' flag set, not only those with PetGodina. TriMjeseca is tested first, so a check with
        ' both flags counts only there. Within each pair, the last matching check in Provjere
        ' order wins.
        On Error Resume Next
        Dim TempData(11) As String
        If actAparat IsNot Nothing Then
            With actAparat
                ' Slots 0 to 5 hold the fields of VAEKaData except GodProizvodnje, in a different
                ' order, with Smjestaj moved to the end.
                TempData(0) = .Oznaka
                TempData(1) = .Tip
                TempData(2) = .Proizvodac
                TempData(3) = .TvoBroj
                TempData(4) = .InvBroj
                TempData(5) = .Smjestaj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        For Each prov As clsProvjera In .Provjere
                            With prov
                                If .TriMjeseca = True Then
                                    TempData(6) = .DatProvjere
                                    TempData(7) = .Provjeritelj
                                ElseIf .DvaMjeseci = True Then
                                    TempData(8) = .DatProvjere
                                    TempData(9) = .Provjeritelj
                                Else
                                    TempData(10) = .DatProvjere
                                    TempData(11) = .Provjeritelj
                                End If
                            End With
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function VAData_b(ByVal actProvjera As clsProvjera) As String()
        ' Same three-way split as VAData_a for a single check, with the pairs at 0 and 1, 2 and 3,
        ' and 4 and 5. The two pairs that do not match stay Nothing.
        On Error Resume Next
        Dim TempData(5) As String
        If actProvjera IsNot Nothing Then
            With actProvjera
                If .TriMjeseca = True Then
                    TempData(0) = .DatProvjere
                    TempData(1) = .Provjeritelj
                ElseIf .DvaMjeseci = True Then
                    TempData(2) = .DatProvjere
                    TempData(3) = .Provjeritelj
                Else
                    TempData(4) = .DatProvjere
                    TempData(5) = .Provjeritelj
                End If
            End With
        End If
        Return TempData
    End Function

    '--Dogadaji-------------------------------------------------------------------------------------------------
    Public Function DOaData(ByVal actDogadaj As clsDogSmrtOzljeda) As String()
        ' Seven slots. Slots 0 and 1 come from actProject and the rest from the event.
        On Error Resume Next
        ' Slots 2 to 6 are copied from the event as stored.
        Dim TempData(6) As String
        If actDogadaj IsNot Nothing Then
            With actDogadaj
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(2) = .NadTijelo
                TempData(3) = .AdrNadTijela
                TempData(4) = .MjeDogadaja
                TempData(5) = .DatDogadaja
                TempData(6) = .VriDogadaja
            End With
        End If
        Return TempData
    End Function
    Public Function DOb1Data(ByVal actRadnik As clsPogRadnik) As String()
        ' Same slot order as DObData but for a clsPogRadnik, so the two must change together. Slot
        ' 0 puts ImeIPrezime and MjeDatRodjenja on two lines of one cell. Slots 1 to 5 pass each
        ' stored value through Strings.bvbExtract with an asterisk, and slot 6 is printed as
        ' stored.
        On Error Resume Next
        Dim TempData(6) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .ImeIPrezime & vbCrLf & .MjeDatRodjenja
                TempData(1) = Strings.bvbExtract(.IzvOzljede, "*", True)
                TempData(2) = Strings.bvbExtract(.NacNasOzljede, "*", True)
                TempData(3) = Strings.bvbExtract(.UzrOzljede, "*", True)
                TempData(4) = Strings.bvbExtract(.PriOzljede, "*", True)
                TempData(5) = Strings.bvbExtract(.OzlijDioTijela, "*", True)
                TempData(6) = .MjeBorNakOzljede
            End With
        End If
        Return TempData
    End Function
    Public Function DObData(ByVal actRadnik As clsOzljRadnik) As String()
        ' Must keep the same slot order as DOb1Data.
        On Error Resume Next
        Dim TempData(6) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .ImeIPrezime & vbCrLf & .MjeDatRodjenja
                TempData(1) = Strings.bvbExtract(.IzvOzljede, "*", True)
                TempData(2) = Strings.bvbExtract(.NacNasOzljede, "*", True)
                TempData(3) = Strings.bvbExtract(.UzrOzljede, "*", True)
                TempData(4) = Strings.bvbExtract(.PriOzljede, "*", True)
                TempData(5) = Strings.bvbExtract(.OzlijDioTijela, "*", True)
                TempData(6) = .MjeBorNakOzljede
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Five slots of event text, copied as stored with no formatting.
    ''' </summary>
    Public Function DOcData(ByVal actDogadaj As clsDogSmrtOzljeda) As String()
        On Error Resume Next
        Dim TempData(4) As String
        If actDogadaj IsNot Nothing Then
            With actDogadaj
                TempData(0) = .Opis
                TempData(1) = .Voditelj
                TempData(2) = .Mjere
                TempData(3) = .ZatRadnici
                TempData(4) = .Izvjestitelj
            End With
        End If
        Return TempData
    End Function

    '--Prijava radilišta----------------------------------------------------------------------------------------
    Public Function PRaData(ByVal actRadiliste As clsPriRadiliste) As String()
        ' Fifteen slots. Rukovoditelj fills slots 7 to 10 and Poslovodja slots 11 to 14. If either
        ' is Nothing, only its own four slots stay unset.
        On Error Resume Next
        Dim TempData(14) As String
        If actRadiliste IsNot Nothing Then
            With actRadiliste
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(2) = .PunaAdresa
                TempData(3) = .VrsRadova
                TempData(4) = .MaxBrZaposlenih
                TempData(5) = .DatPocRadova
                TempData(6) = .RokIzvodjenja
                ' Rukovoditelj is printed given name first. PRbData uses the same order for each
                ' authorised person.
                TempData(7) = .Rukovoditelj.Ime & " " & .Rukovoditelj.Prezime
                TempData(8) = .Rukovoditelj.DatRodjenja
                TempData(9) = .Rukovoditelj.NazRadMjesta
                TempData(10) = .Rukovoditelj.StrSprema
                TempData(11) = .Poslovodja.Ime & " " & .Poslovodja.Prezime
                TempData(12) = .Poslovodja.DatRodjenja
                ' For Poslovodja, StrSprema comes before NazRadMjesta. That is the reverse of the
                ' Rukovoditelj slots 9 and 10.
                TempData(13) = .Poslovodja.StrSprema
                TempData(14) = .Poslovodja.NazRadMjesta
            End With
        End If
        Return TempData
    End Function
    Public Function PRbData(ByVal actRadnik As clsRadnik) As String()
        ' One authorised person (Ovlastenici) in the OPR-b / OPR-b-1 section, in the same order as
        ' Rukovoditelj in PRaData.
        On Error Resume Next
        Dim TempData(3) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Ime & " " & .Prezime
                TempData(1) = .DatRodjenja
                TempData(2) = .NazRadMjesta
                TempData(3) = .StrSprema
            End With
        End If
        Return TempData
    End Function

    '--Upute RA1------------------------------------------------------------------------------------------------
    Public Function RA1Data(ByVal actUpuRA1 As clsUpuRA1) As String()
        ' Eighty-four slots. Each box prints X when set and a single space otherwise, never an
        ' empty string, so every box slot has content on the form. RA1Data_2 carries the same data
        ' in a different layout.
        On Error Resume Next
        Dim TempData(83) As String
        If actUpuRA1 IsNot Nothing Then
            With actUpuRA1
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                ' OIBTvrtke is read from actProject like the name and address, not from the
                ' OIBTvrtke field of this class.
                TempData(2) = actProject.OIBTvrtke
                TempData(3) = .Broj
                TempData(4) = .Datum
                TempData(5) = .PreIIme
                TempData(6) = .ImeOcaMajke
                TempData(7) = .DatIMjeRodenja
                TempData(8) = .JMBG
                TempData(9) = .Zanimanje
                TempData(10) = .SkoSprema
                TempData(11) = .PosZaKojeSeUtvZdrSposobnost
                ' PosSuPreClanku1 to 3 are the boxes in slots 12, 15 and 17. The text slots 13, 14
                ' and 16 lie between them.
                If .PosSuPreClanku1 = True Then TempData(12) = "X" Else TempData(12) = " "
                TempData(13) = .PosSuPreClanku
                TempData(14) = .Tocka
                If .PosSuPreClanku2 = True Then TempData(15) = "X" Else TempData(15) = " "
                TempData(16) = .PosSuPreClanku_2
                If .PosSuPreClanku3 = True Then TempData(17) = "X" Else TempData(17) = " "
                TempData(18) = .UkuRadStaz
                TempData(19) = .RadStazNaPosZaKojeSeUtvZdrSposobnost
                ' Prethodni, Periodski and Izvanredni are tested separately, so any combination
                ' can be marked, including none or all three.
                If .Prethodni = True Then TempData(20) = "X" Else TempData(20) = " "
                If .Periodski = True Then TempData(21) = "X" Else TempData(21) = " "
                If .Izvanredni = True Then TempData(22) = "X" Else TempData(22) = " "
                TempData(23) = .PosZdrPreJeUcinjen
                TempData(24) = .PreClanku
                TempData(25) = .Tocki
                ' An empty PraOPosSPosUvjRadaSOcjZdrSposobnostiA prints a line of underscores
                ' instead of a blank. Slot 27 is printed as stored either way.
                If .PraOPosSPosUvjRadaSOcjZdrSposobnostiA = "" Then
                    TempData(26) = "________________________________"
                Else
                    TempData(26) = .PraOPosSPosUvjRadaSOcjZdrSposobnostiA
                End If
                TempData(27) = .PraOPosSPosUvjRadaSOcjZdrSposobnosti
                TempData(28) = .KraOpisPoslova
                TempData(29) = .StrAlaAparati
                TempData(30) = .PreRada
                ' Slots 31 to 60 are consecutive boxes with no text between them. Inserting a box
                ' here shifts every later box and all three weight texts.
                If .UZatvorenom = True Then TempData(31) = "X" Else TempData(31) = " "
                If .NaOtvorenom = True Then TempData(32) = "X" Else TempData(32) = " "
                If .NaVisini = True Then TempData(33) = "X" Else TempData(33) = " "
                If .UJami = True Then TempData(34) = "X" Else TempData(34) = " "
                If .UVodi = True Then TempData(35) = "X" Else TempData(35) = " "
                If .PodVodom = True Then TempData(36) = "X" Else TempData(36) = " "
                If .UMokrom = True Then TempData(37) = "X" Else TempData(37) = " "
                If .USmjenama = True Then TempData(38) = "X" Else TempData(38) = " "
                If .NocRad = True Then TempData(39) = "X" Else TempData(39) = " "
                If .TerRad = True Then TempData(40) = "X" Else TempData(40) = " "
                If .RadiSam = True Then TempData(41) = "X" Else TempData(41) = " "
                If .RadiSGrupom = True Then TempData(42) = "X" Else TempData(42) = " "
                If .RadiSaStrankama = True Then TempData(43) = "X" Else TempData(43) = " "
                If .RadiNaTraci = True Then TempData(44) = "X" Else TempData(44) = " "
                If .BrziTemRada = True Then TempData(45) = "X" Else TempData(45) = " "
                If .RitOdreden = True Then TempData(46) = "X" Else TempData(46) = " "
                If .Monotonija = True Then TempData(47) = "X" Else TempData(47) = " "
                If .RadStojeci = True Then TempData(48) = "X" Else TempData(48) = " "
                If .UceSagibanje = True Then TempData(49) = "X" Else TempData(49) = " "
                If .Podvlacenje = True Then TempData(50) = "X" Else TempData(50) = " "
                If .RadSjedeci = True Then TempData(51) = "X" Else TempData(51) = " "
                If .ZakTrupa = True Then TempData(52) = "X" Else TempData(52) = " "
                If .Balansiranje = True Then TempData(53) = "X" Else TempData(53) = " "
                If .UPokretu = True Then TempData(54) = "X" Else TempData(54) = " "
                If .Klecanje = True Then TempData(55) = "X" Else TempData(55) = " "
                If .UspLjestvama = True Then TempData(56) = "X" Else TempData(56) = " "
                If .Kombinirano = True Then TempData(57) = "X" Else TempData(57) = " "
                If .Cucanje = True Then TempData(58) = "X" Else TempData(58) = " "
                If .UspStepenicama = True Then TempData(59) = "X" Else TempData(59) = " "
                If .DizTereta = True Then TempData(60) = "X" Else TempData(60) = " "
                ' Each weight text follows directly after its own box: lifting in 61, carrying in
                ' 63 and pushing in 65.
                TempData(61) = .KGDizTereta
                If .PreTereta = True Then TempData(62) = "X" Else TempData(62) = " "
                TempData(63) = .KGPreTereta
                If .GurTereta = True Then TempData(64) = "X" Else TempData(64) = " "
                TempData(65) = .KGGurTereta
                If .VidNaDaljinu = True Then TempData(66) = "X" Else TempData(66) = " "
                If .VidNaBlizinu = True Then TempData(67) = "X" Else TempData(67) = " "
                If .RasBoja = True Then TempData(68) = "X" Else TempData(68) = " "
                If .DobSluh = True Then TempData(69) = "X" Else TempData(69) = " "
                If .JasGovor = True Then TempData(70) = "X" Else TempData(70) = " "
                If .VisTemperatura = True Then TempData(71) = "X" Else TempData(71) = " "
                If .VisVlaznost = True Then TempData(72) = "X" Else TempData(72) = " "
                If .PovAtmTlak = True Then TempData(73) = "X" Else TempData(73) = " "
                If .NisTemperatura = True Then TempData(74) = "X" Else TempData(74) = " "
                If .VibPoda = True Then TempData(75) = "X" Else TempData(75) = " "
                If .VibStrIliAlata = True Then TempData(76) = "X" Else TempData(76) = " "
                If .Prasina = True Then TempData(77) = "X" Else TempData(77) = " "
                If .Buka = True Then TempData(78) = "X" Else TempData(78) = " "
                If .PovIzlOzljedama = True Then TempData(79) = "X" Else TempData(79) = " "
                If .NeiZracenja = True Then TempData(80) = "X" Else TempData(80) = " "
                If .IonZracenja = True Then TempData(81) = "X" Else TempData(81) = " "
                ' KemTvari and BioStetnosti are the only slots from 66 on whose content is not X
                ' or a single space.
                TempData(82) = .KemTvari
                TempData(83) = .BioStetnosti
            End With
        End If
        Return TempData
    End Function
    Public Function RA1Data_2(ByVal actUpuRA1 As clsUpuRA1) As String()
        ' Seventy-eight slots. Compared with RA1Data, JMBG comes before DatIMjeRodenja and
        ' BrojOsoIskaznice is added in slot 9. This layout leaves out the PosSuPreClanku1 to 3
        ' boxes, PosSuPreClanku, Tocka, Tocki and the underscore line. From
        ' PraOPosSPosUvjRadaSOcjZdrSposobnosti on, every slot is six lower than in RA1Data: for
        ' example, UZatvorenom moves from 31 to 25 and BioStetnosti from 83 to 77.
        On Error Resume Next
        Dim TempData(77) As String
        If actUpuRA1 IsNot Nothing Then
            With actUpuRA1
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                TempData(2) = actProject.OIBTvrtke
                TempData(3) = .Broj
                TempData(4) = .Datum
                TempData(5) = .PreIIme
                TempData(6) = .ImeOcaMajke
                TempData(7) = .JMBG
                TempData(8) = .DatIMjeRodenja
                TempData(9) = .BrojOsoIskaznice
                TempData(10) = .Zanimanje
                TempData(11) = .SkoSprema
                TempData(12) = .PosZaKojeSeUtvZdrSposobnost
                '---------------------------------------------------------
                TempData(13) = .PosSuPreClanku_2
                ' Between here and PreClanku, slots are four lower than in RA1Data. For example,
                ' UkuRadStaz is 18 there and 14 here, and Prethodni is 20 there and 16 here. The
                ' six-slot shift starts only at PraOPosSPosUvjRadaSOcjZdrSposobnosti.
                TempData(14) = .UkuRadStaz
                TempData(15) = .RadStazNaPosZaKojeSeUtvZdrSposobnost
                If .Prethodni = True Then TempData(16) = "X" Else TempData(16) = " "
                If .Periodski = True Then TempData(17) = "X" Else TempData(17) = " "
                If .Izvanredni = True Then TempData(18) = "X" Else TempData(18) = " "
                TempData(19) = .PosZdrPreJeUcinjen
                TempData(20) = .PreClanku
                TempData(21) = .PraOPosSPosUvjRadaSOcjZdrSposobnosti
                TempData(22) = .KraOpisPoslova
                TempData(23) = .StrAlaAparati
                TempData(24) = .PreRada
                If .UZatvorenom = True Then TempData(25) = "X" Else TempData(25) = " "
                If .NaOtvorenom = True Then TempData(26) = "X" Else TempData(26) = " "
                If .NaVisini = True Then TempData(27) = "X" Else TempData(27) = " "
                If .UJami = True Then TempData(28) = "X" Else TempData(28) = " "
                If .UVodi = True Then TempData(29) = "X" Else TempData(29) = " "
                If .PodVodom = True Then TempData(30) = "X" Else TempData(30) = " "
                If .UMokrom = True Then TempData(31) = "X" Else TempData(31) = " "
                If .USmjenama = True Then TempData(32) = "X" Else TempData(32) = " "
                If .NocRad = True Then TempData(33) = "X" Else TempData(33) = " "
                If .TerRad = True Then TempData(34) = "X" Else TempData(34) = " "
                If .RadiSam = True Then TempData(35) = "X" Else TempData(35) = " "
                If .RadiSGrupom = True Then TempData(36) = "X" Else TempData(36) = " "
                If .RadiSaStrankama = True Then TempData(37) = "X" Else TempData(37) = " "
                If .RadiNaTraci = True Then TempData(38) = "X" Else TempData(38) = " "
                If .BrziTemRada = True Then TempData(39) = "X" Else TempData(39) = " "
                If .RitOdreden = True Then TempData(40) = "X" Else TempData(40) = " "
                If .Monotonija = True Then TempData(41) = "X" Else TempData(41) = " "
                If .RadStojeci = True Then TempData(42) = "X" Else TempData(42) = " "
                If .UceSagibanje = True Then TempData(43) = "X" Else TempData(43) = " "
                If .Podvlacenje = True Then TempData(44) = "X" Else TempData(44) = " "
                If .RadSjedeci = True Then TempData(45) = "X" Else TempData(45) = " "
                If .ZakTrupa = True Then TempData(46) = "X" Else TempData(46) = " "
                If .Balansiranje = True Then TempData(47) = "X" Else TempData(47) = " "
                If .UPokretu = True Then TempData(48) = "X" Else TempData(48) = " "
                If .Klecanje = True Then TempData(49) = "X" Else TempData(49) = " "
                If .UspLjestvama = True Then TempData(50) = "X" Else TempData(50) = " "
                If .Kombinirano = True Then TempData(51) = "X" Else TempData(51) = " "
                If .Cucanje = True Then TempData(52) = "X" Else TempData(52) = " "
                If .UspStepenicama = True Then TempData(53) = "X" Else TempData(53) = " "
                If .DizTereta = True Then TempData(54) = "X" Else TempData(54) = " "
                TempData(55) = .KGDizTereta
                If .PreTereta = True Then TempData(56) = "X" Else TempData(56) = " "
                TempData(57) = .KGPreTereta
                If .GurTereta = True Then TempData(58) = "X" Else TempData(58) = " "
                TempData(59) = .KGGurTereta
                If .VidNaDaljinu = True Then TempData(60) = "X" Else TempData(60) = " "
                If .VidNaBlizinu = True Then TempData(61) = "X" Else TempData(61) = " "
                If .RasBoja = True Then TempData(62) = "X" Else TempData(62) = " "
                If .DobSluh = True Then TempData(63) = "X" Else TempData(63) = " "
                If .JasGovor = True Then TempData(64) = "X" Else TempData(64) = " "
                If .VisTemperatura = True Then TempData(65) = "X" Else TempData(65) = " "
                If .VisVlaznost = True Then TempData(66) = "X" Else TempData(66) = " "
                If .PovAtmTlak = True Then TempData(67) = "X" Else TempData(67) = " "
                If .NisTemperatura = True Then TempData(68) = "X" Else TempData(68) = " "
                If .VibPoda = True Then TempData(69) = "X" Else TempData(69) = " "
                If .VibStrIliAlata = True Then TempData(70) = "X" Else TempData(70) = " "
                If .Prasina = True Then TempData(71) = "X" Else TempData(71) = " "
                If .Buka = True Then TempData(72) = "X" Else TempData(72) = " "
                If .PovIzlOzljedama = True Then TempData(73) = "X" Else TempData(73) = " "
                If .NeiZracenja = True Then TempData(74) = "X" Else TempData(74) = " "
                If .IonZracenja = True Then TempData(75) = "X" Else TempData(75) = " "
                TempData(76) = .KemTvari
                TempData(77) = .BioStetnosti
            End With
        End If
        Return TempData
    End Function

    '--Zapisnik o ospozobljavanju-------------------------------------------------------------------------------
    Public Function ZOaData(ByVal actZapOOsp As clsZapOOsp) As String()
        ' Slot 2 prints Prezime, OceIme and Ime, separated by a comma and a space.
        On Error Resume Next
        Dim TempData(3) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                TempData(0) = actProject.NazTvrtke
                TempData(1) = actProject.UliIBroj & ", " & actProject.PosBroj & " " & actProject.Mjesto
                ' With all three name parts empty, the slot still holds a comma, a space, a comma
                ' and a space from the separators.
                TempData(2) = .Prezime & ", " & .OceIme & ", " & .Ime
                TempData(3) = .NazRadMjePoslova
            End With
        End If
        Return TempData
    End Function
    Public Function ZObData(ByVal actZapOOsp As clsZapOOsp) As String()
        ' Fourteen slots. Slot 0 holds the first ticked hazard box, slot 1 holds SadPitanja and
        ' slot 2 holds DA or NE. Slots 3 to 13 take the other ticked boxes. Any box that is not
        ' placed leaves its slot as Nothing, and with no box ticked, slots 0 and 3 to 13 all stay
        ' Nothing.
        On Error Resume Next
        Dim TempData(13) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                ' Each ElseIf repeats the False tests of every earlier box, which the ElseIf chain
                ' already implies. The effect is that slot 0 gets the first ticked box in this
                ' order: NeoOprISreRada, MehOpaPriTraIOdPada, OpaOdEleStruje,
                ' OpaOdPraTeParaIPlinova, OpaPriRukOpaRadTvarima, OpaOdBukeIIliVibracija,
                ' OpaOdNeoMikUvjeta, OpaOdNepRasBliIOdsjaja, OpaOdSteZracenja,
                ' OpaOdPozIEksplozije, BioOpaRizZaraze, TezTjeRadIRadUNefPolTijela.
                If .chkbOpaOdNeoOprISreRada = True Then
                    TempData(0) = "Opasnosti od neodgovarajuće opreme i sredstava rada"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = True Then
                    TempData(0) = "Mehaničke opasnosti pri transportu i od pada"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = True Then
                    TempData(0) = "Opasnosti od električne struje"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = True Then
                    TempData(0) = "Opasnosti od prašine te para i plinova"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = True Then
                    TempData(0) = "Opasnosti pri rukovanju opasnim radnim tvarima"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = True Then
                    TempData(0) = "Opasnosti od buke i/ili vibracija"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = True Then
                    TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = False And .chkbOpaOdNepRasBliIOdsjaja = True Then
                    TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = False And .chkbOpaOdNepRasBliIOdsjaja = False _
                    And .chkbOpaOdSteZracenja = True Then
                    TempData(0) = "Opasnosti od štetnih zračenja"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = False And .chkbOpaOdNepRasBliIOdsjaja = False _
                    And .chkbOpaOdSteZracenja = False And .chkbOpaOdPozIEksplozije = True Then
                    TempData(0) = "Opasnosti od požara i eksplozije"
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = False And .chkbOpaOdNepRasBliIOdsjaja = False _
                    And .chkbOpaOdSteZracenja = False And .chkbOpaOdPozIEksplozije = False And .chkbBioOpaRizZaraze = True Then
                    TempData(0) = "Biološke opasnosti - rizici zaraze"
                ' Example: with only TezTjeRadIRadUNefPolTijela ticked, every earlier test is
                ' False and slot 0 takes its text. Its block at the end then finds that text in
                ' slot 0 and writes nothing.
                ElseIf .chkbOpaOdNeoOprISreRada = False And .chkbMehOpaPriTraIOdPada = False And .chkbOpaOdEleStruje = False And .chkbOpaOdPraTeParaIPlinova = False _
                    And .chkbOpaPriRukOpaRadTvarima = False And .chkbOpaOdBukeIIliVibracija = False And .chkbOpaOdNeoMikUvjeta = False And .chkbOpaOdNepRasBliIOdsjaja = False _
                    And .chkbOpaOdSteZracenja = False And .chkbOpaOdPozIEksplozije = False And .chkbBioOpaRizZaraze = False And .chkbTezTjeRadIRadUNefPolTijela = True Then
                    TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                End If
                ' Slot 2 holds DA only when Da is True. Any other state prints NE, so this slot is
                ' never Nothing once the record exists.
                TempData(1) = .SadPitanja
                If .Da = True Then
                    TempData(2) = "DA"
                Else
                    TempData(2) = "NE"
                End If
                ' From here on, each ticked box is offered to slots 3, 4, 5 and so on in turn. A
                ' slot is written when it does not already hold the text of an earlier box, and
                ' the box's own text is not yet in slot 0 or a lower slot. Once written, the later
                ' checks of the same block see that text and write nothing more. For example, with
                ' only the electric and the noise boxes ticked, slot 0 gets the electric text, the
                ' electric block writes nothing, and the noise block writes slot 3 only. Every
                ' check compares whole label texts, so a change to a label must be repeated in
                ' every comparison that names it.
                If .chkbMehOpaPriTraIOdPada = True Then If Not TempData(0) = "Mehaničke opasnosti pri transportu i od pada" Then TempData(3) = "Mehaničke opasnosti pri transportu i od pada"
                ' OpaOdNeoOprISreRada has no block of its own because, when ticked, it is always
                ' the slot 0 entry. MehOpaPriTraIOdPada can only reach slot 3, since slot 0 is the
                ' only place an earlier box can sit.
                If .chkbOpaOdEleStruje = True Then
                    ' Example with NeoOprISreRada, MehOpaPriTraIOdPada and OpaOdEleStruje ticked:
                    ' slot 0 holds the equipment text and slot 3 the mechanical text. This check
                    ' skips, and the next line writes the electric text to slot 4.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(0) = "Opasnosti od električne struje" Then _
                        TempData(3) = "Opasnosti od električne struje"
                    ' This runs after the line above, so it writes slot 4 only when that line left
                    ' the electric text out of slot 3.
                    If Not TempData(0) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od električne struje" Then TempData(4) = "Opasnosti od električne struje"
                End If
                If .chkbOpaOdPraTeParaIPlinova = True Then
                    ' The slot 3 test lists every earlier text that could already be in slot 3.
                    ' Each later block adds one more text to this list.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(0) = "Opasnosti od prašine te para i plinova" Then _
                        TempData(3) = "Opasnosti od prašine te para i plinova"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(0) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti od prašine te para i plinova" Then TempData(4) = "Opasnosti od prašine te para i plinova"
                    ' Example with the first four boxes ticked: slots 0, 3 and 4 hold the
                    ' equipment, mechanical and electric texts. The two lines above skip, and this
                    ' line writes slot 5. The last check of each block does not test its own
                    ' slot's content, because no earlier box can reach that slot.
                    If Not TempData(0) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti od prašine te para i plinova" Then TempData(5) = "Opasnosti od prašine te para i plinova"
                End If
                If .chkbOpaPriRukOpaRadTvarima = True Then
                    ' Example with only MehOpaPriTraIOdPada and OpaPriRukOpaRadTvarima ticked:
                    ' slot 0 is mechanical, and this first check writes the handling text to slot
                    ' 3. The next three checks see it there and skip.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(0) = "Opasnosti pri rukovanju opasnim radnim tvarima" Then TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(0) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" Then TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(0) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" Then TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima"
                    ' With the first five boxes all ticked, this line is the one that runs, and
                    ' slots 3 to 6 end up holding the mechanical, electric, dust and handling
                    ' texts in that order.
                    If Not TempData(0) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" Then TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima"
                End If

                ' The k-th box in the order, counting the first as 0, can reach at most slot k +
                ' 2. That is why each block has one more check than the block before it.
                If .chkbOpaOdBukeIIliVibracija = True Then
                    ' Example with only OpaPriRukOpaRadTvarima and OpaOdBukeIIliVibracija ticked:
                    ' slot 0 is the handling text, so that block writes nothing, and this check
                    ' puts the noise text in slot 3.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(0) = "Opasnosti od buke i/ili vibracija" Then _
                        TempData(3) = "Opasnosti od buke i/ili vibracija"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(0) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" Then TempData(4) = "Opasnosti od buke i/ili vibracija"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(0) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" Then TempData(5) = "Opasnosti od buke i/ili vibracija"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(0) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" Then TempData(6) = "Opasnosti od buke i/ili vibracija"
                    ' Slot 7 can only be reached by this box and the later ones, so this check
                    ' tests only whether the noise text is already placed.
                    If Not TempData(0) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" Then TempData(7) = "Opasnosti od buke i/ili vibracija"
                End If

                If .chkbOpaOdNeoMikUvjeta = True Then
                    ' Each slot test lists only texts that can reach that slot. Slot 4 omits the
                    ' mechanical text, which stops at slot 3, and slot 5 omits the electric text,
                    ' which stops at slot 4.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then _
                        TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                    ' Slot 8 is first reachable from this block. With the first seven boxes
                    ' ticked, this line writes slot 8.
                    If Not TempData(0) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" Then TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta"
                End If

                If .chkbOpaOdNepRasBliIOdsjaja = True Then
                    ' Example with only OpaOdNeoMikUvjeta and OpaOdNepRasBliIOdsjaja ticked: slot
                    ' 0 holds the microclimate text, and this check puts the lighting text in slot
                    ' 3.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then _
                        TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    If Not TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                    ' With the first eight boxes ticked, slots 3 to 8 are taken by earlier boxes
                    ' and this line writes slot 9.
                    If Not TempData(0) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" Then TempData(9) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
                End If

                If .chkbOpaOdSteZracenja = True Then
                    ' Example with only OpaOdSteZracenja and OpaOdPozIEksplozije ticked: slot 0
                    ' holds the radiation text, this block writes nothing, and the fire block
                    ' below puts its text in slot 3.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" Then TempData(3) = "Opasnosti od štetnih zračenja"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" Then TempData(4) = "Opasnosti od štetnih zračenja"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" Then TempData(5) = "Opasnosti od štetnih zračenja"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od štetnih zračenja" Then TempData(6) = "Opasnosti od štetnih zračenja"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od štetnih zračenja" Then TempData(7) = "Opasnosti od štetnih zračenja"
                    If Not TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(7) = "Opasnosti od štetnih zračenja" Then TempData(8) = "Opasnosti od štetnih zračenja"
                    If Not TempData(9) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(7) = "Opasnosti od štetnih zračenja" And Not TempData(8) = "Opasnosti od štetnih zračenja" Then TempData(9) = "Opasnosti od štetnih zračenja"
                    ' Slot 10 is first reachable here and is written only when all nine earlier
                    ' boxes are ticked.
                    If Not TempData(0) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(7) = "Opasnosti od štetnih zračenja" And Not TempData(8) = "Opasnosti od štetnih zračenja" And Not TempData(9) = "Opasnosti od štetnih zračenja" Then TempData(10) = "Opasnosti od štetnih zračenja"
                End If

                If .chkbOpaOdPozIEksplozije = True Then
                    ' The slot 3 list now names eight earlier texts. A renamed label must be
                    ' changed in each of these lists as well as where the text is assigned.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" Then TempData(3) = "Opasnosti od požara i eksplozije"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And _
                        Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" Then TempData(4) = "Opasnosti od požara i eksplozije"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" Then TempData(5) = "Opasnosti od požara i eksplozije"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" Then TempData(6) = "Opasnosti od požara i eksplozije"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(7) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Opasnosti od požara i eksplozije" Then TempData(7) = "Opasnosti od požara i eksplozije"
                    If Not TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(8) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(7) = "Opasnosti od požara i eksplozije" Then TempData(8) = "Opasnosti od požara i eksplozije"
                    If Not TempData(9) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(9) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(7) = "Opasnosti od požara i eksplozije" And Not TempData(8) = "Opasnosti od požara i eksplozije" Then TempData(9) = "Opasnosti od požara i eksplozije"
                    If Not TempData(10) = "Opasnosti od štetnih zračenja" And Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(7) = "Opasnosti od požara i eksplozije" And Not TempData(8) = "Opasnosti od požara i eksplozije" And Not TempData(9) = "Opasnosti od požara i eksplozije" Then TempData(10) = "Opasnosti od požara i eksplozije"
                    ' Slot 11 is reached only when all ten earlier boxes are ticked and this one
                    ' is too.
                    If Not TempData(0) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(7) = "Opasnosti od požara i eksplozije" And Not TempData(8) = "Opasnosti od požara i eksplozije" And Not TempData(9) = "Opasnosti od požara i eksplozije" And Not TempData(10) = "Opasnosti od požara i eksplozije" Then _
                        TempData(11) = "Opasnosti od požara i eksplozije"
                End If

                If .chkbBioOpaRizZaraze = True Then
                    ' Example with only the first and this box ticked: slot 0 holds the equipment
                    ' text, and this check writes the biological text to slot 3.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" Then TempData(3) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" Then TempData(4) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" Then TempData(5) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" Then TempData(6) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(7) = "Opasnosti od štetnih zračenja" And Not TempData(7) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" Then TempData(7) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(8) = "Opasnosti od štetnih zračenja" And Not TempData(8) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" Then TempData(8) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(9) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(9) = "Opasnosti od štetnih zračenja" And Not TempData(9) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" And Not TempData(8) = "Biološke opasnosti - rizici zaraze" Then TempData(9) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(10) = "Opasnosti od štetnih zračenja" And Not TempData(10) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" And Not TempData(8) = "Biološke opasnosti - rizici zaraze" And Not TempData(9) = "Biološke opasnosti - rizici zaraze" Then TempData(10) = "Biološke opasnosti - rizici zaraze"
                    If Not TempData(11) = "Opasnosti od požara i eksplozije" And Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" And Not TempData(8) = "Biološke opasnosti - rizici zaraze" And Not TempData(9) = "Biološke opasnosti - rizici zaraze" And Not TempData(10) = "Biološke opasnosti - rizici zaraze" Then TempData(11) = "Biološke opasnosti - rizici zaraze"
                    ' With the first eleven boxes ticked, slots 3 to 11 are taken, and this line
                    ' writes slot 12.
                    If Not TempData(0) = "Biološke opasnosti - rizici zaraze" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" And Not TempData(8) = "Biološke opasnosti - rizici zaraze" And Not TempData(9) = "Biološke opasnosti - rizici zaraze" And Not TempData(10) = "Biološke opasnosti - rizici zaraze" And Not TempData(11) = "Biološke opasnosti - rizici zaraze" Then _
                        TempData(12) = "Biološke opasnosti - rizici zaraze"
                End If

                ' This is the last block. Its highest slot, 13, is the upper bound of TempData, so
                ' another box would need a larger array and one more check in every block.
                If .chkbTezTjeRadIRadUNefPolTijela = True Then
                    ' The slot 3 test here lists all ten texts from earlier blocks, one for each
                    ' earlier box except NeoOprISreRada, which is only ever in slot 0.
                    If Not TempData(3) = "Mehaničke opasnosti pri transportu i od pada" And Not TempData(3) = "Opasnosti od električne struje" And Not TempData(3) = "Opasnosti od prašine te para i plinova" And Not TempData(3) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(3) = "Opasnosti od buke i/ili vibracija" And Not TempData(3) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(3) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(3) = "Opasnosti od štetnih zračenja" And Not TempData(3) = "Opasnosti od požara i eksplozije" And Not TempData(3) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(4) = "Opasnosti od električne struje" And Not TempData(4) = "Opasnosti od prašine te para i plinova" And Not TempData(4) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(4) = "Opasnosti od buke i/ili vibracija" And Not TempData(4) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(4) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(4) = "Opasnosti od štetnih zračenja" And Not TempData(4) = "Opasnosti od požara i eksplozije" And Not TempData(4) = "Biološke opasnosti - rizici zaraze" And _
                        Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(5) = "Opasnosti od prašine te para i plinova" And Not TempData(5) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(5) = "Opasnosti od buke i/ili vibracija" And Not TempData(5) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(5) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(5) = "Opasnosti od štetnih zračenja" And Not TempData(5) = "Opasnosti od požara i eksplozije" And Not TempData(5) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(6) = "Opasnosti pri rukovanju opasnim radnim tvarima" And Not TempData(6) = "Opasnosti od buke i/ili vibracija" And Not TempData(6) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(6) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(6) = "Opasnosti od štetnih zračenja" And Not TempData(6) = "Opasnosti od požara i eksplozije" And Not TempData(6) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(7) = "Opasnosti od buke i/ili vibracija" And Not TempData(7) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(7) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(7) = "Opasnosti od štetnih zračenja" And Not TempData(7) = "Opasnosti od požara i eksplozije" And Not TempData(7) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(8) = "Opasnosti od neodgovorajućih mikroklimatskih uvjeta" And Not TempData(8) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(8) = "Opasnosti od štetnih zračenja" And Not TempData(8) = "Opasnosti od požara i eksplozije" And Not TempData(8) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(9) = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja" And Not TempData(9) = "Opasnosti od štetnih zračenja" And Not TempData(9) = "Opasnosti od požara i eksplozije" And Not TempData(9) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(9) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(10) = "Opasnosti od štetnih zračenja" And Not TempData(10) = "Opasnosti od požara i eksplozije" And Not TempData(10) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(9) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(10) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(11) = "Opasnosti od požara i eksplozije" And Not TempData(11) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(9) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(10) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(11) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    If Not TempData(12) = "Biološke opasnosti - rizici zaraze" And Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(9) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(10) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(11) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(12) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                    ' With all twelve boxes ticked, slot 0 holds the equipment text, slots 3 to 12
                    ' hold the next ten in order, and this line writes the last text to slot 13.
                    If Not TempData(0) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(3) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(4) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(5) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(6) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(7) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(8) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(9) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(10) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(11) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" And Not TempData(12) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela" Then TempData(13) = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function ZOb1Data(ByVal actZapOOsp As clsZapOOsp) As String()
        ' TeoProObaJe is printed given name first. Funkcija comes from the record itself, not from
        ' that person.
        On Error Resume Next
        Dim TempData(2) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                TempData(0) = .DatObaTeoProvjere
                TempData(1) = .TeoProObaJe.Ime & " " & .TeoProObaJe.Prezime
                TempData(2) = .Funkcija
            End With
        End If
        Return TempData
    End Function
    Public Function ZOcData(ByVal actZapOOsp As clsZapOOsp) As String()
        ' Each of the eight questions has three flags, tested in the order Da, Ne, Neprimjenjivo.
        ' If several are set, the last one tested decides. With none set, the slot stays Nothing.
        On Error Resume Next
        Dim TempData(7) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                If .Da1 = True Then TempData(0) = "DA"
                ' Example: Da1 and Ne1 both True give NE in slot 0, because the Ne test runs after
                ' the Da test.
                If .Ne1 = True Then TempData(0) = "NE"
                If .Neprimjenjivo1 = True Then TempData(0) = "neprimjenjivo"
                If .Da2 = True Then TempData(1) = "DA"
                If .Ne2 = True Then TempData(1) = "NE"
                If .Neprimjenjivo2 = True Then TempData(1) = "neprimjenjivo"
                If .Da3 = True Then TempData(2) = "DA"
                If .Ne3 = True Then TempData(2) = "NE"
                If .Neprimjenjivo3 = True Then TempData(2) = "neprimjenjivo"
                If .Da4 = True Then TempData(3) = "DA"
                If .Ne4 = True Then TempData(3) = "NE"
                If .Neprimjenjivo4 = True Then TempData(3) = "neprimjenjivo"
                If .Da5 = True Then TempData(4) = "DA"
                If .Ne5 = True Then TempData(4) = "NE"
                If .Neprimjenjivo5 = True Then TempData(4) = "neprimjenjivo"
                If .Da6 = True Then TempData(5) = "DA"
                If .Ne6 = True Then TempData(5) = "NE"
                If .Neprimjenjivo6 = True Then TempData(5) = "neprimjenjivo"
                If .Da7 = True Then TempData(6) = "DA"
                If .Ne7 = True Then TempData(6) = "NE"
                If .Neprimjenjivo7 = True Then TempData(6) = "neprimjenjivo"
                If .Da8 = True Then TempData(7) = "DA"
                If .Ne8 = True Then TempData(7) = "NE"
                If .Neprimjenjivo8 = True Then TempData(7) = "neprimjenjivo"
            End With
        End If
        Return TempData
    End Function
    Public Function ZOc1Data(ByVal actZapOOsp As clsZapOOsp) As String()
        ' Here the function comes from PraProObaJeNepRukovoditelj, unlike ZOb1Data, where it is a
        ' field of the record.
        On Error Resume Next
        Dim TempData(3) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                TempData(0) = .DatObaPraProvjere
                TempData(1) = .PraProObaJeNepRukovoditelj.Ime & " " & .PraProObaJeNepRukovoditelj.Prezime
                TempData(2) = .PraProObaJeNepRukovoditelj.Funkcija
                TempData(3) = .NazRadMjePoslova
            End With
        End If
        Return TempData
    End Function
    Public Function ZOc2Data(ByVal actZapOOsp As clsZapOOsp) As String()
        ' Je False prints NIJE. StrZasNaRadu is printed given name first.
        On Error Resume Next
        Dim TempData(1) As String
        If actZapOOsp IsNot Nothing Then
            With actZapOOsp
                If .Je = True Then TempData(0) = "JE" Else TempData(0) = "NIJE"
                TempData(1) = .StrZasNaRadu.Ime & " " & .StrZasNaRadu.Prezime
            End With
        End If
        Return TempData
    End Function

    '--------------------------------------------------------------------------------------------------------
    Public Function RRadniciData(ByVal actRadnik As clsRadnik) As String()
        ' Summary row. Slots 2 and 3 come from the last item of ZdrSposobnosti, and an empty or
        ' Nothing list leaves them unset. The other summary methods below take the last item of
        ' their own list the same way.
        On Error Resume Next
        Dim TempData(3) As String
        If actRadnik IsNot Nothing Then
            With actRadnik
                TempData(0) = .Ime & " " & .Prezime
                TempData(1) = .OrgJedinica
                If .ZdrSposobnosti IsNot Nothing Then
                    If .ZdrSposobnosti.Count > 0 Then
                        ' Inside this nested With, Opis and the date are read from the last
                        ' ZdrSposobnosti item, while slots 0 and 1 above come from the worker.
                        With .ZdrSposobnosti.Item(.ZdrSposobnosti.Count - 1)
                            TempData(2) = .Opis
                            TempData(3) = .DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RStrIUreSPovOpasnostimaData(ByVal actStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima) As String()
        ' Slots 2 and 3 come from the last item of PodOIspitivanju.
        On Error Resume Next
        Dim TempData(3) As String
        If actStrojIUreSPovOpasnostima IsNot Nothing Then
            With actStrojIUreSPovOpasnostima
                TempData(0) = .NazStrUredaja1
                TempData(1) = .SmjStrUredaja1
                If .PodOIspitivanju IsNot Nothing Then
                    If .PodOIspitivanju.Count > 0 Then
                        With .PodOIspitivanju.Item(.PodOIspitivanju.Count - 1)
                            TempData(2) = .Opis1
                            TempData(3) = .DatPonIspitivanja1
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' This is the same four-slot summary for the other machines, reading NazStrUredaja2,
    ''' SmjStrUredaja2 and the fields ending in 2 of the last test.
    ''' </summary>
    Public Function ROstStrIUredajiData(ByVal actOstStrIUredaj As clsOstStrIUredaj) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actOstStrIUredaj IsNot Nothing Then
            With actOstStrIUredaj
                TempData(0) = .NazStrUredaja2
                TempData(1) = .SmjStrUredaja2
                If .PodOIspitivanju IsNot Nothing Then
                    If .PodOIspitivanju.Count > 0 Then
                        With .PodOIspitivanju.Item(.PodOIspitivanju.Count - 1)
                            TempData(2) = .Opis2
                            TempData(3) = .DatPonIspitivanja2
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function REleInstalacijeData(ByVal actEleInstalacija As clsEleInstalacija) As String()
        ' Slot 0 is a fixed label for the kind of installation. The next five methods use the same
        ' four-slot layout, each with its own label, and take dates from the last item of
        ' Ispitivanja.
        On Error Resume Next
        Dim TempData(3) As String
        If actEleInstalacija IsNot Nothing Then
            With actEleInstalacija
                TempData(0) = "Električna instalacija"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RGroInstalacijeData(ByVal actGroInstalacija As clsGroInstalacija) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actGroInstalacija IsNot Nothing Then
            With actGroInstalacija
                TempData(0) = "Gromobranska instalacija"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RPliInstalacijeData(ByVal actPliInstalacija As clsPliInstalacija) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actPliInstalacija IsNot Nothing Then
            With actPliInstalacija
                TempData(0) = "Plinska instalacija"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RStaSusZaDojDetIGasPozaraData(ByVal actStaSusZaDojDetIGasPozara As clsStaSusZaDojDetIGasPozara) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actStaSusZaDojDetIGasPozara IsNot Nothing Then
            With actStaSusZaDojDetIGasPozara
                TempData(0) = "Stabilni sustav za dojavu, detekciju i gašenje požara"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RProRasvjetaData(ByVal actProRasvjeta As clsProRasvjeta) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actProRasvjeta IsNot Nothing Then
            With actProRasvjeta
                TempData(0) = "Protupanična rasvjeta"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    Public Function RStaElektricitetData(ByVal actStaElektricitet As clsStaElektricitet) As String()
        On Error Resume Next
        Dim TempData(3) As String
        If actStaElektricitet IsNot Nothing Then
            With actStaElektricitet
                TempData(0) = "Statički elektricitet"
                TempData(1) = .ObjProstor
                If .Ispitivanja IsNot Nothing Then
                    If .Ispitivanja.Count > 0 Then
                        With .Ispitivanja.Item(.Ispitivanja.Count - 1)
                            TempData(2) = .DatObaIspitivanja
                            TempData(3) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Three slots: Oznaka, Smjestaj, and the next due date after the last TriMjeseca check in list
    ''' order.
    ''' </summary>
    Public Function RVatAparatRPData(ByVal actVatAparat As clsVatAparat) As String()
        On Error Resume Next
        Dim TempData(2) As String
        If actVatAparat IsNot Nothing Then
            With actVatAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        Dim prov As clsProvjera = .Provjere.Item(.Provjere.Count - 1)
                        For Each prov In .Provjere
                            If prov.TriMjeseca = True Then
                                Dim d As DateTime
                                Date.TryParse(prov.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                                ' Val("3") * 30 is 90 days, the same interval as VAEKdData. Each
                                ' TriMjeseca check in the loop overwrites slot 2, so the last such
                                ' check in Provjere order decides. With no such check, slot 2
                                ' stays Nothing.
                                Dim dat As Double = d.ToOADate + (Val("3") * 30)
                                TempData(2) = Date.FromOADate(dat)
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Three slots: Oznaka, Smjestaj, and the next due date after the last DvaMjeseci check.
    ''' </summary>
    Public Function RVatAparatPPData(ByVal actVatAparat As clsVatAparat) As String()
        On Error Resume Next
        Dim TempData(2) As String
        If actVatAparat IsNot Nothing Then
            With actVatAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        Dim prov As clsProvjera = .Provjere.Item(.Provjere.Count - 1)
                        For Each prov In .Provjere
                            If prov.DvaMjeseci = True Then
                                Dim d As DateTime
                                Date.TryParse(prov.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                                ' Val("1") * 365 is 365 days, the same interval as VAEKcData. The
                                ' last DvaMjeseci check in Provjere order decides slot 2.
                                Dim dat As Double = d.ToOADate + (Val("1") * 365)
                                TempData(2) = Date.FromOADate(dat)
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Three slots: Oznaka, Smjestaj, and the next due date after the last PetGodina check.
    ''' </summary>
    Public Function RVatAparatKPData(ByVal actVatAparat As clsVatAparat) As String()
        On Error Resume Next
        Dim TempData(2) As String
        If actVatAparat IsNot Nothing Then
            With actVatAparat
                TempData(0) = .Oznaka
                TempData(1) = .Smjestaj
                If .Provjere IsNot Nothing Then
                    If .Provjere.Count > 0 Then
                        Dim prov As clsProvjera = .Provjere.Item(.Provjere.Count - 1)
                        For Each prov In .Provjere
                            If prov.PetGodina = True Then
                                Dim d As DateTime
                                Date.TryParse(prov.DatProvjere, New Globalization.CultureInfo("hr-HR"), Globalization.DateTimeStyles.None, d)
                                ' Val("5") * 365 is 1825 days, the same interval as VAEKbData. The
                                ' last PetGodina check in Provjere order decides slot 2.
                                Dim dat As Double = d.ToOADate + (Val("5") * 365)
                                TempData(2) = Date.FromOADate(dat)
                            End If
                        Next
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
    ''' <summary>
    ''' Three slots: the workplace name, then the description and next test date from the last item
    ''' of PodOIspitivanju. Unlike the installation summaries, there is no fixed label.
    ''' </summary>
    Public Function RRadOkolisData(ByVal actRadOkolis As clsRadOkolis) As String()
        On Error Resume Next
        Dim TempData(2) As String
        If actRadOkolis IsNot Nothing Then
            With actRadOkolis
                TempData(0) = .NazRadProIliRadProstora
                If .PodOIspitivanju IsNot Nothing Then
                    If .PodOIspitivanju.Count > 0 Then
                        With .PodOIspitivanju.Item(.PodOIspitivanju.Count - 1)
                            TempData(1) = .Opis1
                            TempData(2) = .DatPonIspitivanja
                        End With
                    End If
                End If
            End With
        End If
        Return TempData
    End Function
End Class
