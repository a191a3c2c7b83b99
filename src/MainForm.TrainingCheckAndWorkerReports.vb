' Builds two plain-text lists of workers who lack training records, reacts to selections in the
' explorer tree, keeps CurrentDate in step with the date picker, and drives the EK1–EK5 report
' buttons plus the protective-equipment and training-record buttons. Each EK button looks at which
' of its four drop-down items is checked: A reports on the single record chosen through iSelCombo
' when actInput names a matching node, B on every record, C on records whose OrgJedinica equals
' sOrgUnit, and D on records whose OrgJedinica contains sOrgUnit. sOrgUnit is set only by a tree
' selection, so C and D depend on the last node picked. Option Compare Text makes the = and <>
' string tests case-insensitive, but String.Contains in the D branches stays case-sensitive.
Option Compare Text


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'ProvjeriRadBezOspZaRadNaSigNacin - odredjuje radnika bez osposobljavanja za rad na siguran nacin i daje obavijest
    Public Function ProvjeriRadBezOspZaRadNaSigNacin() As String
        ' The function shows txtInfo and sets its height to 360 as a side effect. The text it
        ' builds is only returned, never written into txtInfo here.
        txtInfo.Visible = True
        txtInfo.Height = 360

        Dim sStr As String = ""
        Dim RadnikBezOsposobljavanjaZaRadNaSigNacin As clsRadnik
        Dim DatumDana As Date = Now.Date
        Dim DatumIsteka As Date = Now.Date
        Dim sDatumIsteka As Date = Now.Date
        Dim iUvjeti As Integer = 0
        Dim iOsposobljavanje As Integer = 0

        ' The title line sits between two copies of the same row of # characters, so the header is
        ' three lines.
        sStr = "######################################################################################################################################################"
        sStr = sStr & vbNewLine & "#                                               RADNICI - BEZ OSPOSOBLJAVANJA ZA RAD NA SIGURAN NAČIN                                              " & vbNewLine & sStr

        ' A worker is listed when PodOOsposobljenosti is Nothing or when it is an empty
        ' collection. Both branches write the same line, so both cases look alike in the output.
        For Each RadnikBezOsposobljavanjaZaRadNaSigNacin In actProject.Radnici
            iUvjeti = 0

            If RadnikBezOsposobljavanjaZaRadNaSigNacin.PodOOsposobljenosti IsNot Nothing Then
                If RadnikBezOsposobljavanjaZaRadNaSigNacin.PodOOsposobljenosti.Count = 0 Then
                    ' Each column goes through Strings.bvbAFAddAtEnd with argument 50: first the
                    ' name and surname joined by a space, then the org unit. The two columns are
                    ' separated by a tab.
                    sStr = sStr & vbNewLine + Strings.bvbAFAddAtEnd(RadnikBezOsposobljavanjaZaRadNaSigNacin.Ime & " " & RadnikBezOsposobljavanjaZaRadNaSigNacin.Prezime, 50) + vbTab + Strings.bvbAFAddAtEnd(RadnikBezOsposobljavanjaZaRadNaSigNacin.OrgJedinica, 50)
                End If
            Else
                sStr = sStr & vbNewLine + Strings.bvbAFAddAtEnd(RadnikBezOsposobljavanjaZaRadNaSigNacin.Ime & " " & RadnikBezOsposobljavanjaZaRadNaSigNacin.Prezime, 50) + vbTab + Strings.bvbAFAddAtEnd(RadnikBezOsposobljavanjaZaRadNaSigNacin.OrgJedinica, 50)
            End If
        Next

        Return sStr
    End Function
    'ProvjeriRadBezOstOsposobljavanja - odredjuje radnike bez ostalih osposobljavanja
    Public Function ProvjeriRadBezOstOsposobljavanja() As String

        ' Same listing rule as the function above, but for PodOStrOsposobljavanju. It uses a
        ' one-line title without the # frame and writes only name and surname, with no org-unit
        ' column.
        Dim sStr As String = ""
        Dim RadnikBezOsposobljavanja As clsRadnik
        Dim DatumDana As Date = Now.Date
        Dim DatumIsteka As Date = Now.Date
        Dim sDatumIsteka As Date = Now.Date
        Dim iUvjeti As Integer = 0
        Dim iOsposobljavanje As Integer = 0

        sStr = "RADNICI - BEZ OSTALIH OSPOSOBLJAVANJA"

        For Each RadnikBezOsposobljavanja In actProject.Radnici
            iUvjeti = 0

            ' A Nothing collection and an empty one count alike as "no other training".
            If RadnikBezOsposobljavanja.PodOStrOsposobljavanju IsNot Nothing Then
                If RadnikBezOsposobljavanja.PodOStrOsposobljavanju.Count = 0 Then
                    sStr = sStr & vbNewLine & RadnikBezOsposobljavanja.Ime & " " & RadnikBezOsposobljavanja.Prezime
                End If
            Else
                sStr = sStr & vbNewLine & RadnikBezOsposobljavanja.Ime & " " & RadnikBezOsposobljavanja.Prezime
            End If
        Next

        Return sStr
    End Function

    ''' <summary>
    ''' Clicking the tree reruns the AfterSelect logic with Nothing arguments. That works because
    ''' AfterSelect reads only fgExplorer.SelectedNode and never uses sender or e.
    ''' </summary>
    Private Sub fgExplorer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fgExplorer.Click
        fgExplorer_AfterSelect(Nothing, Nothing)
    End Sub

    Private Sub fgExplorer_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles fgExplorer.AfterSelect

        'popuniti podatke
        On Error Resume Next

        ' InterMode stays False while the org-unit form is shown and filled, then returns to True.
        ' Any change here must keep that order.
        actProject.InterMode = False

        ' The node's Tag becomes the shared sOrgUnit. The C and D branches of every EK report
        ' filter on this value.
        sOrgUnit = fgExplorer.SelectedNode.Tag
        lblOrgUnit.Text = "Organizacijska jedinica: " & sOrgUnit

        ' One frmOrgUnit instance is created lazily and reused on later selections. Show and
        ' FillData then refresh it for the newly selected unit.
        If actFormOrgUnit Is Nothing Then actFormOrgUnit = New frmOrgUnit
        actFormOrgUnit.MdiParent = Me
        actFormOrgUnit.Show()
        actFormOrgUnit.FillData()
        actProject.InterMode = True

    End Sub

    Private Sub trvDataExplorer_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles trvDataExplorer.MouseHover
        trvDataExplorer.Focus()
    End Sub
    Private Sub dtpDatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDatum.ValueChanged
        ' The picker's displayed Text is assigned, not its Value, so CurrentDate receives the date
        ' in whatever format the picker shows.
        CurrentDate = dtpDatum.Text
    End Sub
#Region "Izvjesca"
    ''' <summary>
    ''' One handler serves all four items and makes them mutually exclusive: it clears all four,
    ''' then checks the clicked one. sender.checked is a late-bound call on Object, which compiles
    ''' only with Option Strict Off.
    ''' </summary>
    Private Sub tsmiEK1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEK1A.Click, tsmiEK1B.Click, tsmiEK1C.Click, tsmiEK1D.Click
        tsmiEK1A.Checked = False
        tsmiEK1B.Checked = False
        tsmiEK1C.Checked = False
        tsmiEK1D.Checked = False
        sender.checked = True
    End Sub
    ''' <summary>
    ''' With three workers, the B branch calls CreateEK1(w1, True), CreateEK1(w2, False) and
    ''' CreateEK1(w3, False). The counter i exists only so that the first call of a run gets True.
    ''' If no item is checked, nothing happens.
    ''' </summary>
    Private Sub stbbEK1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles stbbEK1.ButtonClick
        If tsmiEK1A.Checked = True Then
            EK1A()
        ElseIf tsmiEK1B.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                If i = 0 Then
                    CreateEK1(RadnikKi, True)
                Else
                    CreateEK1(RadnikKi, False)
                End If
                i = i + 1
            Next

        ElseIf tsmiEK1C.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                ' C uses exact, case-insensitive equality. If sOrgUnit is "Odjel", a worker in
                ' "Odjel 2" is skipped here but included by the Contains test in D.
                If RadnikKi.OrgJedinica = sOrgUnit Then
                    If i = 0 Then
                        CreateEK1(RadnikKi, True)
                    Else
                        CreateEK1(RadnikKi, False)
                    End If
                    i = i + 1
                End If
            Next
        ElseIf tsmiEK1D.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                ' If no worker matches, CreateEK1 is never called and the click produces nothing.
                If RadnikKi.OrgJedinica.Contains(sOrgUnit) Then
                    If i = 0 Then
                        CreateEK1(RadnikKi, True)
                    Else
                        CreateEK1(RadnikKi, False)
                    End If
                    i = i + 1
                End If
            Next
        End If
    End Sub
    Private Sub EK1A()
        ' A works only when actInput is one of these worker paths. From any other node it returns
        ' silently, with no message. "//Radnici/ZasSredstva" is not in this list, although EK2A
        ' accepts it.
        If actInput = "//Radnici" Or _
        actInput = "//Radnici/OpciPodORadniku" Or _
        actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or _
        actInput = "//Radnici/PodOPosSPosUvjRada" Or _
        actInput = "//Radnici/PodOOstOsposobljavanjima" Then

            ' A negative iSelCombo means no worker is chosen. An index past the end means the
            ' selection no longer fits the list; with four workers, iSelCombo 4 gets the second
            ' message. Only indexes 0 to Count-1 reach CreateEK1.
            If iSelCombo < 0 Then
                MsgBox("Radnik nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If iSelCombo > actProject.Radnici.Count - 1 Then
                MsgBox("Radnik nije ispravno odabran. Molimo odaberite radnika ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateEK1(actProject.Radnici(iSelCombo), True)
            End If
        End If
    End Sub

    Private Sub tsmiEK2A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEK2A.Click, tsmiEK2B.Click, tsmiEK2C.Click, tsmiEK2D.Click
        tsmiEK2A.Checked = False
        tsmiEK2B.Checked = False
        tsmiEK2C.Checked = False
        tsmiEK2D.Checked = False
        sender.checked = True
    End Sub
    Private Sub stbbEK2_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles stbbEK2.ButtonClick
        If tsmiEK2A.Checked = True Then
            EK2A()
        ElseIf tsmiEK2B.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                ' All three bulk EK2 branches include only workers whose
                ' PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden is non-empty. C
                ' and D then apply the org-unit test on top of that.
                If Not RadnikKi.PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = "" Then
                    If i = 0 Then
                        CreateEK2(RadnikKi, True)
                    Else
                        CreateEK2(RadnikKi, False)
                    End If
                    i = i + 1
                End If
            Next
        ElseIf tsmiEK2C.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                If Not RadnikKi.PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = "" Then
                    If RadnikKi.OrgJedinica = sOrgUnit Then
                        If i = 0 Then
                            CreateEK2(RadnikKi, True)
                        Else
                            CreateEK2(RadnikKi, False)
                        End If
                        i = i + 1
                    End If
                End If
            Next
        ElseIf tsmiEK2D.Checked Then
            Dim i As Integer = 0
            Dim RadnikKi As clsRadnik
            For Each RadnikKi In actProject.Radnici
                If Not RadnikKi.PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = "" Then
                    If RadnikKi.OrgJedinica.Contains(sOrgUnit) Then
                        If i = 0 Then
                            CreateEK2(RadnikKi, True)
                        Else
                            CreateEK2(RadnikKi, False)
                        End If
                        i = i + 1
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same checks as EK1A, with "//Radnici/ZasSredstva" added to the accepted nodes. Any other
    ''' node still returns without a message.
    ''' </summary>
    Private Sub EK2A()
        If actInput = "//Radnici" Or _
        actInput = "//Radnici/OpciPodORadniku" Or _
        actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or _
        actInput = "//Radnici/PodOPosSPosUvjRada" Or _
        actInput = "//Radnici/ZasSredstva" Or _
        actInput = "//Radnici/PodOOstOsposobljavanjima" Then

            If iSelCombo < 0 Then
                MsgBox("Radnik nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If iSelCombo > actProject.Radnici.Count - 1 Then
                MsgBox("Radnik nije ispravno odabran. Molimo odaberite radnika ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateEK2(actProject.Radnici(iSelCombo), True)
            End If
        End If
    End Sub
    Private Sub tsmiEK3A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEK3A.Click, tsmiEK3B.Click, tsmiEK3C.Click, tsmiEK3D.Click
        tsmiEK3A.Checked = False
        tsmiEK3B.Checked = False
        tsmiEK3C.Checked = False
        tsmiEK3D.Checked = False
        sender.checked = True
    End Sub
    Private Sub stbbEK3_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles stbbEK3.ButtonClick
        If tsmiEK3A.Checked = True Then
            EK3A()
        ElseIf tsmiEK3B.Checked Then
            Dim i As Integer = 0
            Dim OzljBolPoremecajKi As clsOzljBolPoremecaj
            For Each OzljBolPoremecajKi In actProject.OzljBolPoremecaji
                If i = 0 Then
                    CreateEK3(OzljBolPoremecajKi, True)
                Else
                    CreateEK3(OzljBolPoremecajKi, False)
                End If
                ' Here i grows only after a record whose PreIIme is non-empty. For records with
                ' PreIIme "", "", "X", "Y", the first three calls all pass True and only the
                ' fourth passes False.
                If OzljBolPoremecajKi.PreIIme <> "" Then i = i + 1
            Next
        ElseIf tsmiEK3C.Checked Then
            Dim i As Integer = 0
            Dim OzljBolPoremecajKi As clsOzljBolPoremecaj
            For Each OzljBolPoremecajKi In actProject.OzljBolPoremecaji
                If OzljBolPoremecajKi.OrgJedinica = sOrgUnit Then
                    If i = 0 Then
                        CreateEK3(OzljBolPoremecajKi, True)
                    Else
                        CreateEK3(OzljBolPoremecajKi, False)
                    End If
                    ' The same PreIIme rule applies inside the org-unit filter. Unnamed matching
                    ' records before the first named one therefore each receive True.
                    If OzljBolPoremecajKi.PreIIme <> "" Then i = i + 1
                End If
            Next
        ElseIf tsmiEK3D.Checked Then
            Dim i As Integer = 0
            Dim OzljBolPoremecajKi As clsOzljBolPoremecaj
            For Each OzljBolPoremecajKi In actProject.OzljBolPoremecaji
                If OzljBolPoremecajKi.OrgJedinica.Contains(sOrgUnit) Then
                    If i = 0 Then
                        CreateEK3(OzljBolPoremecajKi, True)
                    Else
                        CreateEK3(OzljBolPoremecajKi, False)
                    End If
                    If OzljBolPoremecajKi.PreIIme <> "" Then i = i + 1
                End If
            Next
        End If
    End Sub
    Private Sub EK3A()
        ' Unlike EK1A and EK2A, EK3A shows a message when the current node is wrong, not just when
        ' the index is bad.
        If actInput = "//Ozljede_bolesti_poremecaji" Then

            If iSelCombo < 0 Then
                MsgBox("Ozljede i poremećaji nisu  odabrani.", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The index is checked against OzljBolPoremecaji, not Radnici, because iSelCombo
            ' addresses whichever list the current node shows.
            If iSelCombo > actProject.OzljBolPoremecaji.Count - 1 Then
                MsgBox("Ozljede i poremeđaji nisu ispravno odabrani. Molimo odaberite ozljede i poremećaje ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateEK3(actProject.OzljBolPoremecaji(iSelCombo), True)
            End If
        Else
            MsgBox("Ozljede i poremećaji nisu odabrani.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

#Region "EK4"
    Private Sub tsmiEK4A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEK4A.Click, tsmiEK4B.Click, tsmiEK4C.Click, tsmiEK4D.Click
        tsmiEK4A.Checked = False
        tsmiEK4B.Checked = False
        tsmiEK4C.Checked = False
        tsmiEK4D.Checked = False
        sender.checked = True
    End Sub
    Private Sub stbbEK4_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles stbbEK4.ButtonClick
        If tsmiEK4A.Checked = True Then
            EK4A()
        ElseIf tsmiEK4B.Checked Then
            Dim i As Integer = 0
            Dim StrojIUreSPovOpasnostimaKi As clsStrojIUreSPovOpasnostima
            ' Records come from StrIUreSPovOpasnostima, and i counts every call, so only the first
            ' machine in a run gets True.
            For Each StrojIUreSPovOpasnostimaKi In actProject.StrIUreSPovOpasnostima
                If i = 0 Then
                    CreateEK4(StrojIUreSPovOpasnostimaKi, True)
                Else
                    CreateEK4(StrojIUreSPovOpasnostimaKi, False)
                End If
                i = i + 1
            Next
        ElseIf tsmiEK4C.Checked Then
            Dim i As Integer = 0
            Dim StrojIUreSPovOpasnostimaKi As clsStrojIUreSPovOpasnostima
            For Each StrojIUreSPovOpasnostimaKi In actProject.StrIUreSPovOpasnostima
                If StrojIUreSPovOpasnostimaKi.OrgJedinica = sOrgUnit Then
                    If i = 0 Then
                        CreateEK4(StrojIUreSPovOpasnostimaKi, True)
                    Else
                        CreateEK4(StrojIUreSPovOpasnostimaKi, False)
                    End If
                    i = i + 1
                End If
            Next
        ElseIf tsmiEK4D.Checked Then
            Dim i As Integer = 0
            Dim StrojIUreSPovOpasnostimaKi As clsStrojIUreSPovOpasnostima
            For Each StrojIUreSPovOpasnostimaKi In actProject.StrIUreSPovOpasnostima
                If StrojIUreSPovOpasnostimaKi.OrgJedinica.Contains(sOrgUnit) Then
                    If i = 0 Then
                        CreateEK4(StrojIUreSPovOpasnostimaKi, True)
                    Else
                        CreateEK4(StrojIUreSPovOpasnostimaKi, False)
                    End If
                    i = i + 1
                End If
            Next
        End If
    End Sub
    Private Sub EK4A()
        ' Only the machines-with-increased-hazards node is accepted. Every other node gets the
        ' "not selected" message.
        If actInput = "//Sredstva_rada/StrIUreSPovOpasnostima" Then
            If iSelCombo < 0 Then
                MsgBox("Stroj ili uređaj nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If iSelCombo > actProject.StrIUreSPovOpasnostima.Count - 1 Then
                MsgBox("Stroj ili uređaj nije ispravno odabran. Molimo odaberite stroj ili uređaj ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateEK4(actProject.StrIUreSPovOpasnostima(iSelCombo), True)
            End If
        Else
            MsgBox("Stroj ili uređaj nije odabran.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub tsmiEK5A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEK5A.Click, tsmiEK5B.Click, tsmiEK5C.Click, tsmiEK5D.Click
        tsmiEK5A.Checked = False
        tsmiEK5B.Checked = False
        tsmiEK5C.Checked = False
        tsmiEK5D.Checked = False
        sender.checked = True
    End Sub
    Private Sub stbbEK5_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles stbbEK5.ButtonClick
        If tsmiEK5A.Checked = True Then
            EK5A()
        ElseIf tsmiEK5B.Checked Then
            Dim i As Integer = 0
            Dim RadOkolisKi As clsRadOkolis
            ' EK5 walks RadOkolisi with the same first-call-True rule as EK1 and EK4.
            For Each RadOkolisKi In actProject.RadOkolisi
                If i = 0 Then
                    CreateEK5(RadOkolisKi, True)
                Else
                    CreateEK5(RadOkolisKi, False)
                End If
                i = i + 1
            Next
        ElseIf tsmiEK5C.Checked Then
            Dim i As Integer = 0
            Dim RadOkolisKi As clsRadOkolis
            For Each RadOkolisKi In actProject.RadOkolisi
                If RadOkolisKi.OrgJedinica = sOrgUnit Then
                    If i = 0 Then
                        CreateEK5(RadOkolisKi, True)
                    Else
                        CreateEK5(RadOkolisKi, False)
                    End If
                    i = i + 1
                End If
            Next
        ElseIf tsmiEK5D.Checked Then
            Dim i As Integer = 0
            Dim RadOkolisKi As clsRadOkolis
            For Each RadOkolisKi In actProject.RadOkolisi
                If RadOkolisKi.OrgJedinica.Contains(sOrgUnit) Then
                    If i = 0 Then
                        CreateEK5(RadOkolisKi, True)
                    Else
                        CreateEK5(RadOkolisKi, False)
                    End If
                    i = i + 1
                End If
            Next
        End If
    End Sub
    Private Sub EK5A()
        ' Only "//RadOkolis" is accepted. Other nodes return silently, and the index is checked
        ' against RadOkolisi.Count.
        If actInput = "//RadOkolis" Then
            If iSelCombo < 0 Then
                MsgBox("Radna prostorija nije odabrana.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If iSelCombo > actProject.RadOkolisi.Count - 1 Then
                MsgBox("Radni okoliš nije ispravno odabran. Molimo odaberite radni okoliš ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateEK5(actProject.RadOkolisi(iSelCombo), True)
            End If
        End If
    End Sub
#End Region

    Private Sub tbbOsoZasSredstva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbOsoZasSredstva.Click
        ' The protective-equipment report accepts the same worker nodes as EK2A. It calls
        ' CreateOZS for the selected worker only, with no first-call flag and no bulk or org-unit
        ' variants.
        If actInput = "//Radnici" Or _
         actInput = "//Radnici/OpciPodORadniku" Or _
         actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or _
        actInput = "//Radnici/PodOPosSPosUvjRada" Or _
        actInput = "//Radnici/ZasSredstva" Or _
        actInput = "//Radnici/PodOOstOsposobljavanjima" Then

            ' The same index checks as the EK A variants, so CreateOZS never receives an
            ' out-of-range position.
            If iSelCombo < 0 Then
                MsgBox("Radnik nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If iSelCombo > actProject.Radnici.Count - 1 Then
                MsgBox("Radnik nije ispravno odabran. Molimo odaberite radnika ponovo.", MsgBoxStyle.Information)
                Exit Sub
            Else
                CreateOZS(actProject.Radnici(iSelCombo))
            End If
        End If
    End Sub

    Private Sub tbbEviOspRadnika_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbEviOspRadnika.Click
        ' Each click creates a new frmOdaOR as an MDI child, so repeated clicks open several
        ' independent windows instead of reusing one.
        Dim eviOsp As New frmOdaOR
        With eviOsp
            .MdiParent = Me

            .Show()
        End With

    End Sub

#End Region

End Class
