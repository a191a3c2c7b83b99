''' <summary>
''' Shows one record of actProject.GroInstalacije and its list of tests, one test at a time.
''' FillData loads the record at iSelGroInsItem, and FillIspitivanjaComboBox lists that record's
''' test dates and selects the last one, which makes cmbIspitivanja_SelectedIndexChanged put that
''' test's fields into the controls. Editing runs in a cycle: butPromijeni_Click (or butDodaj_Click
''' for a new record) checks the record lock and unlocks the controls, the change handlers set
''' DataChanged, and butSpremi_Click or butOdustani_Click locks them again; butSpremi_Click then
''' stores through SaveData. BeforeSelectionChange settles pending edits before a reload or on
''' closing. The number in txtEviBroj is the 1-based position in the collection, and 0 means no
''' record.
''' </summary>
Public Class frmGroInstalacija

    ''' <summary>
    ''' True while edits in the controls are not stored. It is set only in edit mode, when butSpremi
    ''' is enabled, and it is cleared by SaveData and butOdustani_Click; BeforeSelectionChange reads
    ''' it to decide whether to store or discard.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtObjProstor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObjProstor.TextChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, txtRokIspitivanja.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged, rbDa.CheckedChanged, rbNe.CheckedChanged
        ' The combo index is recorded before the InterMode guard, so it is updated even when the
        ' change is not counted as an edit.
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex
        If actProject.InterMode = False Then Exit Sub
        ' Changes made while the controls are locked do not count as edits; in edit mode the save
        ' button is tinted to show unsaved data.
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtObjProstor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjProstor.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, txtRokIspitivanja.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown, rbDa.KeyDown, rbNe.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer

        ' A blank or non-numeric number leaves iEviBroj at 0, which takes the "not selected"
        ' branch.
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then 'Postoji radnik.
            ' When CheckIsInUse reports the record as held, the first .gi file that Dir finds in
            ' the project's folder is split by sbExtract at "_" and "." into the computer and user
            ' names shown in the message, and editing is refused.
            If actProject.GroInstalacije.CheckIsInUse(iEviBroj) Then
                Dim sDir As String = sbExtract(FileName, "\", True)
                Dim Temp As String
                Temp = Dir(sDir & "\*.gi")
                Dim sCmpName As String = sbExtract(Temp, "_", True)
                Dim sUsrName As String = sbExtract(Temp, "_", False)
                sUsrName = sbExtract(sUsrName, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUsrName & " na računalu " & sCmpName)
                Exit Sub
            Else
                txtObjProstor.ReadOnly = False
                cmbDatObaIspitivanja.Enabled = True
                butDodIspitivanje.Enabled = True

                ' The test fields are unlocked only when a test is selected; a record with no
                ' tests gets only its basic field and the add-test button.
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

                ' The record is marked as held by this user. BeforeSelectionChange later deletes
                ' the .gi file named after UserName.
                actProject.GroInstalacije.MarkAsReadOnly(iEviBroj)
                ' Opening a record for editing already counts as a change, so the form will store
                ' or ask before the selection moves on.
                If butSpremi.Enabled Then
                    DataChanged = True
                    butSpremi.BackColor = Color.SkyBlue
                End If
            End If
        Else
            MsgBox("Gromobranska instalacija nije odabrana!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' This locks every editing control and restores the browse-mode buttons before storing.
        ' BeforeSelectionChange also calls it with Nothing arguments to store pending edits.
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

        Dim iEviBroj As Integer

        ' A record is created only when the active input path, which frmGroInstalacija_Enter takes
        ' from the form's Tag, is the installation path. The new record's organisational unit
        ' comes from sOrgUnit.
        Select Case actInput
            Case "//Sredstva_rada/Instalacije/GroInstalacija"
                With actProject.GroInstalacije
                    Dim newGro As New clsGroInstalacija
                    newGro.OrgJedinica = sOrgUnit
                    .AddItem(newGro)
                End With
        End Select

        ' The main list is rebuilt and its last entry is selected, and then the normal change path
        ' opens that record for editing.
        MainForm.FillItemsCombo()

        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo

        butPromijeni_Click(sender, e)

        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        ' If no record number is shown after the selection, the basic fields are still unlocked
        ' for typing.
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

        ' The new record is stored at once and marked dirty, so leaving it later still runs the
        ' store-or-ask step.
        actProject.GroInstalacije.SaveChanges(iEviBroj)
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmGroInstalacija_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        ' The previous input path is kept in oldInput, and this form's Tag becomes the active one,
        ' which butDodaj_Click checks.
        oldInput = actInput
        actInput = Tag

        ' The organisations list is reloaded on each entry, so entries added in
        ' frmOvlUstIliTrgDrustvo show up here.
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub

    Private Sub frmGroInstalacija_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are stored or discarded, and this user's .gi file is removed before the
        ' form closes.
        BeforeSelectionChange()
    End Sub

    Private Sub frmGroInstalacija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the shared reference lets the rest of the program know that no instance of this
        ' form is open.
        actFormGroInstalacija = Nothing
    End Sub

    Public Function SaveData() As Boolean
        ' With Resume Next, an error shows a message and execution continues at the next
        ' statement, so a failed step does not stop the rest of the save.
        On Error GoTo Err_Handler

        Dim iEviBroj As Integer
        ' When the number parses, True is returned; otherwise the function ends without returning
        ' True. For example, a number of 3 writes to item index 2 of the collection.
        If Integer.TryParse(txtEviBroj.Text, iEviBroj) Then

            Dim tGroInstalacija As clsGroInstalacija = actProject.GroInstalacije(iEviBroj - 1)
            With tGroInstalacija
                .ObjProstor = txtObjProstor.Text

                Dim iDatumIspitivanja As Integer = cmbDatObaIspitivanja.SelectedIndex
                ' Only the test selected in the date combo is written, and only when its index is
                ' within the record's list of tests.
                If (iDatumIspitivanja >= 0) And (iDatumIspitivanja < .Ispitivanja.Count) Then
                    Dim mIspitivanje As clsIspitivanje = tGroInstalacija.Ispitivanja(iDatumIspitivanja)
                    With mIspitivanje
                        .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                        .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                        Boolean.TryParse(rbDa.Checked, .Da)
                        Boolean.TryParse(rbNe.Checked, .Ne)
                        .DatPonIspitivanja = txtDatPonIspitivanja.Text

                        .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.SelectedItem
                        .RokIspitivanja = txtRokIspitivanja.Text
                        .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                        Boolean.TryParse(rbDa.Checked, .Da)
                        Boolean.TryParse(rbNe.Checked, .Ne)
                        .DatPonIspitivanja = txtDatPonIspitivanja.Text

                        .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text

                    End With

                End If
            End With

            actProject.GroInstalacije(iEviBroj - 1) = tGroInstalacija

            ' The dirty flag and the button tint are cleared before the change event is raised and
            ' the record is stored.
            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor

            actProject.GroInstalacije.RaiseEvent_ActiveDataChanged(iSelGroInsItem)

            actProject.GroInstalacije.SaveChanges(iEviBroj)
            ' IsChanged is set to True after the record is stored.
            IsChanged = True
            Return True
        End If

        Exit Function
Err_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function

    Public Function FillData() As Boolean
        On Error GoTo Err_Handler

        ' Pending edits of the shown record are settled first, because the controls are about to
        ' be overwritten.
        BeforeSelectionChange()
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)

        ' With no selection, the function returns False and the controls keep their previous
        ' contents.
        If iSelGroInsItem < 0 Then Return False
        Dim tGroInstalacija As clsGroInstalacija = actProject.GroInstalacije(iSelGroInsItem)
        With tGroInstalacija
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtObjProstor.Text = .ObjProstor

            ' This fills the date list and selects the last test; the index read below is
            ' therefore the last test's index, or -1 when the record has none.
            Call FillIspitivanjaComboBox()

            Dim iDatumPregledaIspitivanja As Integer = cmbDatObaIspitivanja.SelectedIndex
            If iDatumPregledaIspitivanja >= 0 Then

                Dim mIspitivanje As clsIspitivanje = tGroInstalacija.Ispitivanja(iDatumPregledaIspitivanja)
                With mIspitivanje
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

' Return True comes before the handler, so the handler runs only after an error, and Resume Next
' then continues loading the remaining fields.
Err_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        ' Other open data forms are closed and iSelData is reset before the organisations form is
        ' opened.
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"
        ' Only one organisations form exists at a time. It is created with actDataBase.InterMode
        ' off and switched back on after Show; either way it is brought to the front.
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


    Public Function BeforeSelectionChange() As Boolean
        If DataChanged Then
            If actProject.AutoStoreData Then
                ' With AutoStoreData set, edits are stored without asking. Otherwise Yes stores
                ' them and No discards them; closing the box in any other way leaves them as they
                ' are.
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim mResult = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                Select Case mResult
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Passing Nothing makes butOdustani_Click skip its call to FillData, which
                        ' would otherwise call this method again.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' Whether or not anything was stored, this user's .gi file in the project's folder is
        ' deleted if it exists.
        Dim sDir As String = sbExtract(FileName, "\", True)
        If Dir(sDir & "\" & UserName & ".gi") <> "" Then
            Kill(sDir & "\" & UserName & ".gi")
        End If
    End Function

    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        ' The shown test is stored first, because the list and the controls are rebuilt below.
        SaveData()
        Dim mIspitivanje As New clsIspitivanje
        mIspitivanje.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")
        ' An empty answer, which is also what a cancelled InputBox returns, adds no test.
        If mIspitivanje.DatObaIspitivanja = "" Then Exit Sub

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        If iEviBroj > 0 Then
            Dim tGroInstalacija As clsGroInstalacija = actProject.GroInstalacije(iEviBroj - 1)
            tGroInstalacija.Ispitivanja.Add(mIspitivanje)

            ' The new test is appended, so after the rebuild it is the last item; for example,
            ' with 2 earlier tests it is selected at index 2.
            FillIspitivanjaComboBox()
            cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
        End If

        butObrIspitivanje.Enabled = True
        txtRokIspitivanja.ReadOnly = False
        txtRokIspitivanja.Cursor = Cursors.IBeam
        cmbOvlUstIliTrgDrustvo.Enabled = True
        ' The organisation combo gets a prompt text in place of a chosen organisation.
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
        If iEviBroj > 0 Then
            Dim mResult = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If mResult = MsgBoxResult.Yes Then
                Dim iDatumIspitivanja As Integer = cmbDatObaIspitivanja.SelectedIndex
                If iDatumIspitivanja >= 0 Then
                    ' The selected test is removed after the user confirms. When none remain, the
                    ' test fields are locked again, since there is nothing left to edit.
                    actProject.GroInstalacije(iEviBroj - 1).Ispitivanja.RemoveAt(iDatumIspitivanja)
                    If actProject.GroInstalacije(iEviBroj - 1).Ispitivanja.Count = 0 Then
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
                ' The rebuild selects the last remaining test, or nothing when the list is empty.
                FillIspitivanjaComboBox()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The controls hold only the selected test, so the shown one is stored before another can
    ''' be picked, as butDodIspitivanje_Click stores it before adding one.
    ''' </summary>
    Private Sub cmbDatObaIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.Enter
        If DataChanged Then SaveData()
    End Sub

    ''' <summary>
    ''' Loading the selected test into the controls fires the change handlers, so in edit mode this
    ''' marks the form dirty again.
    ''' </summary>
    Private Sub cmbIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.SelectedIndexChanged
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        If iEviBroj > 0 Then
            Dim tGroInstalacija As clsGroInstalacija = actProject.GroInstalacije(iEviBroj - 1)
            With tGroInstalacija
                txtObjProstor.Text = .ObjProstor

                Dim iDatumPregledaIspitivanja As Integer = cmbDatObaIspitivanja.SelectedIndex
                If iDatumPregledaIspitivanja >= 0 Then
                    Dim mIspitivanje As clsIspitivanje = tGroInstalacija.Ispitivanja(iDatumPregledaIspitivanja)
                    With mIspitivanje
                        txtRokIspitivanja.Text = .RokIspitivanja
                        txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                        ' When neither flag is set, the radio buttons keep their previous state.
                        If .Da Then
                            rbDa.Checked = True
                        ElseIf .Ne Then
                            rbNe.Checked = True
                        End If
                        txtDatPonIspitivanja.Text = .DatPonIspitivanja
                        cmbOvlUstIliTrgDrustvo.SelectedItem = .NazOrgKojaJeObaIspitivanje
                        ' The combo's displayed date is written back into the test's date.
                        .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    End With
                End If
            End With
        End If
    End Sub

    Private Sub FillIspitivanjaComboBox()
        ' All test fields are cleared and "Da" is checked, so a record without tests shows empty
        ' fields.
        cmbDatObaIspitivanja.Items.Clear()
        cmbDatObaIspitivanja.Text = ""
        txtRokIspitivanja.Text = ""
        txtBrojIDatIzdIspOIspitivanju.Text = ""
        rbDa.Checked = True
        rbNe.Checked = False
        txtDatPonIspitivanja.Text = ""

        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            For Each mIspitivanje As clsIspitivanje In actProject.GroInstalacije(iEviBroj - 1).Ispitivanja
                With mIspitivanje
                    cmbDatObaIspitivanja.Items.Add(.DatObaIspitivanja)
                End With
            Next
        End If
        ' With zero items this sets index -1. Otherwise selecting the last date fires
        ' SelectedIndexChanged, which loads that test; for example, 3 dates select index 2.
        cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
    End Sub

    Private Sub frmGroInstalacija_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(sender)
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' A user click discards edits by clearing the flag before FillData, so its
        ' BeforeSelectionChange does not ask to store them, and then reloads the record. A call
        ' with Nothing, from BeforeSelectionChange, skips the reload.
        If sender IsNot Nothing Then
            DataChanged = False
            FillData()
        End If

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
        ' The tint is reset to the form's colour, while SaveData uses butDodaj's colour.
        butSpremi.BackColor = Me.BackColor
    End Sub
    
End Class
