' Edits the static-electricity records in actProject.StaElektriciteti, each with its own list of
' tests, by moving values between these controls and the record whose 1-based number txtEviBroj
' shows. FillData loads the record at iSelStaEleItem and its last test. butPromijeni_Click refuses
' to open the controls while CheckIsInUse reports the record held, and otherwise unlocks them.
' butSpremi_Click and butOdustani_Click lock the controls again: the first stores through SaveData
' and the second reloads through FillData. The DataChanged flag links these steps, and
' BeforeSelectionChange, run on reload and on closing, stores or asks before it deletes this
' user's .se file.
Option Strict Off
Option Explicit On 

Public Class frmStaElektricitet

    ''' <summary>
    ''' Set by a watched control change while editing and on entering edit mode, and cleared by
    ''' SaveData and butOdustani_Click. BeforeSelectionChange and cmbDatObaIspitivanja_Enter read it
    ''' to decide whether to store.
    ''' </summary>
    Dim DataChanged As Boolean = False

    ''' <summary>
    ''' One handler serves the room text and every editable test field. A change counts only when
    ''' actProject.InterMode is on and the save button is enabled, so text written by FillData or
    ''' the test combo while the form is locked does not mark the record. iSelData takes the
    ''' organisation index on every event, even outside edit mode.
    ''' </summary>
    Private Sub txtObjProstor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObjProstor.TextChanged, rbDa.CheckedChanged, txtRokIspitivanja.TextChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged, rbNe.CheckedChanged
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtObjProstor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjProstor.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, txtRokIspitivanja.KeyDown, rbNe.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown, rbDa.KeyDown
        If e.KeyCode = Keys.Enter Then

        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        ' An empty or non-numeric number leaves iEviBroj at 0, which leads to the "not selected"
        ' message below.
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        Dim sBuf As String
        Dim sFileName As String
        Dim sRacunalo As String
        Dim sKorisnik As String
        Dim sKorisnikIRacunalo As String

        If iEviBroj > 0 Then
            If actProject.StaElektriciteti.CheckIsInUse(iEviBroj) Then
                ' The record is held elsewhere. The message names the holder from the first .se
                ' file Dir finds under the path sbExtract takes from FileName, splitting that name
                ' with sbExtract at "_" and then ".".
                sBuf = CStr(sbExtract(FileName, "\", True))
                sFileName = Dir(sBuf & "\*.se")
                sRacunalo = CStr(sbExtract(sFileName, "_", True))
                sKorisnikIRacunalo = CStr(sbExtract(sFileName, "_", False))
                sKorisnik = CStr(sbExtract(sKorisnikIRacunalo, ".", True))
                MsgBox("Forma je trenutno zauzeta od korisnika " & sKorisnik & " na računalu " & sRacunalo)
                Exit Sub
            End If

            txtObjProstor.ReadOnly = False
            cmbDatObaIspitivanja.Enabled = True
            butDodIspitivanje.Enabled = True

            ' Test fields open only when a test is selected; with none, a test must first be added
            ' through butDodIspitivanje.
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

            actProject.StaElektriciteti.MarkAsReadOnly(iEviBroj)

            ' The save button was just enabled, so this always runs. Entering edit mode alone
            ' counts as a change, and BeforeSelectionChange will store or ask even if nothing was
            ' typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Statički elektricitet nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' Controls are locked and the buttons restored before SaveData. SaveData reads the control
        ' values, and ReadOnly and Enabled leave the text unchanged.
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

        SaveData()
       
    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click

        ' A new record is created only when the active input path is this form's; the selection
        ' steps below run in any case.
        Select Case actInput
            Case "//Sredstva_rada/Instalacije/StaElektricitet"
                With actProject.StaElektriciteti
                    Dim liItem As New clsStaElektricitet
                    liItem.OrgJedinica = sOrgUnit
                    .AddItem(liItem)
                End With
        End Select

        MainForm.FillItemsCombo()
        ' The new record is taken to be the last entry of the main combo, e.g. with 4 entries
        ' index 3 is selected.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo

        ' Reuses the edit entry path, which checks whether the record is in use and opens the
        ' controls if not.
        Call butPromijeni_Click(sender, e)

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        ' With no valid number, at least the room field and the test list are opened.
        If iEviBroj <= 0 Then
            txtObjProstor.ReadOnly = False
            cmbDatObaIspitivanja.Enabled = True
            butDodIspitivanje.Enabled = True
        End If

        ' A new record that another user holds stays as butPromijeni_Click left it, neither opened
        ' for editing nor stored.
        If iEviBroj > 0 And butPromijeni.Enabled Then Exit Sub
        butSpremi.Enabled = True

        txtObjProstor.Focus()

        ' SaveChanges receives the number read after selection, which is 0 when none was found.
        actProject.StaElektriciteti.SaveChanges(iEviBroj)

        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmStaElektriciteta_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The previous input path is kept in oldInput, and the form's Tag becomes the active path
        ' that butDodaj_Click compares against.
        oldInput = actInput
        actInput = CStr(Me.Tag)

        ' The organisation list is refilled on every activation, so entries added in the
        ' organisation form appear when the user returns.
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub

    Private Sub frmStaElektriciteta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stores or asks about pending changes and removes this user's .se file before the form
        ' goes.
        BeforeSelectionChange()
    End Sub

    Private Sub frmStaElektriciteta_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so it no longer points to the closed form.
        actFormStaElektricitet = Nothing
    End Sub

    Public Function SaveData() As Boolean

        ' Any error shows its description under a title with the method and form name. Resume Next
        ' then continues at the following statement, so later steps, including SaveChanges, still
        ' run.
        On Error GoTo hErr

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        ' No record number means nothing to store; False tells the caller nothing was saved.
        If iEviBroj <= 0 Then Return False

        ' The shown number is 1-based and the collection 0-based, so record 3 is Item(2).
        Dim liItem As clsStaElektricitet = actProject.StaElektriciteti.Item(iEviBroj - 1)

        With liItem
            .ObjProstor = txtObjProstor.Text

            Dim index As Integer = cmbDatObaIspitivanja.SelectedIndex
            ' Only a selected test that exists is written; the room text is stored either way.
            If index >= 0 And index < .Ispitivanja.Count Then

                Dim liIspitivanje As clsIspitivanje = liItem.Ispitivanja(index)

                With liIspitivanje
                    .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    ' With Option Strict Off, the checked state is turned into its text and parsed
                    ' back into .Da, and likewise for .Ne.
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                    .RokIspitivanja = txtRokIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text

                End With
            End If
        End With

        actProject.StaElektriciteti.Item(iEviBroj - 1) = liItem
        DataChanged = False

        butSpremi.BackColor = butDodaj.BackColor

        ' Listeners receive iSelStaEleItem, the selection index, while the item itself was found
        ' through the shown number.
        actProject.StaElektriciteti.RaiseEvent_ActiveDataChanged(iSelStaEleItem)

        actProject.StaElektriciteti.SaveChanges(iEviBroj)

        IsChanged = True
        Return True

hErr:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function

    Public Function FillData() As Boolean
        On Error GoTo hErr

        ' Runs first so pending edits of the record now shown are stored or dropped before the
        ' controls are overwritten.
        BeforeSelectionChange()

        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)

        ' With no selection the function returns its default False, and the controls keep their
        ' current values.
        If iSelStaEleItem < 0 Then Exit Function

        Dim liItem As clsStaElektricitet = actProject.StaElektriciteti.Item(iSelStaEleItem)

        With liItem
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtObjProstor.Text = .ObjProstor

            ' Filling the test list selects the last test, which also fires
            ' cmbIspitivanja_SelectedIndexChanged; the block below then writes that test into the
            ' controls again.
            FillIspitivanjaComboBox()

            Dim liIspitivanje As clsIspitivanje

            Dim index As Integer = cmbDatObaIspitivanja.SelectedIndex
            If index >= 0 Then

                liIspitivanje = liItem.Ispitivanja(index)

                With liIspitivanje
                    txtRokIspitivanja.Text = .RokIspitivanja
                    If .DatObaIspitivanja <> "" Then
                        cmbDatObaIspitivanja.Text = .DatObaIspitivanja
                    Else
                        cmbDatObaIspitivanja.Text = ""
                    End If
                    txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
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

hErr:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        ' Any worker form still open is closed and iSelData reset before the organisation form is
        ' shown.
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If

        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"

        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            ' actDataBase.InterMode is off while the organisation form is created and shown and is
            ' turned on again afterwards. A form that is already open is only brought to the
            ' front.
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If

        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub

    Private Sub txtRokIspitivanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRokIspitivanja.GotFocus

    End Sub


  
    Public Function BeforeSelectionChange() As Boolean

        ' Stores automatically when actProject.AutoStoreData is set and otherwise asks; the answer
        ' No discards the edits through butOdustani_Click.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim returnValue As Object
                returnValue = MsgBox("Želite li pohraniti promjene?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case returnValue
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Passing Nothing as sender makes butOdustani_Click skip FillData, which
                        ' itself calls this method, so the cancel cannot loop back here.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' UNLOCK (delete any file for this user and this form)
        Dim LockFile As String

        ' Runs whether or not anything was stored. The result is never assigned, so callers get
        ' False.
        LockFile = CStr(sbExtract(FileName, "\", True))
        If Dir(LockFile & "\" & UserName & ".se") <> "" Then
            Kill(LockFile & "\" & UserName & ".se")
        End If
    End Function

    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        ' Stores the test now shown before the list changes, because the controls are about to
        ' show the new test.
        SaveData()
        Dim liIspitivanje As New clsIspitivanje
        liIspitivanje.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")
        ' An empty answer, including Cancel, adds nothing and leaves the controls as they were.
        If liIspitivanje.DatObaIspitivanja = "" Then Return

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        If iEviBroj > 0 Then
            ' The new test goes to the end of the list, so selecting the last combo entry shows
            ' it; a third test, for example, is index 2.
            actProject.StaElektriciteti.Item(iEviBroj - 1).Ispitivanja.Add(liIspitivanje)

            FillIspitivanjaComboBox()
            cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
        End If

        ' The test fields open even when no record number exists and nothing was added.
        butObrIspitivanje.Enabled = True
        txtRokIspitivanja.ReadOnly = False
        txtRokIspitivanja.Cursor = Cursors.IBeam
        cmbOvlUstIliTrgDrustvo.Enabled = True
        ' Shows a prompt in the organisation combo; SaveData stores whatever text the combo holds.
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

        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        Dim returnValue As Object
        If iEviBroj > 0 Then
            returnValue = MsgBox("Želite li izbrisati ispitivanje?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            Select Case returnValue
                Case MsgBoxResult.Yes
                    Dim index As Integer = cmbDatObaIspitivanja.SelectedIndex
                    ' With no test selected nothing is removed, but the list is still refilled.
                    If index >= 0 Then

                        actProject.StaElektriciteti.Item(iEviBroj - 1).Ispitivanja.RemoveAt(index)
                        ' Once the last test is gone, the test fields are locked because there is
                        ' nothing left for them to show.
                        If actProject.StaElektriciteti.Item(iEviBroj - 1).Ispitivanja.Count = 0 Then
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
                    ' Refilling selects the new last test, or none when the list is empty.
                    FillIspitivanjaComboBox()
                Case MsgBoxResult.No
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
        Dim liItem As clsStaElektricitet
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' Reloads the room text and the newly selected test into the controls. In edit mode, these
        ' writes set DataChanged through the shared change handler.
        If iEviBroj > 0 Then
            liItem = actProject.StaElektriciteti.Item(iEviBroj - 1)
            txtObjProstor.Text = liItem.ObjProstor


            Dim liIspitivanje As clsIspitivanje
            Dim index As Integer = cmbDatObaIspitivanja.SelectedIndex
            If index >= 0 Then
                liIspitivanje = liItem.Ispitivanja(index)
                txtRokIspitivanja.Text = liIspitivanje.RokIspitivanja
                txtBrojIDatIzdIspOIspitivanju.Text = liIspitivanje.BrojIDatIzdIspOIspitivanju
                ' When neither Da nor Ne is set, the radio buttons keep their previous state.
                If liIspitivanje.Da Then
                    rbDa.Checked = True
                ElseIf liIspitivanje.Ne Then
                    rbNe.Checked = True
                End If
                txtDatPonIspitivanja.Text = liIspitivanje.DatPonIspitivanja
                cmbOvlUstIliTrgDrustvo.SelectedItem = liIspitivanje.NazOrgKojaJeObaIspitivanje
                ' Copies the combo text back into the test's date, so the stored date follows what
                ' the combo shows.
                liIspitivanje.DatObaIspitivanja = cmbDatObaIspitivanja.Text
            End If
        End If
    End Sub

    Private Sub FillIspitivanjaComboBox()

        ' Clears the test fields and defaults to Da before listing, so an empty list leaves the
        ' fields blank.
        cmbDatObaIspitivanja.Items.Clear()
        cmbDatObaIspitivanja.Text = ""
        txtRokIspitivanja.Text = ""
        txtBrojIDatIzdIspOIspitivanju.Text = ""
        rbDa.Checked = True
        rbNe.Checked = False
        txtDatPonIspitivanja.Text = ""

        Dim liIspitivanje As clsIspitivanje
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            For Each liIspitivanje In actProject.StaElektriciteti.Item(iEviBroj - 1).Ispitivanja
                cmbDatObaIspitivanja.Items.Add(liIspitivanje.DatObaIspitivanja)
            Next
        End If

        ' Selects the last test, e.g. index 2 of 3; with no tests this is -1 and nothing is
        ' selected. A change of index raises SelectedIndexChanged, which loads the test.
        cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
    End Sub

    Private Sub frmStaElektriciteta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' hide any other form (user-defined data) except the current
        HideOtherForms(sender)
    End Sub


    Private Sub dtpDatIspitivanja_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' Only a real click clears DataChanged and reloads the stored values, so FillData's own
        ' BeforeSelectionChange finds nothing to store. Calls from BeforeSelectionChange pass
        ' Nothing and skip both steps.
        If Not sender Is Nothing Then DataChanged = False : FillData()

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
        ' The save button goes back to the form's background colour, showing no pending change.
        butSpremi.BackColor = BackColor
    End Sub

End Class
