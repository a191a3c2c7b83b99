' Edit form for one record of the project's stable fire alarm, detection and extinguishing
' systems, each with its own list of tests. Most handlers find the record from the 1-based number
' in txtEviBroj (record n is Item(n - 1)), while FillData loads the one at the global index
' iSelStaSusZaDojDetIGasPozItem. Editing runs in a cycle: butPromijeni_Click or butDodaj_Click
' unlocks the controls, change events set DataChanged, and butSpremi_Click or butOdustani_Click
' locks them again. BeforeSelectionChange runs before reloading or closing; it saves or discards
' pending edits and deletes the current user's .sszddigp file beside the project file. The test
' controls show only the selected test, so it is stored before the test list is rebuilt.
Option Explicit On
Public Class frmStaSusZaDojDetIGasPozara

    '----------------------------------------------------------------------------
    'global form variables
    '----------------------------------------------------------------------------
    Private DataChanged As Boolean = False

    '----------------------------------------------------------------------------
    'checks if the record is changed
    '----------------------------------------------------------------------------
    Private Sub txtObjProstor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObjProstor.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged, txtVrsInstalacije.TextChanged, txtRokIspitivanja.TextChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, rbDa.CheckedChanged, rbNe.CheckedChanged
        ' iSelData follows the combo index on every change, even when InterMode is off and the
        ' change is not counted as an edit.
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex

        'set the data changed flag if the form data was changed by the user
        If Not actProject.InterMode Then Exit Sub
        ' butSpremi is enabled by butPromijeni_Click and butDodaj_Click and disabled by the save
        ' and cancel handlers, so changes to locked controls never set the flag; the blue save
        ' button marks unsaved edits.
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtObjProstor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjProstor.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown, txtRokIspitivanja.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, rbDa.KeyDown, rbNe.KeyDown
        If e.KeyCode <> Keys.Return Then Exit Sub
    End Sub

    '-----------------------------------------------------------------------------------------------
    'promijeni button click event
    '-----------------------------------------------------------------------------------------------
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        ' A non-numeric or empty record number leaves iEviBroj at 0, which is handled as no record
        ' selected.
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        Dim sFilePath As String
        Dim sUserComp As String
        Dim sUser As String
        Dim sDir As String
        Dim sExt As String
        If iEviBroj > 0 Then
            ' If the record is in use, the name of the first .sszddigp file found in the project
            ' file's folder is split at "_" and "." to name the user and computer in the message,
            ' and edit mode is not entered.
            If actProject.StaSustaviZaDojDetIGasPozara.CheckIsInUse(iEviBroj) Then
                sFilePath = CStr(sbExtract(FileName, "\", True))
                sDir = Dir$(sFilePath & "\*.sszddigp")
                sUserComp = CStr(sbExtract(sDir, "_", True))
                sExt = CStr(sbExtract(sDir, "_", False))
                sUser = CStr(sbExtract(sExt, ".", True))
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sUserComp)
                Exit Sub
            End If
            ' Record fields and the test list are always unlocked here; the test detail controls
            ' only when a test is selected, since they show that test.
            txtObjProstor.ReadOnly = False
            txtVrsInstalacije.ReadOnly = False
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
            txtVrsInstalacije.Cursor = Cursors.IBeam
            txtObjProstor.Focus()
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True
            ' MarkAsReadOnly is called only after the in-use check has passed and the controls are
            ' unlocked.
            actProject.StaSustaviZaDojDetIGasPozara.MarkAsReadOnly(iEviBroj)
            ' butSpremi was just enabled, so this always sets DataChanged, and a later selection
            ' change will save or prompt even if nothing was typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Stabilni sustav za dojavu, detekciju i gašenje požara nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

    '---------------------------------------------------------------------------------------
    'spremi button click event
    '---------------------------------------------------------------------------------------
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' Every edit control is locked and the browse buttons restored before SaveData runs;
        ' SaveData reads only the controls' values, which locking does not change.
        txtObjProstor.ReadOnly = True
        txtVrsInstalacije.ReadOnly = True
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
        txtVrsInstalacije.Cursor = Cursors.No
        txtRokIspitivanja.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
        txtDatPonIspitivanja.Cursor = Cursors.No
        butAddOvlUstTrgDrustvo.Enabled = False
        txtObjProstor.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' butSpremi_Click is also called with Nothing arguments from BeforeSelectionChange, so it
        ' must not rely on sender.
        SaveData()
    End Sub

    '------------------------------------------------------------------------------------
    'dodaj button click even
    '------------------------------------------------------------------------------------
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim item As clsStaSusZaDojDetIGasPozara
        ' A new item is added only while this form's input path is active; the Enter handler sets
        ' actInput from the form's Tag.
        If actInput = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara" Then
            With actProject.StaSustaviZaDojDetIGasPozara
                item = New clsStaSusZaDojDetIGasPozara
                ' The new record takes the current organisational unit from sOrgUnit.
                item.OrgJedinica = sOrgUnit
                .AddItem(item)
            End With
        End If
        MainForm.FillItemsCombo()
        ' Selecting the last entry of the main description combo and then calling
        ' butPromijeni_Click enters edit mode for whatever record txtEviBroj then shows.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo
        butPromijeni_Click(sender, e)

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' With no record number, the basic fields and the test list are still unlocked.
        If iEviBroj <= 0 Then
            txtObjProstor.ReadOnly = False
            txtVrsInstalacije.ReadOnly = False
            cmbDatObaIspitivanja.Enabled = True
            butDodIspitivanje.Enabled = True
        End If
        ' A new record that another user holds stays as butPromijeni_Click left it, neither opened
        ' for editing nor stored.
        If iEviBroj > 0 And butPromijeni.Enabled Then Exit Sub
        butSpremi.Enabled = True
        txtObjProstor.Focus()
        ' SaveChanges runs for the new record right after it is opened for editing, before any
        ' field is typed.
        actProject.StaSustaviZaDojDetIGasPozara.SaveChanges(iEviBroj)
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmStaSusZaDojDetIGasPozara_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The previous input path is kept in oldInput before the form's Tag becomes actInput,
        ' which butDodaj_Click compares against.
        oldInput = actInput
        actInput = CStr(Tag)
        ' The organisation combo is refilled each time the form is entered, so entries added in
        ' frmOvlUstIliTrgDrustvo appear here.
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub

    Private Sub frmStaSusZaDojDetIGasPozara_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing goes through the same save-or-discard step and lock file removal as a selection
        ' change.
        BeforeSelectionChange()
    End Sub

    Private Sub frmStaSusZaDojDetIGasPozara_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the global reference keeps it from pointing at a closed form.
        actFormStaSusZaDojDetIGasPozara = Nothing
    End Sub

    ''' <summary>
    ''' Writes the controls back into the record numbered by txtEviBroj and into its selected test,
    ''' then clears the change flag, raises the collection's change event and calls SaveChanges.
    ''' Returns False without touching anything when no record number is shown. On any error a
    ''' message is shown and execution continues with the statement after the one that failed, so
    ''' the later steps still run.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo err_

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj <= 0 Then Return False

        Dim item As clsStaSusZaDojDetIGasPozara
        Dim iSelIspitivanje As Integer
        ' Record number n is kept at index n - 1; for example, record 4 is Item(3).
        item = actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1)
        With item
            .ObjProstor = txtObjProstor.Text
            .VrsInstalacije = txtVrsInstalacije.Text
            iSelIspitivanje = cmbDatObaIspitivanja.SelectedIndex
            ' The selected test is written only if its index lies within the record's test list;
            ' with no test selected (index -1), only the record fields are saved.
            If iSelIspitivanje >= 0 And iSelIspitivanje < .Ispitivanja.Count Then
                Dim itemIspitivanje As clsIspitivanje
                itemIspitivanje = item.Ispitivanja(iSelIspitivanje)
                With itemIspitivanje
                    .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    ' CStr of a Boolean gives "True" or "False", which TryParse turns back into
                    ' the same value, so this copies the radio button's state.
                    Boolean.TryParse(CStr(rbDa.Checked), .Da)
                    Boolean.TryParse(CStr(rbNe.Checked), .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                    .RokIspitivanja = txtRokIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    Boolean.TryParse(CStr(rbDa.Checked), .Da)
                    Boolean.TryParse(CStr(rbNe.Checked), .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                End With
            End If
        End With
        ' The item is written back to the same position, so the edited values end up at index
        ' iEviBroj - 1 however the collection hands out items.
        actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1) = item

        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        ' The event is raised with the global selection index, not with iEviBroj - 1.
        actProject.StaSustaviZaDojDetIGasPozara.RaiseEvent_ActiveDataChanged(iSelStaSusZaDojDetIGasPozItem)
        actProject.StaSustaviZaDojDetIGasPozara.SaveChanges(iEviBroj)
        ' IsChanged is a project-wide flag, separate from DataChanged, and is left set here.
        IsChanged = True
        Return True

' Reached only through On Error; after the message, Resume Next returns to the statement after the
' one that failed.
err_:   MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function

    '------------------------------------------------------------------------------------
    'function fills the data
    '------------------------------------------------------------------------------------
    Public Function FillData() As Boolean
        On Error GoTo err_

        Dim item As clsStaSusZaDojDetIGasPozara
        Dim iSelIspitivanje As Integer
        ' Pending edits of the previously shown record are saved or discarded before the controls
        ' are overwritten.
        BeforeSelectionChange()

        ' The combo is refilled before the record is read, so it also lists organisations added
        ' since the last fill.
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)

        ' With no selection (index -1) the record fields keep their old values and False is
        ' returned.
        If iSelStaSusZaDojDetIGasPozItem < 0 Then Return False
        item = actProject.StaSustaviZaDojDetIGasPozara.Item(iSelStaSusZaDojDetIGasPozItem)
        With item
            txtEviBroj.Text = Format(.EviBroj, IF3)

            txtObjProstor.Text = .ObjProstor
            txtVrsInstalacije.Text = .VrsInstalacije
            ' FillIspitivanjaComboBox clears the test controls and selects the last test, whose
            ' details are then written again below.
            FillIspitivanjaComboBox()

            iSelIspitivanje = cmbDatObaIspitivanja.SelectedIndex
            If Not iSelIspitivanje < 0 Then
                Dim itemIspitivanje As clsIspitivanje
                itemIspitivanje = item.Ispitivanja(iSelIspitivanje)
                With itemIspitivanje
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
' Reached only on error; the message names FillData, and execution resumes after the failing
' statement.
err_:   MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    '-----------------------------------------------------------------------------
    'add button OvlUstIliTrgDrustvo click event
    '-----------------------------------------------------------------------------
    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        ' Closing either personnel form resets iSelData to -1 before the organisation form is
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
        ' A single instance is kept in actFormOvlUstIliTrgDrustvo, and an existing one is only
        ' brought to the front. actDataBase.InterMode is off while a new form is constructed and
        ' shown, and is turned back on once Show returns.
        If actFormOvlUstIliTrgDrustvo Is Nothing Then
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

    '-----------------------------------------------------------------------------
    'checks if there is any changes from last save and ask
    'the user if he/she wants to save the changes
    '-----------------------------------------------------------------------------
    Public Function BeforeSelectionChange() As Boolean
        ' With AutoStoreData set, pending edits are saved without asking; otherwise Yes saves and
        ' No discards. Both calls pass Nothing, so butOdustani_Click skips its reload.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim msgResult As Object
                msgResult = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case msgResult
                    Case CInt(MsgBoxResult.Yes)
                        butSpremi_Click(Nothing, Nothing)
                    Case CInt(MsgBoxResult.No)
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        Dim sFilePath As String
        sFilePath = CStr(sbExtract(FileName, "\", True))
        ' The current user's lock file is deleted on every call, with or without pending edits;
        ' Dir$ returns an empty string when the file is absent, so Kill is not reached.
        If Dir$(sFilePath & "\" & UserName & ".sszddigp") <> "" Then
            Kill(sFilePath & "\" & UserName & ".sszddigp")
        End If
    End Function

    '-----------------------------------------------------------------------------
    'dodaj ispitivanje button click event
    '-----------------------------------------------------------------------------
    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        ' The shown test is stored first, because FillIspitivanjaComboBox below clears the test
        ' controls.
        SaveData()
        Dim itemIspitivanje As New clsIspitivanje
        itemIspitivanje.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")
        ' An empty answer, including a cancelled InputBox, adds nothing.
        If itemIspitivanje.DatObaIspitivanja = "" Then Exit Sub

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            ' The new test is appended, so after the combo is rebuilt it is the last entry and
            ' gets selected.
            actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1).Ispitivanja.Add(itemIspitivanje)
            FillIspitivanjaComboBox()
            cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
        End If
        butObrIspitivanje.Enabled = True
        txtRokIspitivanja.ReadOnly = False
        txtRokIspitivanja.Cursor = Cursors.IBeam
        cmbOvlUstIliTrgDrustvo.Enabled = True
        ' The organisation combo shows placeholder text until an entry is chosen.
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

    '-----------------------------------------------------------------------------
    'obrisi ispitivanje button click event
    '-----------------------------------------------------------------------------
    Private Sub butObrIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrIspitivanje.Click
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj <= 0 Then Exit Sub

        Dim msgResult As Object
        msgResult = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        ' Any answer but Yes leaves the tests unchanged.
        If msgResult <> MsgBoxResult.Yes Then Exit Sub

        Dim iSelIspitivanje As Integer
        iSelIspitivanje = cmbDatObaIspitivanja.SelectedIndex
        ' With no test selected nothing is removed, but the combo is still rebuilt.
        If iSelIspitivanje >= 0 Then
            actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1).Ispitivanja.RemoveAt(iSelIspitivanje)
            ' When the last test is removed, the test detail controls are locked again, since no
            ' test is left to show.
            If actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1).Ispitivanja.Count = 0 Then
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
        ' Rebuilding selects the new last test, or none when the list is empty.
        FillIspitivanjaComboBox()
    End Sub

    '-----------------------------------------------------------------------------
    'cmbIspitivanja index changed event
    '-----------------------------------------------------------------------------
    ''' <summary>
    ''' The controls hold only the selected test, so the shown one is stored before another can
    ''' be picked, as butDodIspitivanje_Click stores it before adding one.
    ''' </summary>
    Private Sub cmbDatObaIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.Enter
        If DataChanged Then SaveData()
    End Sub

    ''' <summary>
    ''' Shows the record fields and the newly selected test; for example, with three tests,
    ''' selecting index 1 shows the second test in the list.
    ''' </summary>
    Private Sub cmbIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.SelectedIndexChanged
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj <= 0 Then Exit Sub

        Dim item As clsStaSusZaDojDetIGasPozara
        item = actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1)
        With item
            txtObjProstor.Text = .ObjProstor
            txtVrsInstalacije.Text = .VrsInstalacije
            Dim iSelIspitivanje As Integer
            iSelIspitivanje = cmbDatObaIspitivanja.SelectedIndex
            If iSelIspitivanje >= 0 Then
                Dim itemIspitivanje As clsIspitivanje
                itemIspitivanje = item.Ispitivanja(iSelIspitivanje)
                With itemIspitivanje
                    txtRokIspitivanja.Text = .RokIspitivanja
                    txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                    ' If both Da and Ne are False, neither button is set here, so the pair keeps
                    ' the state left by FillIspitivanjaComboBox or by the previous test.
                    If .Da Then
                        rbDa.Checked = True
                    ElseIf .Ne Then
                        rbNe.Checked = True
                    End If
                    txtDatPonIspitivanja.Text = .DatPonIspitivanja
                    cmbOvlUstIliTrgDrustvo.SelectedItem = .NazOrgKojaJeObaIspitivanje
                    .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clears the test controls (Da checked by default), lists the date of each test of the current
    ''' record in order, and selects the last one. For example, three tests give index 2 and none
    ''' give -1. Moving from -1 to a real index raises SelectedIndexChanged, which fills the test
    ''' controls.
    ''' </summary>
    Private Sub FillIspitivanjaComboBox()
        cmbDatObaIspitivanja.Items.Clear()
        cmbDatObaIspitivanja.Text = ""
        txtRokIspitivanja.Text = ""
        txtBrojIDatIzdIspOIspitivanju.Text = ""
        rbDa.Checked = True
        rbNe.Checked = False
        txtDatPonIspitivanja.Text = ""

        Dim itemIspitivanje As clsIspitivanje
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            For Each itemIspitivanje In actProject.StaSustaviZaDojDetIGasPozara.Item(iEviBroj - 1).Ispitivanja
                cmbDatObaIspitivanja.Items.Add(itemIspitivanje.DatObaIspitivanja)
            Next
        End If
        cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1

    End Sub

    Private Sub frmStaSusZaDojDetIGasPozara_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(CType(sender, System.Windows.Forms.Form))
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' A real click reloads the record from the project and drops typed values; with Nothing
        ' (from BeforeSelectionChange) the reload is skipped. DataChanged is cleared first because
        ' FillData calls BeforeSelectionChange, which would otherwise prompt again.
        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        txtObjProstor.ReadOnly = True
        txtVrsInstalacije.ReadOnly = True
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
        txtVrsInstalacije.Cursor = Cursors.No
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
        ' The save button's colour returns to the form's, removing the unsaved-edits marker.
        butSpremi.BackColor = Me.BackColor
    End Sub
End Class
