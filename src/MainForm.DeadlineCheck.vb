' Builds a plain-text report of upcoming and overdue inspections for the active project. It covers
' workers' health checks, machines, several kinds of installations, fire extinguishers and work
' environments. ProvjeriRokove first resets and shows txtInfo, then walks actProject's collections
' section by section, each section switched on by a Group key or by "sve". Every flagged item adds
' one line to a single string, which the method returns. Most sections read the last inspection
' record of an item and compare its next-inspection date with today, while the extinguisher passes
' search for the last check of one kind and add a fixed interval to its date.
Option Compare Text
Partial Public Class MainForm
    Inherits Form

#Region " FUNKCIJE ZA PROVJERU ISTEKA ROKOVA "

    ''' <summary>
    ''' Provjerava rokove nadolazećih pregleda.
    ''' </summary>
    Public Function ProvjeriRokove(ByVal nDays As Integer, ByVal Group As String) As String

        ' Čisti info.

        txtInfo.Clear()
        ' The info box is cleared and made visible before any text is built, so it shows as an
        ' empty area of height 360. The report itself is not written to txtInfo here; it reaches
        ' the caller only as the return value.
        txtInfo.Visible = True
        txtInfo.Height = 360

        ' Deklaracije.

        Dim sPrint As String = ""
        ' Today is read once, so every section measures against the same day even if building the
        ' report runs past midnight. The local name shadows the VB Today property inside this
        ' method.
        Dim Today As DateTime = Now.Date
        ' PonovnoIspitivanje is reused for every item. DateTime.TryParse always overwrites it and
        ' sets DateTime.MinValue when the text does not parse, so no date carries over from the
        ' previous item.
        Dim PonovnoIspitivanje As DateTime = Now.Date
        Dim DateProizvodnje As DateTime = Now.Date
        ' GodMjRazlika holds the days from Today to the next inspection. A positive value means
        ' the inspection is still ahead, zero means it is due today and a negative value means it
        ' is overdue by that many days.
        Dim GodMjRazlika As Integer = 0

        Dim DaniRazlika As Integer = 0         ' Razlika u danima koja se primjenjuje za izračun 

        ' Csize is the width argument passed to Strings.bvbAFAddAtEnd for both the item label and
        ' the status text on every report line.
        Dim Csize As Integer = 50

        ' sep is written above and below every section title line to frame the banner.
        Dim sep As String = "######################################################################################################################################################"

#Region " RADNICI "

        ' A Like pattern with no wildcard characters acts as whole-string equality, and Option
        ' Compare Text makes it case-insensitive, so "Radnici" or "SVE" also match. "sve" turns on
        ' every section. A Group that matches no key leaves the report without any text.
        If (Group Like "radnici" Or Group Like "sve") Then

            ' This section assigns sPrint instead of appending to it, so it always starts the
            ' report. Every later section prefixes its banner with line breaks, so a report
            ' without the workers section begins with those breaks.
            sPrint = sep
            sPrint = sPrint + vbCrLf + "#                                                           RADNICI - ZDRAVSTVENI PREGLEDI                                                           #"
            sPrint = sPrint + vbCrLf + sep

            For Each Radnik As clsRadnik In actProject.Radnici

                ' GodMjRazlika is reset for each worker so that a value from the previous worker
                ' is not reused.
                GodMjRazlika = 0

                ' A worker with no health-ability list, or with an empty one, produces no line at
                ' all. The machine and installation sections instead print a not-performed line in
                ' that case.
                If Not Radnik.ZdrSposobnosti Is Nothing Then

                    If Radnik.ZdrSposobnosti.Count > 0 Then

                        ' Only the last entry of the list is examined, and its
                        ' DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika is taken as the worker's current
                        ' deadline.
                        Dim l_clsZdrSposobnost As clsZdrSposobnost = Radnik.ZdrSposobnosti(Radnik.ZdrSposobnosti.Count - 1)

                        ' If the stored text is not a valid date, PonovnoIspitivanje becomes
                        ' DateTime.MinValue. GodMjRazlika then turns into a very large negative
                        ' count, and the worker is listed as overdue by that many days.
                        DateTime.TryParse(l_clsZdrSposobnost.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika, PonovnoIspitivanje)

                        ' DateDiff with DateInterval.Day counts calendar days from Today to the
                        ' deadline. A deadline 12 days ahead gives 12, and one 3 days past gives
                        ' -3.
                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        ' The bound is strict. With nDays = 30, a deadline 29 days ahead is listed
                        ' and one exactly 30 days ahead is not. With nDays = 0 only overdue
                        ' deadlines appear, not ones falling today.
                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                ' For an overdue deadline, Math.Abs turns -3 into 3, so the line
                                ' reads expired 3 days ago. In the workers lines the number sits
                                ' between two tabs after the status column.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(Radnik.Ime + " " + Radnik.Prezime, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Zdravstvena sposobnost/Rok pregleda istekao prije ", Csize) + vbTab + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                ' A deadline due today lands here, because GodMjRazlika is 0, so
                                ' it is reported as due in 0 days whenever nDays is positive.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(Radnik.Ime + " " + Radnik.Prezime, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Zdravstvena sposobnost/Rok pregleda za ", Csize) + vbTab + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    End If

                End If

            Next Radnik

        End If

#End Region

#Region " STROJEVI I UREĐAJI S POVEĆANIM OPASNOSTIMA "

        ' Machines with increased hazards follow the same last-record rule as workers, reading
        ' DatPonIspitivanja1 from the final record in PodOIspitivanju.
        If (Group Like "strojevi" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            ' The title line ends with its own line break, so sep is appended directly after it
            ' without another vbCrLf.
            sPrint = sPrint + vbCrLf + "#                                          STROJEVI I UREĐAJI S POVEĆANIM OPASNOSTIMA - PONOVNA ISPITIVANJA                                          #" + vbCrLf
            sPrint = sPrint + sep


            For Each StrojUPO As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima

                GodMjRazlika = 0

                ' In this section a missing list and an empty list both lead to the same
                ' not-performed line. A machine without any recorded inspection is therefore
                ' always listed, whatever the value of nDays.
                If Not StrojUPO.PodOIspitivanju Is Nothing Then

                    If StrojUPO.PodOIspitivanju.Count > 0 Then

                        Dim l_clsStrojUPOIspitivanje As clsStrIUreSPovOpaIspitivanje = StrojUPO.PodOIspitivanju(StrojUPO.PodOIspitivanju.Count - 1)

                        ' TryParse without a format provider uses the current culture, as do all
                        ' date fields read in this method. Stored dates must follow that culture's
                        ' order to be read correctly.
                        DateTime.TryParse(l_clsStrojUPOIspitivanje.DatPonIspitivanja1, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                ' Unlike the workers lines, no tab separates the status column
                                ' from the day count in the machine lines.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StrojUPO.NazStrUredaja1 + " " + StrojUPO.SmjStrUredaja1, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StrojUPO.NazStrUredaja1 + " " + StrojUPO.SmjStrUredaja1, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        ' The leading asterisk in this status text marks items that have no
                        ' inspection record at all, as opposed to items that have a dated record.
                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StrojUPO.NazStrUredaja1 + " " + StrojUPO.SmjStrUredaja1, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StrojUPO.NazStrUredaja1 + " " + StrojUPO.SmjStrUredaja1, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next StrojUPO


        End If

#End Region

#Region " OSTALI STROJEVI I UREĐAJI "

        ' The other machines and devices section repeats the machine logic but reads the fields
        ' ending in 2: DatPonIspitivanja2, NazStrUredaja2 and SmjStrUredaja2.
        If (Group Like "ostalistrojevi" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                   OSTALI STROJEVI I UREĐAJI - PONOVNA ISPITIVANJA                                                  #" + vbCrLf
            sPrint = sPrint + sep

            For Each OstStroj As clsOstStrIUredaj In actProject.OstStrIUredaji

                GodMjRazlika = 0

                If Not OstStroj.PodOIspitivanju Is Nothing Then

                    If OstStroj.PodOIspitivanju.Count > 0 Then

                        Dim l_clsOstStroj As clsOstStrIUreIspitivanje = OstStroj.PodOIspitivanju(OstStroj.PodOIspitivanju.Count - 1)

                        DateTime.TryParse(l_clsOstStroj.DatPonIspitivanja2, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(OstStroj.NazStrUredaja2 + " " + OstStroj.SmjStrUredaja2, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(OstStroj.NazStrUredaja2 + " " + OstStroj.SmjStrUredaja2, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(OstStroj.NazStrUredaja2 + " " + OstStroj.SmjStrUredaja2, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(OstStroj.NazStrUredaja2 + " " + OstStroj.SmjStrUredaja2, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next OstStroj

        End If

#End Region

#Region " ELEKTRIČNE INSTALACIJE "

        ' The single key "instalacije" switches on six consecutive sections: electrical, lightning
        ' protection, gas, fixed fire detection and extinguishing systems, anti-panic lighting and
        ' static electricity.
        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                    ELEKTRIČNE INSTALACIJE - PONOVNA ISPITIVANJA                                                    #" + vbCrLf
            sPrint = sPrint + sep

            For Each EInstalacija As clsEleInstalacija In actProject.EleInstalacije

                GodMjRazlika = 0

                If Not EInstalacija.Ispitivanja Is Nothing Then

                    If EInstalacija.Ispitivanja.Count > 0 Then

                        ' All six installation sections share clsIspitivanje records and read
                        ' DatPonIspitivanja from the last one. Only the label differs: it is built
                        ' from ObjProstor, with VrsPlina or VrsInstalacije added for the gas and
                        ' fixed-system sections.
                        Dim l_clsEleInstIspitivanje As clsIspitivanje = EInstalacija.Ispitivanja(EInstalacija.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsEleInstIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(EInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(EInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(EInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(EInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next EInstalacija

        End If

#End Region

#Region " GROMOBRANSKE INSTALACIJE "

        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                   GROMOBRANSKE INSTALACIJE - PONOVNA ISPITIVANJA                                                   #" + vbCrLf
            sPrint = sPrint + sep

            For Each GroInstalacija As clsGroInstalacija In actProject.GroInstalacije

                GodMjRazlika = 0

                If Not GroInstalacija.Ispitivanja Is Nothing Then

                    If GroInstalacija.Ispitivanja.Count > 0 Then

                        Dim l_clsGroInstIspitivanje As clsIspitivanje = GroInstalacija.Ispitivanja(GroInstalacija.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsGroInstIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(GroInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                ' In this branch the day count is joined to the status text before
                                ' the width is applied, so it lands inside that column and is
                                ' followed by a tab and the word dana. The overdue branch above
                                ' appends the count after the column instead.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(GroInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za " + Math.Abs(GodMjRazlika).ToString(), Csize) + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(GroInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(GroInstalacija.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next GroInstalacija

        End If

#End Region

#Region " PLINSKE INSTALACIJE "

        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                      PLINSKE INSTALACIJE - PONOVNA ISPITIVANJA                                                     #" + vbCrLf
            sPrint = sPrint + sep

            For Each PInstalacija As clsPliInstalacija In actProject.PliInstalacije

                GodMjRazlika = 0

                If Not PInstalacija.Ispitivanja Is Nothing Then

                    If PInstalacija.Ispitivanja.Count > 0 Then

                        Dim l_clsPliInstIspitivanje As clsIspitivanje = PInstalacija.Ispitivanja(PInstalacija.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsPliInstIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                ' The label joins ObjProstor and VrsPlina with a slash, so the gas
                                ' type is shown next to the space it belongs to.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(PInstalacija.ObjProstor + "/" + PInstalacija.VrsPlina, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(PInstalacija.ObjProstor + "/" + PInstalacija.VrsPlina, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(PInstalacija.ObjProstor + "/" + PInstalacija.VrsPlina, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(PInstalacija.ObjProstor + "/" + PInstalacija.VrsPlina, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next PInstalacija

        End If

#End Region

#Region " STABILNI SUSTAVI ZA DETEKCIJU I GAŠENJE POŽARA "

        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                        STABILNI SUSTAVI ZA DETEKCIJU I GAŠENJE POŽARA - PONOVNA ISPITIVANJA                                        #" + vbCrLf
            sPrint = sPrint + sep

            For Each StaSustav As clsStaSusZaDojDetIGasPozara In actProject.StaSustaviZaDojDetIGasPozara

                GodMjRazlika = 0

                If Not StaSustav.Ispitivanja Is Nothing Then

                    If StaSustav.Ispitivanja.Count > 0 Then

                        Dim l_clsStaSusIspitivanje As clsIspitivanje = StaSustav.Ispitivanja(StaSustav.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsStaSusIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                ' Fixed fire systems are labelled with the space and
                                ' VrsInstalacije joined by a slash, mirroring the gas section.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaSustav.ObjProstor + "/" + StaSustav.VrsInstalacije, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaSustav.ObjProstor + "/" + StaSustav.VrsInstalacije, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaSustav.ObjProstor + "/" + StaSustav.VrsInstalacije, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaSustav.ObjProstor + "/" + StaSustav.VrsInstalacije, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next StaSustav

        End If

#End Region

#Region " PROTUPANIČNA RASVJETA "

        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                     PROTUPANIČNA RASVJETA - PONOVNA ISPITIVANJA                                                    #" + vbCrLf
            sPrint = sPrint + sep

            For Each ProRasvjeta As clsProRasvjeta In actProject.ProRasvjete

                GodMjRazlika = 0

                If Not ProRasvjeta.Ispitivanja Is Nothing Then

                    If ProRasvjeta.Ispitivanja.Count > 0 Then

                        Dim l_clsProIspitivanje As clsIspitivanje = ProRasvjeta.Ispitivanja(ProRasvjeta.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsProIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                ' In the anti-panic lighting and static electricity lines the
                                ' count is followed directly by " dana", without a tab before it.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(ProRasvjeta.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(ProRasvjeta.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(ProRasvjeta.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(ProRasvjeta.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next ProRasvjeta

        End If

#End Region

#Region " STATIČKI ELEKTRICITETI "

        If (Group Like "instalacije" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                    STATIČKI ELEKTRICITETI - PONOVNA ISPITIVANJA                                                    #" + vbCrLf
            sPrint = sPrint + sep

            For Each StaElektricitet As clsStaElektricitet In actProject.StaElektriciteti

                GodMjRazlika = 0

                If Not StaElektricitet.Ispitivanja Is Nothing Then

                    If StaElektricitet.Ispitivanja.Count > 0 Then

                        Dim l_clsStaElektIspitivanje As clsIspitivanje = StaElektricitet.Ispitivanja(StaElektricitet.Ispitivanja.Count - 1)

                        DateTime.TryParse(l_clsStaElektIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaElektricitet.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaElektricitet.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaElektricitet.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(StaElektricitet.ObjProstor, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next StaElektricitet

        End If

#End Region

#Region " VATROGASNI APARATI "

        ' Fire extinguishers are scanned three times, once for each check kind: quarterly,
        ' periodic and control. Each pass has its own banner and its own rule for whether a unit
        ' is listed.
        If (Group Like "aparati" Or Group Like "sve") Then

            ' These variables hold the matching check found for the current unit. They are
            ' declared outside the loops and reset at the top of each iteration.
            Dim TromjMjPregled As clsProvjera = Nothing         ' Reference to a tromjesečni pregled, used for redovni usage
            Dim DvogodPregled As clsProvjera = Nothing          ' Reference to a dvogodišnji pregled for peridički pregledi use
            Dim PetogodPregled As clsProvjera = Nothing         ' Reference to a petogodišnji pregled for kontrolni pregledi use

            ' Only one line break precedes this banner, while the other section banners are
            ' preceded by two.
            sPrint = sPrint + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                              VATROGASNI APARATI REDOVNI PREGLEDI - PONOVNA ISPITIVANJA                                             #" + vbCrLf
            sPrint = sPrint + sep

            For Each VatAparat As clsVatAparat In actProject.VatAparati

                ' Both resets matter here. If a unit has no quarterly check, GodMjRazlika stays 0
                ' and TromjMjPregled stays Nothing, rather than keeping the previous unit's data.
                GodMjRazlika = 0
                TromjMjPregled = Nothing

                If Not VatAparat.Provjere Is Nothing Then

                    ' Godine udaljenosti od datuma proizvodnje
                    DateTime.TryParse("1.1." + VatAparat.GodProizvodnje, DateProizvodnje)
                    DaniRazlika = DateDiff(DateInterval.Day, DateProizvodnje, Today)

                    If VatAparat.Provjere.Count > 0 Then

                        ' Obrađuje samo tromjesečne provjere. Ostale se ignoriraju

                        ' Misli se obraditi samo posljednju tromjesečnu provjeru

                        For Each Provjera As clsProvjera In VatAparat.Provjere

                            ' The loop does not stop at the first match, so the last check in list
                            ' order that has TriMjeseca set is the one used.
                            If Provjera.TriMjeseca Then
                                TromjMjPregled = Provjera
                            End If

                        Next Provjera

                        If Not TromjMjPregled Is Nothing Then

                            DateTime.TryParse(TromjMjPregled.DatProvjere, PonovnoIspitivanje)

                            ' Sljedeća provjera je 90 dana nakon posljednje

                            GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)
                            ' The next check is due 90 days after the last one. A check made 30
                            ' days ago gives -30 + 90 = 60, listed as due in 60 days when nDays is
                            ' above 60. A check made 100 days ago gives -10, listed as expired 10
                            ' days ago.
                            GodMjRazlika += 90

                        End If

                        ' If the unit has checks but none with TriMjeseca set, GodMjRazlika is
                        ' still 0, so for any positive nDays the unit is listed as due in 0 days.
                        If GodMjRazlika < nDays Then

                            If GodMjRazlika < 0 Then

                                ' Extinguisher labels join Oznaka and Smjestaj with a comma.
                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        ' Pregled nije obavljen
                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                    End If

                Else

                    ' Pregled nije obavljen
                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                End If

            Next VatAparat

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                            VATROGASNI APARATI PERIODIČKI PREGLEDI - PONOVNA ISPITIVANJA                                            #" + vbCrLf
            sPrint = sPrint + sep

            ' The periodic pass reads every extinguisher again. It picks the last check flagged
            ' DvaMjeseci and treats it as due 365 days later.
            For Each VatAparat As clsVatAparat In actProject.VatAparati

                GodMjRazlika = 0
                DvogodPregled = Nothing

                ' The year is parsed as "1.1." followed by GodProizvodnje, using the current
                ' culture's date order. If it does not parse, TryParse sets DateTime.MinValue and
                ' DaniRazlika becomes a very large number.
                DateTime.TryParse("1.1." + VatAparat.GodProizvodnje, DateProizvodnje)
                ' A unit whose GodProizvodnje is the current year always gives a DaniRazlika of
                ' 365 or less, so it never reaches the day-count branch below.
                DaniRazlika = DateDiff(DateInterval.Day, DateProizvodnje, Today)

                ' When Provjere is Nothing, this pass prints nothing for the unit, whereas the
                ' quarterly and control passes print a not-performed line in that case.
                If Not VatAparat.Provjere Is Nothing Then

                    If VatAparat.Provjere.Count > 0 Then

                        For Each Provjera As clsProvjera In VatAparat.Provjere

                            ' As in the quarterly pass, a later matching entry overwrites an
                            ' earlier one, so the last flagged check in the list is used.
                            If Provjera.DvaMjeseci Then
                                DvogodPregled = Provjera
                            End If

                        Next Provjera

                        ' Without a DvaMjeseci check GodMjRazlika remains 0, so a unit older than
                        ' 365 days is listed as due in 0 days for any positive nDays.
                        If Not DvogodPregled Is Nothing Then

                            DateTime.TryParse(DvogodPregled.DatProvjere, PonovnoIspitivanje)
                            ' If DatProvjere does not parse, the date is DateTime.MinValue, and
                            ' even after adding 365 the unit shows as expired by a very large
                            ' count.
                            GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)
                            ' This follows the same rule as the regular checks, but with 365 days.
                            GodMjRazlika += 365

                        End If

                        ' DaniRazlika is the day count from 1 January of GodProizvodnje to today.
                        ' An item gets a day count only when that exceeds 365 and GodMjRazlika is
                        ' under nDays.
                        If GodMjRazlika < nDays And DaniRazlika > 365 Then

                            If GodMjRazlika < 0 Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + " dana"
                            End If

                        Else

                            ' This branch catches every unit for which the condition above fails.
                            ' That includes a unit whose periodic check is not yet within nDays
                            ' and a unit whose production year gives 365 days or fewer, and both
                            ' are listed as not performed.
                            sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                        End If

                    Else

                        ' Pregled nije obavljen
                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                    End If

                End If

            Next VatAparat

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                             VATROGASNI APARATI KONTROLNI PREGLEDI- PONOVNA ISPITIVANJA                                             #" + vbCrLf
            sPrint = sPrint + sep

            ' The control pass uses checks flagged PetGodina, a 1825-day interval and a minimum
            ' age of more than 1825 days from the production year.
            For Each VatAparat As clsVatAparat In actProject.VatAparati

                GodMjRazlika = 0
                PetogodPregled = Nothing

                DateTime.TryParse("1.1." + VatAparat.GodProizvodnje, DateProizvodnje)
                ' A GodProizvodnje six years before the current year gives at least 6 × 365 = 2190
                ' days, which passes the age test below.
                DaniRazlika = DateDiff(DateInterval.Day, DateProizvodnje, Today)

                If Not VatAparat.Provjere Is Nothing Then

                    If VatAparat.Provjere.Count > 0 Then

                        For Each Provjera As clsProvjera In VatAparat.Provjere

                            If Provjera.PetGodina Then
                                PetogodPregled = Provjera
                            End If

                        Next Provjera

                        If Not PetogodPregled Is Nothing Then

                            DateTime.TryParse(PetogodPregled.DatProvjere, PonovnoIspitivanje)
                            ' A control check made 1800 days ago gives -1800 + 1825 = 25, so with
                            ' nDays = 30 the unit is listed as due in 25 days.
                            GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)
                            ' 1825 is 5 × 365 days.
                            GodMjRazlika += 1825

                        End If

                        ' When this condition fails, nothing is printed for the unit. The periodic
                        ' pass, by contrast, prints a not-performed line in the same situation.
                        If GodMjRazlika < nDays And DaniRazlika > 1825 Then

                            If GodMjRazlika < 0 Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        ' Pregled nije obavljen
                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                    End If

                Else

                    ' Pregled nije obavljen
                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(VatAparat.Oznaka + ", " + VatAparat.Smjestaj, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Pregled nije obavljen", Csize)

                End If

            Next VatAparat

        End If

#End Region

#Region " RADNI OKOLIŠ "

        ' The work-environment section follows the machine pattern. It labels each entry with
        ' NazRadProIliRadProstora and Lokacija and reads DatPonIspitivanja from the last
        ' clsOkolisIspitivanje.
        If (Group Like "okolis" Or Group Like "sve") Then

            sPrint = sPrint + vbCrLf + vbCrLf + sep
            sPrint = sPrint + vbCrLf + "#                                                         RADNI OKOLIŠ - PONOVNA ISPITIVANJA                                                         #" + vbCrLf
            sPrint = sPrint + sep

            For Each RadOkolis As clsRadOkolis In actProject.RadOkolisi

                GodMjRazlika = 0

                ' As with machines, a missing list and an empty list both produce the asterisk
                ' not-performed line.
                If Not RadOkolis.PodOIspitivanju Is Nothing Then

                    If RadOkolis.PodOIspitivanju.Count > 0 Then

                        Dim l_clsOkolisIspitivanje As clsOkolisIspitivanje = RadOkolis.PodOIspitivanju(RadOkolis.PodOIspitivanju.Count - 1)

                        DateTime.TryParse(l_clsOkolisIspitivanje.DatPonIspitivanja, PonovnoIspitivanje)

                        GodMjRazlika = DateDiff(DateInterval.Day, Today, PonovnoIspitivanje)

                        If GodMjRazlika < nDays Then

                            If (GodMjRazlika < 0) Then

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(RadOkolis.NazRadProIliRadProstora + ", " + RadOkolis.Lokacija, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja istekao prije ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            Else

                                sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(RadOkolis.NazRadProIliRadProstora + ", " + RadOkolis.Lokacija, Csize) + vbTab + Strings.bvbAFAddAtEnd("/Datum ponovnog ispitivanja za ", Csize) + Math.Abs(GodMjRazlika).ToString() + vbTab + " dana"

                            End If

                        End If

                    Else

                        sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(RadOkolis.NazRadProIliRadProstora + ", " + RadOkolis.Lokacija, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                    End If

                Else

                    sPrint = sPrint + vbCrLf + Strings.bvbAFAddAtEnd(RadOkolis.NazRadProIliRadProstora + ", " + RadOkolis.Lokacija, Csize) + vbTab + Strings.bvbAFAddAtEnd("*/Ispitivanje nije obavljeno", Csize)

                End If

            Next RadOkolis

        End If

#End Region

        ' The report is returned as one string with CR-LF line breaks between lines and tabs
        ' inside them. When Group matches no key, it holds no text.
        Return sPrint

    End Function

#End Region

End Class
