' Rebuilds the form's two parallel combo boxes, cmbIDs with formatted record numbers and
' cmbDescriptions with display texts, from whichever project or database collection matches the
' path in actInput, then decides which description ends up selected. Whether a list is rebuilt
' depends on comparing actInput with oldInput and on comparing the item count with the collection
' count; both paths are read here but neither is assigned. Each rebuild adds one ID and one
' description per record in collection order, so index i in one combo matches index i in the
' other. Rebuilds also reset shared selection fields (iSelCombo, iSelItem and a per-group iSel
' field), and the path is finally shown in lblSelItem. Option Compare Text makes every =, <> and
' Like test on these paths ignore letter case.
Option Compare Text

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Reads actProject, and actDataBase for the //ZasSredstva path. Because Or does not
    ''' short-circuit, the .Count side of each rebuild test is evaluated even when the path test
    ''' alone already decides, so the collection for the current path must exist.
    ''' </summary>
    Public Sub FillItemsCombo()
        Dim radnik As clsRadnik
        Dim itemno As Integer
        Dim temptext As String
        Dim strIUreSPoV As clsStrojIUreSPovOpasnostima
        Dim iStrIUreSPovOpasnosti As Integer
        Dim txtStrIUreSPoV As String
        Dim OstStrIUre As clsOstStrIUredaj
        Dim iOstStrIUredaji As Integer
        Dim txtOstStrIUre As String
        Dim eleIns As clsEleInstalacija
        Dim iEleIns As Integer
        Dim txtEleIns As String
        Dim groIns As clsGroInstalacija
        Dim igroIns As Integer
        Dim txtGroIns As String
        Dim pliIns As clsPliInstalacija
        Dim ipliIns As Integer
        Dim txtPliIns As String
        Dim staSusZaDojDetIGasPo As clsStaSusZaDojDetIGasPozara
        Dim iStaSusZaDojDetIGasPo As Integer
        Dim txtStaSusZaDojDetIGasPo As String
        Dim proRas As clsProRasvjeta
        Dim iProRas As Integer
        Dim txtProRas As String
        Dim staEle As clsStaElektricitet
        Dim iStaEle As Integer
        Dim txtStaEle As String
        Dim vatApa As clsVatAparat
        Dim iVatApa As Integer
        Dim txtVatApa As String
        Dim RadOkoli As clsRadOkolis
        Dim iRadOkoli As Integer
        Dim txtRadOkoli As String
        Dim OpaTvar As clsOpaTvar
        Dim iOpaTvar As Integer
        Dim txtOpaTvar As String
        Dim OzljBolPor As clsOzljBolPoremecaj
        Dim iOzljBolPor As Integer
        Dim txtOzljBolPor As String
        Dim PriRadilist As clsPriRadiliste
        Dim iPriRadilist As Integer
        Dim txtPriRadilist As String
        Dim DogSmrtOzlj As clsDogSmrtOzljeda
        Dim iDogSmrtOzlj As Integer
        Dim txtDogSmrtOzlj As String
        Dim UpuRA1 As clsUpuRA1
        Dim iUpuRA1 As Integer
        Dim txtUpuRA1 As String
        Dim ZapOOsp As clsZapOOsp
        Dim iZapOOspZapisnik As Integer
        Dim txtZapOOspZapisnik As String
        Dim ZasSredstva As clsZasSredstvo
        Dim iZasSred As Integer
        Dim txtZasSredstva As String
        ' All worker subpages share one worker list, so moving between these exact paths keeps the
        ' same combo contents. A //Radnici path not listed here matches none of the later branches
        ' either, and the combos are left as they were.
        If actInput = "//Radnici" Or actInput = "//Radnici/OpciPodORadniku" Or _
            actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or actInput = "//Radnici/PodOPosSPosUvjRada" Or _
            actInput = "//Radnici/PodOOstOsposobljavanjima" Or _
            actInput = "//Radnici/ZasSredstva" Then
            ' Like and = have equal precedence and bind left to right, so this reads (oldInput
            ' Like pattern) = False, meaning "came from outside the worker group". The count test
            ' catches added or deleted workers. A rename that keeps the count, made while staying
            ' inside the group, leaves the old text in the list.
            If oldInput Like "//Radnici*" = False Or cmbDescriptions.Items.Count <> actProject.Radnici.Count Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
                itemno = -1
                For Each radnik In actProject.Radnici
                    itemno = itemno + 1
                    ' The ID is formatted with IF3 and added at the same position as the
                    ' description below, which keeps the two combos index-aligned.
                    cmbIDs.Items.Add(Format(radnik.EviBroj, IF3))
                    ' Worked cases for EviBroj 7: empty Ime and Prezime give "7 - Radnik", and Ime
                    ' "I" with empty Prezime gives "7 I". Any non-empty Prezime replaces the
                    ' earlier text with Prezime, a space and Ime, so Prezime "P" with empty Ime
                    ' gives "P " with a trailing space.
                    If radnik.Ime = "" Then
                        temptext = " - Radnik"
                    Else
                        temptext = " " & radnik.Ime
                    End If
                    If radnik.Prezime = "" Then
                        temptext = radnik.EviBroj.ToString & temptext
                    Else
                        temptext = radnik.Prezime & " " & radnik.Ime
                    End If
                    cmbDescriptions.Items.Add(temptext)
                Next
                ' Unlike the other branches, this one clears the selection only when the list ends
                ' up empty. With workers present iSelCombo keeps its earlier value, so the final
                ' block tries to restore the previous position instead of jumping to the last
                ' worker.
                If cmbDescriptions.Items.Count = 0 Then
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelItem = -1
                    iSelCombo = -1
                End If
            End If
        ElseIf actInput Like "//Sredstva_rada*" Then
            ' Any change of path inside this group empties both combos first. The subgroup tests
            ' below then see an item count of zero and rebuild whenever the target collection has
            ' records. A path in this group matched by none of the branches below stays empty and
            ' ends up showing "Nema podataka".
            If oldInput <> actInput Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
            End If
            If actInput = "//Sredstva_rada/StrIUreSPovOpasnostima" Then
                ' This uses the same rebuild rule as the worker list, but a path change has
                ' usually emptied the combos already at this point, so the count test alone forces
                ' the rebuild.
                If oldInput Like "//Sredstva_rada/StrIUreSPovOpasnostima*" = False Or cmbDescriptions.Items.Count <> actProject.StrIUreSPovOpasnostima.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    iStrIUreSPovOpasnosti = -1
                    For Each strIUreSPoV In actProject.StrIUreSPovOpasnostima
                        iStrIUreSPovOpasnosti = iStrIUreSPovOpasnosti + 1
                        cmbIDs.Items.Add(Format(strIUreSPoV.EviBroj, IF3))
                        ' A record without NazStrUredaja1 is listed by a fixed prefix plus its
                        ' EviBroj, e.g. "Stroj/uređaj - 12" for EviBroj 12.
                        If strIUreSPoV.NazStrUredaja1 = "" Then
                            txtStrIUreSPoV = "Stroj/uređaj - "
                            txtStrIUreSPoV = txtStrIUreSPoV & strIUreSPoV.EviBroj.ToString
                        Else : txtStrIUreSPoV = strIUreSPoV.NazStrUredaja1
                        End If
                        cmbDescriptions.Items.Add(txtStrIUreSPoV)
                    Next
                    ' After every rebuild the typed texts are blanked and iSelCombo becomes -1,
                    ' which makes the final block select the last item. The group's own selection
                    ' field is also set to -1; the sibling branches do the same with their own
                    ' fields.
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iStrIUreSPovOpasnostimaItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/OstStrIUredaji" Then
                If oldInput Like "//Sredstva_rada/OstStrIUredaji*" = False Or cmbDescriptions.Items.Count <> actProject.OstStrIUredaji.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each OstStrIUre In actProject.OstStrIUredaji
                        iOstStrIUredaji = -1
                        iOstStrIUredaji = iOstStrIUredaji + 1
                        cmbIDs.Items.Add(Format(OstStrIUre.EviBroj, IF3))
                        ' This is the same labelling as the previous branch, but the text is read
                        ' from NazStrUredaja2.
                        If OstStrIUre.NazStrUredaja2 = "" Then
                            txtOstStrIUre = "Stroj/uređaj - "
                            txtOstStrIUre = txtOstStrIUre & OstStrIUre.EviBroj.ToString
                        Else : txtOstStrIUre = OstStrIUre.NazStrUredaja2
                        End If
                        cmbDescriptions.Items.Add(txtOstStrIUre)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iOstStrIUredajiItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/EleInstalacija" Then
                If oldInput Like "//Sredstva_rada/Instalacije/EleInstalacija*" = False Or cmbDescriptions.Items.Count <> actProject.EleInstalacije.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each eleIns In actProject.EleInstalacije
                        iEleIns = -1
                        iEleIns = iEleIns + 1
                        cmbIDs.Items.Add(Format(eleIns.EviBroj, IF3))
                        ' This branch and the next five installation branches label records by
                        ' ObjProstor, falling back to "Objekt/prostor - " plus EviBroj, e.g.
                        ' "Objekt/prostor - 3".
                        If eleIns.ObjProstor = "" Then
                            txtEleIns = "Objekt/prostor - "
                            txtEleIns = txtEleIns & eleIns.EviBroj.ToString
                        Else : txtEleIns = eleIns.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtEleIns)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    ' Each installation kind has its own selection field, so resetting one kind
                    ' leaves the remembered selection of the others untouched.
                    iSelEleInsItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/GroInstalacija" Then
                If oldInput Like "//Sredstva_rada/Instalacije/GroInstalacija*" = False Or cmbDescriptions.Items.Count <> actProject.GroInstalacije.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each groIns In actProject.GroInstalacije
                        igroIns = -1
                        igroIns = igroIns + 1
                        cmbIDs.Items.Add(Format(groIns.EviBroj, IF3))
                        If groIns.ObjProstor = "" Then
                            txtGroIns = "Objekt/prostor - "
                            txtGroIns = txtGroIns & groIns.EviBroj.ToString
                        Else : txtGroIns = groIns.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtGroIns)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelGroInsItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/PliInstalacija" Then
                If oldInput Like "//Sredstva_rada/Instalacije/PliInstalacija*" = False Or cmbDescriptions.Items.Count <> actProject.PliInstalacije.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each pliIns In actProject.PliInstalacije
                        ipliIns = -1
                        ipliIns = ipliIns + 1
                        cmbIDs.Items.Add(Format(pliIns.EviBroj, IF3))
                        If pliIns.ObjProstor = "" Then
                            txtPliIns = "Objekt/prostor - "
                            txtPliIns = txtPliIns & pliIns.EviBroj.ToString
                        Else : txtPliIns = pliIns.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtPliIns)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelPliInsItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara" Then
                ' The path segment and the collection name are spelled differently here, so
                ' renaming one does not rename the other.
                If oldInput Like "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara*" = False Or cmbDescriptions.Items.Count <> actProject.StaSustaviZaDojDetIGasPozara.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each staSusZaDojDetIGasPo In actProject.StaSustaviZaDojDetIGasPozara
                        iStaSusZaDojDetIGasPo = -1
                        iStaSusZaDojDetIGasPo = iStaSusZaDojDetIGasPo + 1
                        cmbIDs.Items.Add(Format(staSusZaDojDetIGasPo.EviBroj, IF3))
                        If staSusZaDojDetIGasPo.ObjProstor = "" Then
                            txtStaSusZaDojDetIGasPo = "Objekt/prostor - "
                            txtStaSusZaDojDetIGasPo = txtStaSusZaDojDetIGasPo & staSusZaDojDetIGasPo.EviBroj.ToString
                        Else : txtStaSusZaDojDetIGasPo = staSusZaDojDetIGasPo.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtStaSusZaDojDetIGasPo)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelStaSusZaDojDetIGasPozItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/ProRasvjeta" Then
                If oldInput Like "//Sredstva_rada/Instalacije/ProRasvjeta*" = False Or cmbDescriptions.Items.Count <> actProject.ProRasvjete.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each proRas In actProject.ProRasvjete
                        iProRas = -1
                        iProRas = iProRas + 1
                        cmbIDs.Items.Add(Format(proRas.EviBroj, IF3))
                        If proRas.ObjProstor = "" Then
                            txtProRas = "Objekt/prostor - "
                            txtProRas = txtProRas & proRas.EviBroj.ToString
                        Else : txtProRas = proRas.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtProRas)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelProRasItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/Instalacije/StaElektricitet" Then
                If oldInput Like "//Sredstva_rada/Instalacije/StaElektricitet*" = False Or cmbDescriptions.Items.Count <> actProject.StaElektriciteti.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each staEle In actProject.StaElektriciteti
                        iStaEle = -1
                        iStaEle = iStaEle + 1
                        cmbIDs.Items.Add(Format(staEle.EviBroj, IF3))
                        If staEle.ObjProstor = "" Then
                            txtStaEle = "Objekt/prostor - "
                            txtStaEle = txtStaEle & staEle.EviBroj.ToString
                        Else : txtStaEle = staEle.ObjProstor
                        End If
                        cmbDescriptions.Items.Add(txtStaEle)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelStaEleItem = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//Sredstva_rada/VatAparati" Then
                If oldInput Like "//Sredstva_rada/VatAparati*" = False Or cmbDescriptions.Items.Count <> actProject.VatAparati.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each vatApa In actProject.VatAparati
                        iVatApa = -1
                        iVatApa = iVatApa + 1
                        cmbIDs.Items.Add(Format(vatApa.EviBroj, IF3))
                        ' When Oznaka is set, the text joins Oznaka and Smjestaj with a space, so
                        ' an empty Smjestaj leaves a trailing space. When Oznaka is empty,
                        ' Smjestaj is not shown even if it is set.
                        If vatApa.Oznaka = "" Then
                            txtVatApa = "Oznaka ili red.br. - "
                            txtVatApa = txtVatApa & vatApa.EviBroj.ToString
                        Else : txtVatApa = vatApa.Oznaka & " " & vatApa.Smjestaj
                        End If
                        cmbDescriptions.Items.Add(txtVatApa)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelVatApaItem = -1
                    iSelCombo = -1
                End If
            End If
        ElseIf actInput = "//RadOkolis" Then
            ' This is an exact path match. Because the oldInput test uses a trailing *, returning
            ' from any path that starts with //RadOkolis counts as staying in the group.
            If oldInput Like "//RadOkolis*" = False Or cmbDescriptions.Items.Count <> actProject.RadOkolisi.Count Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
                For Each RadOkoli In actProject.RadOkolisi
                    iRadOkoli = -1
                    iRadOkoli = iRadOkoli + 1
                    cmbIDs.Items.Add(Format(RadOkoli.EviBroj, IF3))
                    ' Rooms without a name get the fixed prefix plus EviBroj, e.g. "Radna
                    ' prostorija - 5".
                    If RadOkoli.NazRadProIliRadProstora = "" Then
                        txtRadOkoli = "Radna prostorija - "
                        txtRadOkoli = txtRadOkoli & RadOkoli.EviBroj.ToString
                    Else : txtRadOkoli = RadOkoli.NazRadProIliRadProstora
                    End If
                    cmbDescriptions.Items.Add(txtRadOkoli)
                Next
                cmbIDs.Text = ""
                cmbDescriptions.Text = ""
                iSelRadOkoItem = -1
                iSelCombo = -1
            End If
        ElseIf actInput = "//Opasne_tvari" Then
            If oldInput Like "//Opasne_tvari*" = False Or cmbDescriptions.Items.Count <> actProject.OpaTvari.Count Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
                For Each OpaTvar In actProject.OpaTvari
                    iOpaTvar = -1
                    iOpaTvar = iOpaTvar + 1
                    cmbIDs.Items.Add(Format(OpaTvar.EviBroj, IF3))
                    If OpaTvar.NazKemTvari = "" Then
                        txtOpaTvar = "Kemijska tvar - "
                        txtOpaTvar = txtOpaTvar & OpaTvar.EviBroj.ToString
                    Else : txtOpaTvar = OpaTvar.NazKemTvari
                    End If
                    cmbDescriptions.Items.Add(txtOpaTvar)
                Next
                cmbIDs.Text = ""
                cmbDescriptions.Text = ""
                iSelOpaTvaItem = -1
                iSelCombo = -1
            End If
        ElseIf actInput = "//Ozljede_bolesti_poremecaji" Then
            If oldInput Like "//Ozljede_bolesti_poremecaji*" = False Or cmbDescriptions.Items.Count <> actProject.OzljBolPoremecaji.Count Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
                For Each OzljBolPor In actProject.OzljBolPoremecaji
                    iOzljBolPor = -1
                    iOzljBolPor = iOzljBolPor + 1
                    cmbIDs.Items.Add(Format(OzljBolPor.EviBroj, IF3))
                    ' Text priority is PreIIme if set, otherwise DatPorUTehProcesu followed by
                    ' "-Poremećaj u Teh. Procesu", otherwise EviBroj followed by "-Ozljeda bolest
                    ' ili poremećaj". For example, EviBroj 4 with both fields empty gives
                    ' "4-Ozljeda bolest ili poremećaj".
                    If OzljBolPor.PreIIme <> "" Then
                        txtOzljBolPor = OzljBolPor.PreIIme
                    Else
                        If OzljBolPor.DatPorUTehProcesu <> "" Then
                            txtOzljBolPor = OzljBolPor.DatPorUTehProcesu & "-Poremećaj u Teh. Procesu"
                        Else
                            txtOzljBolPor = "-Ozljeda bolest ili poremećaj"
                            txtOzljBolPor = OzljBolPor.EviBroj.ToString & txtOzljBolPor
                        End If
                    End If
                    cmbDescriptions.Items.Add(txtOzljBolPor)
                Next
                cmbIDs.Text = ""
                cmbDescriptions.Text = ""
                iSelOzljBolPorItem = -1
                iSelCombo = -1
            End If
        ElseIf actInput Like "//OstaliObrasci*" Then
            ' This clears on a path change in the same way as the //Sredstva_rada group, with the
            ' same empty result for paths that no branch below matches.
            If oldInput <> actInput Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
            End If
            If actInput = "//OstaliObrasci/ObaOPocIzvRadova" Then
                If oldInput Like "//OstaliObrasci/ObaOPocIzvRadova*" = False Or cmbDescriptions.Items.Count <> actProject.PriRadilista.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each PriRadilist In actProject.PriRadilista
                        iPriRadilist = -1
                        iPriRadilist = iPriRadilist + 1
                        cmbIDs.Items.Add(Format(PriRadilist.EviBroj, IF3))
                        ' An empty PunaAdresa falls back to EviBroj followed by " - Privremeno
                        ' radiliste", e.g. "8 - Privremeno radiliste".
                        If PriRadilist.PunaAdresa = "" Then
                            txtPriRadilist = " - Privremeno radiliste"
                            txtPriRadilist = PriRadilist.EviBroj.ToString & txtPriRadilist
                        Else : txtPriRadilist = PriRadilist.PunaAdresa
                        End If
                        cmbDescriptions.Items.Add(txtPriRadilist)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelPriGradilista = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//OstaliObrasci/ObaOOzljNaRadu" Then
                If oldInput Like "//OstaliObrasci/ObaOOzljNaRadu*" = False Or cmbDescriptions.Items.Count <> actProject.Dogadaji.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    ' This counter starts at 0 and is raised before use, so it holds the 1-based
                    ' position in Dogadaji. The placeholder uses that position, not EviBroj: the
                    ' third event with an empty MjeDogadaja reads "3 - dogadaj" whatever its
                    ' EviBroj. A set MjeDogadaja is shown with a leading space.
                    iDogSmrtOzlj = 0
                    For Each DogSmrtOzlj In actProject.Dogadaji
                        iDogSmrtOzlj = iDogSmrtOzlj + 1
                        cmbIDs.Items.Add(Format(DogSmrtOzlj.EviBroj, IF3))
                        If DogSmrtOzlj.MjeDogadaja = "" Then
                            txtDogSmrtOzlj = iDogSmrtOzlj.ToString & " - dogadaj"
                        Else : txtDogSmrtOzlj = " " & DogSmrtOzlj.MjeDogadaja
                        End If
                        cmbDescriptions.Items.Add(txtDogSmrtOzlj)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelDogSmrtOzljeda = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//OstaliObrasci/UpuRA1" Then
                If oldInput Like "//OstaliObrasci/UpuRA1*" = False Or cmbDescriptions.Items.Count <> actProject.UpuRA1i.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each UpuRA1 In actProject.UpuRA1i
                        iUpuRA1 = -1
                        iUpuRA1 = iUpuRA1 + 1
                        cmbIDs.Items.Add(Format(UpuRA1.EviBroj, IF3))
                        ' With PreIIme set, the text is "RA-1 ", then PreIIme, " - " and Datum.
                        ' Otherwise it is EviBroj followed by " - RA-1", e.g. "5 - RA-1".
                        If UpuRA1.PreIIme = "" Then
                            txtUpuRA1 = " - RA-1"
                            txtUpuRA1 = UpuRA1.EviBroj.ToString & txtUpuRA1
                        Else : txtUpuRA1 = "RA-1 " & UpuRA1.PreIIme & " - " & UpuRA1.Datum
                        End If
                        cmbDescriptions.Items.Add(txtUpuRA1)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelUpuRA1Item = -1
                    iSelCombo = -1
                End If
            ElseIf actInput = "//OstaliObrasci/ZapOProOsposobljenosti" Then
                If oldInput Like "//OstaliObrasci/ZapOProOsposobljenosti*" = False Or cmbDescriptions.Items.Count <> actProject.ZapOOspZapisnici.Count Then
                    cmbIDs.Items.Clear()
                    cmbDescriptions.Items.Clear()
                    For Each ZapOOsp In actProject.ZapOOspZapisnici
                        iZapOOspZapisnik = -1
                        iZapOOspZapisnik = iZapOOspZapisnik + 1
                        cmbIDs.Items.Add(Format(ZapOOsp.EviBroj, IF3))
                        ' The same Ime/Prezime rules as the worker list apply, so EviBroj 2 with
                        ' no names gives "2 - Radnik", and a set Prezime always wins.
                        If ZapOOsp.Ime = "" Then
                            txtZapOOspZapisnik = " - Radnik"
                        Else : txtZapOOspZapisnik = " " & ZapOOsp.Ime
                        End If
                        If ZapOOsp.Prezime = "" Then
                            txtZapOOspZapisnik = ZapOOsp.EviBroj.ToString & txtZapOOspZapisnik
                        Else : txtZapOOspZapisnik = ZapOOsp.Prezime & " " & ZapOOsp.Ime
                        End If
                        cmbDescriptions.Items.Add(txtZapOOspZapisnik)
                    Next
                    cmbIDs.Text = ""
                    cmbDescriptions.Text = ""
                    iSelZapOOspItem = -1
                    iSelCombo = -1
                End If
            End If
        ElseIf actInput = "//ZasSredstva" Then
            ' Unlike every other group, this list comes from actDataBase rather than actProject.
            ' No per-group selection field is reset here, only iSelCombo.
            If oldInput Like "//ZasSredstva*" = False Or cmbDescriptions.Items.Count <> actDataBase.ZasSredstva.Count Then
                cmbIDs.Items.Clear()
                cmbDescriptions.Items.Clear()
                iZasSred = -1
                For Each ZasSredstva In actDataBase.ZasSredstva
                    iZasSred = iZasSred + 1
                    cmbIDs.Items.Add(Format(ZasSredstva.EviBroj, IF3))
                    If ZasSredstva.Naziv = "" Then
                        ' A set Naziv is shown with a leading space. An empty one gives EviBroj
                        ' plus " - Zaštitno sredstvo", e.g. "6 - Zaštitno sredstvo".
                        txtZasSredstva = ZasSredstva.EviBroj.ToString & " - Zaštitno sredstvo"
                    Else : txtZasSredstva = " " & ZasSredstva.Naziv
                    End If
                    cmbDescriptions.Items.Add(txtZasSredstva)
                Next
                cmbIDs.Text = ""
                cmbDescriptions.Text = ""
                iSelCombo = -1
            End If
        End If
        ' This selection step runs on every call, including calls where no branch rebuilt
        ' anything. An empty description list shows "Nema podataka" as its text and clears both
        ' selection indexes; cmbIDs keeps whatever text it had.
        If cmbDescriptions.Items.Count = 0 Then
            cmbDescriptions.Text = "Nema podataka"
            iSelItem = -1
            iSelCombo = -1
        Else
            ' An iSelCombo of -1, as set by any rebuild, selects the last item. Assigning
            ' SelectedIndex raises the ComboBox SelectedIndexChanged event, so any handler
            ' attached to it runs from inside this method.
            If iSelCombo = -1 Then
                cmbDescriptions.Text = ""
                cmbDescriptions.SelectedIndex = cmbDescriptions.Items.Count - 1
            Else
                ' With a remembered selection and a changed path, the two paths are split on "/"
                ' and compared by the first element ParseLine returns for each. Only when those
                ' differ is the last item selected; otherwise the current selection stays.
                ' Indexing element 0 requires ParseLine to return at least one element for each
                ' path.
                If oldInput <> actInput Then
                    Dim newInputs() As String
                    Dim oldInputs() As String
                    newInputs = ParseLine(actInput, "/")
                    oldInputs = ParseLine(oldInput, "/")
                    If newInputs(0) <> oldInputs(0) Then
                        cmbDescriptions.Text = ""
                        cmbDescriptions.SelectedIndex = cmbDescriptions.Items.Count - 1
                    End If
                Else
                    ' For an unchanged path, a valid current index means iSelCombo is re-applied,
                    ' and otherwise the last item is chosen. For example, with 4 items and
                    ' SelectedIndex 2, an iSelCombo of 1 moves the selection to item 1, while with
                    ' SelectedIndex -1 index 3 is chosen. The guard checks SelectedIndex, not
                    ' iSelCombo, so iSelCombo must already be below Items.Count, because
                    ' ComboBox.SelectedIndex throws ArgumentOutOfRangeException for larger values.
                    If cmbDescriptions.SelectedIndex < cmbDescriptions.Items.Count And _
                        cmbDescriptions.SelectedIndex > -1 Then
                        cmbDescriptions.SelectedIndex = iSelCombo
                    Else
                        cmbDescriptions.SelectedIndex = cmbDescriptions.Items.Count - 1
                    End If
                End If
            End If
        End If
        ' The label shows the raw path, e.g. "Grupa: //Radnici", even when the combos were left
        ' unchanged or no branch matched.
        lblSelItem.Text = "Grupa: " & actInput
    End Sub

End Class
