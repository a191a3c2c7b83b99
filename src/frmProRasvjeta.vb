''' <summary>
''' A form that shows and edits one entry of actProject.ProRasvjete, together with its list of tests
''' (Ispitivanja). FillData loads the entry at iSelProRasItem into the controls. butPromijeni_Click
''' opens the controls for editing after checking whether another user holds the entry.
''' butSpremi_Click locks the controls again and calls SaveData, which writes the controls back into
''' the entry and its selected test. The change handlers set DataChanged, and BeforeSelectionChange
''' uses it to save or discard pending edits before another entry is shown or the form closes. All
''' other methods address the entry by the number in txtEviBroj minus one.
''' </summary>
Public Class frmProRasvjeta
    ''' <summary>
    ''' Set by the change handlers and by opening for edit, cleared by SaveData and
    ''' butOdustani_Click; BeforeSelectionChange and cmbDatObaIspitivanja_Enter save only while it
    ''' is True.
    ''' </summary>
    Dim DataChanged As Boolean = False
    Private Sub txtObjProstor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDa.CheckedChanged, rbNe.CheckedChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, txtObjProstor.TextChanged, txtRokIspitivanja.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged
        ' iSelData is updated before the InterMode test, so it follows the combo even during
        ' programmatic filling.
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex
        ' While InterMode is False the controls are being filled by code, so no change is counted.
        If actProject.InterMode = False Then Exit Sub
        ' Changes count only while the form is in edit mode, which is when Spremi is enabled; the
        ' sky-blue button shows a pending save.
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub
    Private Sub txtObjProstor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbDa.KeyDown, rbNe.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, txtObjProstor.KeyDown, txtRokIspitivanja.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        ' TryParse leaves 0 for empty or non-numeric text, so such text falls to the "not
        ' selected" message below.
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        Dim sComputer As String
        Dim sNazRac As String
        Dim sFirstName As String
        Dim sLastName As String
        If iEviBroj > 0 Then
            If actProject.ProRasvjete.CheckIsInUse(iEviBroj) = True Then
                ' The holder's computer and user name are cut with sbExtract from the name of the
                ' first *.pr file that Dir finds in the folder taken from FileName;
                ' BeforeSelectionChange deletes this user's .pr file from that same folder.
                sComputer = sbExtract(FileName, "\", True)
                sLastName = Dir(sComputer & "\*.pr")
                sNazRac = sbExtract(sLastName, "_", True)
                sFirstName = sbExtract(sLastName, "_", False)
                sLastName = sbExtract(sFirstName, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & sLastName & " na računalu " & sNazRac)
                Exit Sub
            End If
            ' The object field and the test list always open, while the per-test fields open only
            ' when a test is selected.
            txtObjProstor.ReadOnly = False
            cmbDatObaIspitivanja.Enabled = True
            butDodIspitivanje.Enabled = True
            If cmbDatObaIspitivanja.SelectedIndex >= 0 Then
                butObrIspitivanje.Enabled = True
                txtRokIspitivanja.ReadOnly = False
                cmbOvlUstIliTrgDrustvo.Enabled = True
                butAddOvlUstTrgDrustvo.Enabled = True
                txtBrojIDatIzdIspOIspitivanju.ReadOnly = False
                rbDa.Enabled = True
                rbNe.Enabled = True
                txtDatPonIspitivanja.ReadOnly = False

                txtRokIspitivanja.Cursor = Cursors.IBeam
                txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.IBeam
                txtDatPonIspitivanja.Cursor = Cursors.IBeam
            End If
            txtObjProstor.Cursor = Cursors.IBeam
            txtObjProstor.Focus()

            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True

            ' Reached only after CheckIsInUse returned False for this number.
            actProject.ProRasvjete.MarkAsReadOnly(iEviBroj)
            ' Spremi was enabled just above, so this always marks the entry as changed; leaving it
            ' afterwards makes BeforeSelectionChange save or ask, even if nothing was typed.
            If butSpremi.Enabled = True Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Protupanična rasvjeta nije odabrana!", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' Locks every editing control and restores the browse-mode buttons before saving; SaveData
        ' reads the control texts, which read-only controls still give.
        txtObjProstor.ReadOnly = True
        cmbDatObaIspitivanja.Enabled = False
        butDodIspitivanje.Enabled = False
        butObrIspitivanje.Enabled = False
        txtRokIspitivanja.ReadOnly = True
        cmbOvlUstIliTrgDrustvo.Enabled = False
        txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
        rbDa.Enabled = False
        rbNe.Enabled = False
        txtDatPonIspitivanja.ReadOnly = True

        txtObjProstor.Cursor = Cursors.No
        txtRokIspitivanja.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
        txtDatPonIspitivanja.Cursor = Cursors.No

        butAddOvlUstTrgDrustvo.Enabled = False
        txtObjProstor.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        ' SaveData also clears DataChanged and resets the button colour.
        SaveData()
    End Sub
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim proRasvjeta As clsProRasvjeta
        Dim uRasvjeta As clsProRasvjete
        Dim iNumber As Integer
        ' A new entry is added only when actInput is this path, which frmProRasvjeta_Enter copies
        ' from the form's Tag; for any other value no entry is added, but the rest still runs.
        Select Case actInput
            Case "//Sredstva_rada/Instalacije/ProRasvjeta"
                uRasvjeta = actProject.ProRasvjete
                proRasvjeta = New clsProRasvjeta
                proRasvjeta.OrgJedinica = sOrgUnit
                uRasvjeta.AddItem(proRasvjeta)
                uRasvjeta = Nothing
        End Select

        ' The new entry is expected as the last item of the main combo, so that index is selected.
        ' butPromijeni_Click then opens it for editing, running the in-use check.
        MainForm.FillItemsCombo()
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo
        butPromijeni_Click(sender, e)

        ' The number is read after the reselection, from whatever txtEviBroj now shows.
        Int32.TryParse(txtEviBroj.Text, iNumber)
        ' With no valid number, the object field and test list are opened anyway.
        If iNumber <= 0 Then
            txtObjProstor.ReadOnly = False
            cmbDatObaIspitivanja.Enabled = True
            butDodIspitivanje.Enabled = True

        End If
        ' A new record that another user holds stays as butPromijeni_Click left it, neither opened
        ' for editing nor stored.
        If iNumber > 0 And butPromijeni.Enabled Then Exit Sub
        ' Spremi is enabled and SaveChanges is called with iNumber, which is 0 when the text did
        ' not parse.
        butSpremi.Enabled = True
        txtObjProstor.Focus()
        actProject.ProRasvjete.SaveChanges(iNumber)
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmProRasvjeta_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The previous actInput is kept in oldInput, and actInput takes this form's Tag; the
        ' company combo is refilled each time the form is entered.
        oldInput = actInput
        actInput = Me.Tag
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub
    Private Sub frmProRasvjeta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are saved or discarded, and this user's .pr file is removed, before the
        ' form closes.
        BeforeSelectionChange()
    End Sub
    Private Sub frmProRasvjeta_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference to this form.
        actFormProRasvjeta = Nothing
    End Sub

    Public Function SaveData() As Boolean
        ' After a runtime error the message is shown and Resume Next continues at the following
        ' statement, so the remaining steps, including Return True, still run.
        On Error GoTo ErrHandler
        Dim iEviBroj As Integer
        Dim proRasvjeta As clsProRasvjeta
        Dim data As Boolean
        Dim iNumber As Integer


        data = Int32.TryParse(txtEviBroj.Text, iEviBroj)
        ' Returns False without touching any data when the number is 0, negative or not numeric.
        If iEviBroj <= 0 Then Return False
        ' Entry numbers are one-based and Item is zero-based: number 3 reads Item(2).
        proRasvjeta = actProject.ProRasvjete.Item(iEviBroj - 1)
        With proRasvjeta
            .ObjProstor = txtObjProstor.Text
            iNumber = cmbDatObaIspitivanja.SelectedIndex

            ' The index is checked against Count, so a combo index with no matching test saves
            ' only ObjProstor.
            If iNumber >= 0 And iNumber < .Ispitivanja.Count Then
                With proRasvjeta.Ispitivanja.Item(iNumber)
                    .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    ' Checked passes through its text "True" or "False" and is parsed back, so .Da
                    ' ends equal to rbDa.Checked.
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.SelectedItem
                    .RokIspitivanja = txtRokIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    ' This later assignment is the one kept: the stored name is the combo's
                    ' displayed text, which may be a typed name or the placeholder put there by
                    ' butDodIspitivanje_Click.
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                End With

            End If
        End With
        actProject.ProRasvjete.Item(iEviBroj - 1) = proRasvjeta
        ' After writing, the pending flag is cleared, Spremi takes butDodaj's colour, listeners
        ' are told through iSelProRasItem, SaveChanges gets the entry number, and the global
        ' IsChanged is set.
        DataChanged = False
        Me.butSpremi.BackColor = Me.butDodaj.BackColor
        actProject.ProRasvjete.RaiseEvent_ActiveDataChanged(iSelProRasItem)
        actProject.ProRasvjete.SaveChanges(iEviBroj)
        IsChanged = True
        Return True
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function
    Public Function FillData() As Boolean

        On Error GoTo ErrHandler
        Dim proRasvjeta As clsProRasvjeta
        ' Pending edits of the entry shown so far are saved or discarded before the controls are
        ' overwritten.
        BeforeSelectionChange()
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
        ' With no selection it returns False and the controls keep their old content.
        If iSelProRasItem < 0 Then Return False
        ' Indexed by iSelProRasItem, while the other methods use the txtEviBroj number minus one,
        ' so the two must address the same entry.
        proRasvjeta = actProject.ProRasvjete(iSelProRasItem)
        Dim iNumber As Integer

        With proRasvjeta
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtObjProstor.Text = .ObjProstor
            ' The combo refill selects the last test, so the most recently added test is the one
            ' shown here.
            FillIspitivanjaComboBox()
            iNumber = cmbDatObaIspitivanja.SelectedIndex
            If iNumber >= 0 Then
                With proRasvjeta.Ispitivanja.Item(iNumber)
                    txtRokIspitivanja.Text = .RokIspitivanja
                    If .DatObaIspitivanja <> "" Then
                        cmbDatObaIspitivanja.Text = .DatObaIspitivanja
                    Else
                        cmbDatObaIspitivanja.Text = ""
                    End If
                    txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                    ' rbDa is checked unconditionally and rbNe then takes .Ne; .Da itself is not
                    ' read here.
                    rbDa.Checked = True
                    rbNe.Checked = .Ne
                    If .DatPonIspitivanja <> "" Then
                        txtDatPonIspitivanja.Text = .DatPonIspitivanja
                    Else
                        txtDatPonIspitivanja.Text = ""
                    End If
                    cmbOvlUstIliTrgDrustvo.Text = .NazOrgKojaJeObaIspitivanje
                End With
            End If
        End With
        Return True
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        ' Open worker forms are closed and iSelData is reset to -1 before the company form is
        ' shown.
        If actFormOvlRadnik IsNot Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If actFormEviRadnik IsNot Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"
        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            ' InterMode is off while the company form is created and shown, then switched back on;
            ' an already open form is only brought to the front.
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If

        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub
    Private Sub txtRokIspitivanja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRokIspitivanja.GotFocus
    End Sub
    Function BeforeSelectionChange() As Boolean

        ' With AutoStoreData the edits are saved silently; otherwise the user chooses between
        ' saving and discarding.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim option2Click As Object = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing)
                Select Case option2Click
                    Case vbYes
                        Call butSpremi_Click(Nothing, Nothing)
                    Case vbNo
                        ' With sender Nothing, butOdustani_Click skips its FillData reload and
                        ' only locks the controls and clears the flag.
                        Call butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
        Dim sComputer As String
        Dim sNazRac As String
        ' Runs whether or not anything changed: this user's UserName.pr file is deleted when Dir
        ' finds it.
        sComputer = sbExtract(FileName, "\", True)
        sNazRac = Dir(sComputer & "\" & UserName & ".pr")
        If sNazRac <> "" Then
            Kill(sComputer & "\" & UserName & ".pr")
        End If

    End Function

    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        ' The shown test is stored first, because the combo refill below clears all per-test
        ' controls.
        SaveData()
        Dim proIsp As New clsIspitivanje
        Dim iEviBroj As Integer

        proIsp.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")
        ' An empty answer, including Cancel, adds nothing, although the save above has already
        ' run.
        If proIsp.DatObaIspitivanja = "" Then Exit Sub
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            ' The test is added to the entry, the combo is refilled, and the last item, which is
            ' the new test, is selected.
            actProject.ProRasvjete.Item(iEviBroj - 1).Ispitivanja.Add(proIsp)
            FillIspitivanjaComboBox()

            cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1

        End If

        ' The per-test controls are opened whatever the entry number is.
        butObrIspitivanje.Enabled = True
        txtRokIspitivanja.ReadOnly = False
        txtRokIspitivanja.Cursor = Cursors.IBeam
        cmbOvlUstIliTrgDrustvo.Enabled = True
        ' This placeholder becomes the stored company name through SaveData unless the user picks
        ' or types another.
        cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
        butAddOvlUstTrgDrustvo.Enabled = True

        txtBrojIDatIzdIspOIspitivanju.ReadOnly = False
        txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.IBeam
        rbDa.Enabled = True

        rbNe.Enabled = True
        txtDatPonIspitivanja.ReadOnly = False
        txtDatPonIspitivanja.Cursor = Cursors.IBeam
        txtRokIspitivanja.Focus()

    End Sub

    Private Sub butObrIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrIspitivanje.Click
        Dim iEviBroj As Integer
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then


            ' Nothing is deleted unless the user answers Yes and a test is selected.
            Dim option2Click As Object = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing)
            Select Case option2Click
                Case vbYes

                    Dim iNumber As Integer = cmbDatObaIspitivanja.SelectedIndex
                    If iNumber >= 0 Then
                        actProject.ProRasvjete.Item(iEviBroj - 1).Ispitivanja.RemoveAt(iNumber)


                        ' When the last test is gone, all per-test controls are locked again.
                        If actProject.ProRasvjete.Item(iEviBroj - 1).Ispitivanja.Count = 0 Then
                            butObrIspitivanje.Enabled = False
                            txtRokIspitivanja.ReadOnly = True
                            txtRokIspitivanja.Cursor = Cursors.No
                            cmbOvlUstIliTrgDrustvo.Enabled = False
                            butAddOvlUstTrgDrustvo.Enabled = False


                            txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
                            txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
                            rbDa.Enabled = False

                            rbNe.Enabled = False
                            txtDatPonIspitivanja.ReadOnly = True
                            txtDatPonIspitivanja.Cursor = Cursors.No
                        End If
                    End If
                    ' The refill clears the fields and selects the last remaining test, or no test
                    ' when none remain.
                    FillIspitivanjaComboBox()

            End Select
        End If
    End Sub

    ''' <summary>
    ''' The controls hold only the selected test, so the shown one is stored before another can
    ''' be picked, as butDodIspitivanje_Click stores it before adding one.
    ''' </summary>
    Private Sub cmbDatObaIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.Enter
        If DataChanged Then SaveData()
    End Sub

    Private Sub cmbIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.SelectedIndexChanged
        ' Loads the selected test into the controls; without a valid entry number the controls are
        ' left as they are.
        Dim iEviBroj As Integer
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            With actProject.ProRasvjete.Item(iEviBroj - 1)
                txtObjProstor.Text = .ObjProstor
                Dim iNumber As Integer = cmbDatObaIspitivanja.SelectedIndex
                If iNumber >= 0 Then
                    With .Ispitivanja.Item(iNumber)
                        txtRokIspitivanja.Text = .RokIspitivanja
                        txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                        ' When both Da and Ne are False, the radio buttons keep their previous
                        ' state, which after a refill is Da.
                        If .Da = True Then
                            rbDa.Checked = True
                        ElseIf .Ne = True Then
                            rbNe.Checked = True
                        End If
                        txtDatPonIspitivanja.Text = .DatPonIspitivanja
                        cmbOvlUstIliTrgDrustvo.SelectedItem = .NazOrgKojaJeObaIspitivanje
                        ' The combo's text is written back into the test's date, so this handler
                        ' changes data as well as the display.
                        .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    End With
                End If
            End With
        End If
    End Sub
    Private Sub FillIspitivanjaComboBox()
        ' Empties every per-test control and defaults the answer to Da before listing the entry's
        ' tests in stored order.
        cmbDatObaIspitivanja.Items.Clear()
        cmbDatObaIspitivanja.Text = ""
        txtRokIspitivanja.Text = ""

        txtBrojIDatIzdIspOIspitivanju.Text = ""
        rbDa.Checked = True
        rbNe.Checked = False
        txtDatPonIspitivanja.Text = ""
        Dim iEviBroj As Integer
        Dim legIsp As clsIspitivanje
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then

            For Each legIsp In actProject.ProRasvjete(iEviBroj - 1).Ispitivanja
                cmbDatObaIspitivanja.Items.Add(legIsp.DatObaIspitivanja)

            Next
        End If
        ' Count minus one selects the last test, for example index 2 of 3, or -1 when there are
        ' none; a new index raises cmbIspitivanja_SelectedIndexChanged, which loads that test.
        cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
    End Sub

    Private Sub frmProRasvjeta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(CType(sender, Form))
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' On a real click the flag is cleared before FillData, so its BeforeSelectionChange
        ' neither saves nor asks, and the stored data replaces the edits.
        If sender IsNot Nothing Then DataChanged = False : FillData()
        txtObjProstor.ReadOnly = True
        cmbDatObaIspitivanja.Enabled = False
        butDodIspitivanje.Enabled = False
        butObrIspitivanje.Enabled = False
        txtRokIspitivanja.ReadOnly = True
        cmbOvlUstIliTrgDrustvo.Enabled = False


        txtBrojIDatIzdIspOIspitivanju.ReadOnly = True

        rbDa.Enabled = False

        rbNe.Enabled = False
        txtDatPonIspitivanja.ReadOnly = True

        txtObjProstor.Cursor = Cursors.No
        txtRokIspitivanja.Cursor = Cursors.No

        txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No

        txtDatPonIspitivanja.Cursor = Cursors.No

        butAddOvlUstTrgDrustvo.Enabled = False
        txtObjProstor.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        DataChanged = False
        ' Spremi takes the form's BackColor here, while SaveData gives it butDodaj's colour.
        butSpremi.BackColor = Me.BackColor
    End Sub
End Class
