' Runs the edit, save and cancel cycle for a form whose fields are split into three sections. Each
' section has its own Change, Save and Cancel buttons that switch its controls between locked and
' editable. Every Save handler locks its section and calls SaveData, which copies the controls of
' all three sections into the record at EviBroj-1 in actProject.ZapOOspZapisnici and persists it.
' DataChanged and a SkyBlue Save button mark unsaved edits, and combo changes set them only while
' actProject.InterMode is on. The add buttons next to the worker combos save first, then open or
' reuse one shared frmOvlRadnik, and the Enter handler refills the combos when this form is
' re-entered.
Partial Public Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Unlocks the third section for editing, unless CheckIsInUse reports the record as in use.
    ''' That section holds eight rows of Da/Ne/Neprimjenjivo choices, the practical-check date and
    ''' two worker combos with their add buttons.
    ''' </summary>
    Private Sub butPromijeni3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni3.Click
        BeforeSelectionChange()
        Dim i, EviBroj As Integer, FileDir As String
        Dim bIsInUse As Boolean
        Dim sKorisnik, sMachineName, WindowsBroj, sResult As String
        ' A missing or non-numeric record number leaves EviBroj at 0, which leads to the "no
        ' record selected" message below. The Boolean result stored in i is not read.
        i = Int32.TryParse(txtEviBroj.Text, EviBroj)
        If EviBroj > 0 Then
            bIsInUse = actProject.ZapOOspZapisnici.CheckIsInUse(EviBroj)
            If bIsInUse Then
                ' The "in use" message is built from the name of the first file matching
                ' *.zopozrnsn that Dir finds under the path sbExtract returns from FileName. That
                ' name is split by sbExtract on "_" and then on "." to get the user and computer
                ' texts shown.
                FileDir = sbExtract(FileName, "\", True)
                sResult = Dir(FileDir & "\*.zopozrnsn")
                WindowsBroj = sbExtract(sResult, "_", True)
                sMachineName = sbExtract(sResult, "_", False)
                sKorisnik = sbExtract(sMachineName, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sKorisnik & " na računalu " & WindowsBroj)
            Else
                rbDa1.Enabled = True
                rbNe1.Enabled = True
                rbNeprimjenjivo1.Enabled = True
                rbDa2.Enabled = True
                rbNe2.Enabled = True
                rbNeprimjenjivo2.Enabled = True
                rbDa3.Enabled = True
                rbNe3.Enabled = True
                rbNeprimjenjivo3.Enabled = True
                rbDa4.Enabled = True
                rbNe4.Enabled = True
                rbNeprimjenjivo4.Enabled = True
                rbDa5.Enabled = True
                rbNe5.Enabled = True
                rbNeprimjenjivo5.Enabled = True
                rbDa6.Enabled = True
                rbNe6.Enabled = True
                rbNeprimjenjivo6.Enabled = True
                rbDa7.Enabled = True
                rbNe7.Enabled = True
                rbNeprimjenjivo7.Enabled = True
                rbDa8.Enabled = True
                rbNe8.Enabled = True
                rbNeprimjenjivo8.Enabled = True
                txtDatObaPraProvjere.ReadOnly = False
                cmbPraProObaJeNepRukovoditelj.Enabled = True
                butAddPraProObaJeNepRukovoditelj.Enabled = True
                cmbStrZasNaRaduOvlZaOsposobljavanje.Enabled = True
                butAddStrZasNaRaduOvlZaOsposobljavanje.Enabled = True
                txtDatObaPraProvjere.Cursor = Cursors.IBeam
                butSpremi3.Enabled = True
                butOdustani3.Enabled = True
                butPromijeni3.Enabled = False
                ' MarkAsReadOnly is called only after the controls are unlocked, with the same
                ' record number that was passed to CheckIsInUse.
                actProject.ZapOOspZapisnici.MarkAsReadOnly(EviBroj)
                ' Save was enabled just above, so this branch always runs. Entering edit mode
                ' therefore marks the record as changed at once and highlights Save in SkyBlue.
                If butSpremi3.Enabled Then
                    DataChanged = True
                    butSpremi3.BackColor = Color.SkyBlue
                End If
            End If
        Else
            MsgBox("Zapisnik nije odabran!")
        End If

    End Sub

    ''' <summary>
    ''' Locks the first section's personal-data fields and worker combo, restores Add and Change,
    ''' and only then calls SaveData. SaveData reads all three sections, not just this one.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click

        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtOceIme.ReadOnly = True
        txtNazRadMjePoslova.ReadOnly = True
        rbJe.Enabled = False
        rbNije.Enabled = False
        cmbStrZasNaRadu.Enabled = False
        butAddStrZasNaRadu.Enabled = False
        butUcitaj.Enabled = False
        ' Cursors.No on the read-only text boxes shows that the fields cannot be edited.
        txtIme.Cursor = Cursors.No
        txtPrezime.Cursor = Cursors.No
        txtOceIme.Cursor = Cursors.No
        txtNazRadMjePoslova.Cursor = Cursors.No
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        SaveData()

    End Sub

    ''' <summary>
    ''' Second-section counterpart of butSpremi_Click. It locks the hazard check boxes, the question
    ''' text, the theoretical-check date and the related combos, then saves all sections.
    ''' </summary>
    Private Sub butSpremi2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi2.Click

        chkbOpaOdNeoOprISreRada.Enabled = False
        chkbMehOpaPriTraIOdPada.Enabled = False
        chkbOpaOdEleStruje.Enabled = False
        chkbOpaOdPraTeParaIPlinova.Enabled = False
        chkbOpaPriRukOpaRadTvarima.Enabled = False
        chkbOpaOdBukeIIliVibracija.Enabled = False
        chkbOpaOdNeoMikUvjeta.Enabled = False
        chkbOpaOdNepRasBliIOdsjaja.Enabled = False
        chkbOpaOdSteZracenja.Enabled = False
        chkbOpaOdPozIEksplozije.Enabled = False
        chkbBioOpaRizZaraze.Enabled = False
        chkbTezTjeRadIRadUNefPolTijela.Enabled = False
        txtSadPitanja.ReadOnly = True
        rbDa.Enabled = False
        rbNe.Enabled = False
        txtDatObaTeoProvjere.ReadOnly = True
        cmbTeoProObaJe.Enabled = False
        cmbFunkcija.Enabled = False
        butAddTeoProObaJe.Enabled = False
        txtSadPitanja.Cursor = Cursors.No
        txtDatObaTeoProvjere.Cursor = Cursors.No
        ' OldLace is the locked background for these two text boxes, matching the cancel handler
        ' for this section.
        txtSadPitanja.BackColor = Color.OldLace
        txtDatObaTeoProvjere.BackColor = Color.OldLace
        butPromijeni2.Enabled = True
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        SaveData()

    End Sub

    ''' <summary>
    ''' Third-section counterpart. It disables the 24 option buttons, the date box and the worker
    ''' combos, restores Change and saves.
    ''' </summary>
    Private Sub butSpremi3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi3.Click

        rbDa1.Enabled = False
        rbNe1.Enabled = False
        rbNeprimjenjivo1.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        rbNeprimjenjivo2.Enabled = False
        rbDa3.Enabled = False
        rbNe3.Enabled = False
        rbNeprimjenjivo3.Enabled = False
        rbDa4.Enabled = False
        rbNe4.Enabled = False
        rbNeprimjenjivo4.Enabled = False
        rbDa5.Enabled = False
        rbNe5.Enabled = False
        rbNeprimjenjivo5.Enabled = False
        rbDa6.Enabled = False
        rbNe6.Enabled = False
        rbNeprimjenjivo6.Enabled = False
        rbDa7.Enabled = False
        rbNe7.Enabled = False
        rbNeprimjenjivo7.Enabled = False
        rbDa8.Enabled = False
        rbNe8.Enabled = False
        rbNeprimjenjivo8.Enabled = False
        txtDatObaPraProvjere.ReadOnly = True
        cmbPraProObaJeNepRukovoditelj.Enabled = False
        butAddPraProObaJeNepRukovoditelj.Enabled = False
        cmbStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        butAddStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        txtDatObaPraProvjere.Cursor = Cursors.No
        butPromijeni3.Enabled = True
        butSpremi3.Enabled = False
        butOdustani3.Enabled = False
        SaveData()

    End Sub

    ''' <summary>
    ''' Creates a new record, switches the first section into edit mode through its Change handler,
    ''' and persists the new record straight away.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click

        Dim EviBroj As Integer
        DodajZapisnik()
        ' Reuses the Change handler with the same sender and arguments, so its effect applies to
        ' the item DodajZapisnik has just selected.
        butPromijeni_Click(sender, e)
        ' Save is enabled only if the Change handler left Change disabled, that is, only when
        ' editing actually started.
        If Not butPromijeni.Enabled Then butSpremi.Enabled = True
        txtIme.Focus()
        ' txtEviBroj is read only after DodajZapisnik has selected the new item. A failed parse
        ' passes 0 to SaveChanges.
        Int32.TryParse(txtEviBroj.Text, EviBroj)
        actProject.ZapOOspZapisnici.SaveChanges(EviBroj)

    End Sub

    ''' <summary>
    ''' Adds an empty clsZapOOsp only when actInput equals this form's path, and the Enter handler
    ''' sets actInput from Me.Tag. It then refills the main form's item list and selects the last
    ''' entry, which treats the new record as the last item.
    ''' </summary>
    Private Sub DodajZapisnik()

        Select Case actInput
            Case "//OstaliObrasci/ZapOProOsposobljenosti"
                actProject.ZapOOspZapisnici.AddItem(New clsZapOOsp)
        End Select
        MainForm.FillItemsCombo()
        ' Example: with 4 items after refilling, index 3 is selected and stored in both iSelCombo
        ' and iSelZapOOspItem. SaveData later passes iSelZapOOspItem to
        ' RaiseEvent_ActiveDataChanged. An empty list gives -1, which clears the selection.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo
        iSelZapOOspItem = iSelCombo

    End Sub

    ''' <summary>
    ''' Cancels editing in the first section. A Nothing sender means a call from code: the controls
    ''' are only locked and FillData is not called.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click

        ' On a real click the change flag is cleared first, then FillData reloads the controls, so
        ' edits are discarded.
        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtOceIme.ReadOnly = True
        txtNazRadMjePoslova.ReadOnly = True
        rbJe.Enabled = False
        rbNije.Enabled = False
        cmbStrZasNaRadu.Enabled = False
        butAddStrZasNaRadu.Enabled = False
        txtIme.Cursor = Cursors.No
        txtPrezime.Cursor = Cursors.No
        txtOceIme.Cursor = Cursors.No
        txtNazRadMjePoslova.Cursor = Cursors.No
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butPromijeni.Enabled = True
        butDodaj.Enabled = True
        DataChanged = False
        ' Returns Save to the form colour, whereas SaveData gives this button butDodaj's colour.
        butSpremi.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Second-section cancel, with the same Nothing-sender rule as butOdustani_Click.
    ''' </summary>
    Private Sub butOdustani2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani2.Click

        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        chkbOpaOdNeoOprISreRada.Enabled = False
        chkbMehOpaPriTraIOdPada.Enabled = False
        chkbOpaOdEleStruje.Enabled = False
        chkbOpaOdPraTeParaIPlinova.Enabled = False
        chkbOpaPriRukOpaRadTvarima.Enabled = False
        chkbOpaOdBukeIIliVibracija.Enabled = False
        chkbOpaOdNeoMikUvjeta.Enabled = False
        chkbOpaOdNepRasBliIOdsjaja.Enabled = False
        chkbOpaOdSteZracenja.Enabled = False
        chkbOpaOdPozIEksplozije.Enabled = False
        chkbBioOpaRizZaraze.Enabled = False
        chkbTezTjeRadIRadUNefPolTijela.Enabled = False
        txtSadPitanja.ReadOnly = True
        rbDa.Enabled = False
        rbNe.Enabled = False
        txtDatObaTeoProvjere.ReadOnly = True
        cmbTeoProObaJe.Enabled = False
        cmbFunkcija.Enabled = False
        butAddTeoProObaJe.Enabled = False
        txtSadPitanja.Cursor = Cursors.No
        txtDatObaTeoProvjere.Cursor = Cursors.No
        txtSadPitanja.BackColor = Color.OldLace
        txtDatObaTeoProvjere.BackColor = Color.OldLace
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        butPromijeni2.Enabled = True
        DataChanged = False
        butSpremi2.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Third-section cancel, with the same Nothing-sender rule as butOdustani_Click.
    ''' </summary>
    Private Sub butOdustani3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani3.Click

        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        rbDa1.Enabled = False
        rbNe1.Enabled = False
        rbNeprimjenjivo1.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        rbNeprimjenjivo2.Enabled = False
        rbDa3.Enabled = False
        rbNe3.Enabled = False
        rbNeprimjenjivo3.Enabled = False
        rbDa4.Enabled = False
        rbNe4.Enabled = False
        rbNeprimjenjivo4.Enabled = False
        rbDa5.Enabled = False
        rbNe5.Enabled = False
        rbNeprimjenjivo5.Enabled = False
        rbDa6.Enabled = False
        rbNe6.Enabled = False
        rbNeprimjenjivo6.Enabled = False
        rbDa7.Enabled = False
        rbNe7.Enabled = False
        rbNeprimjenjivo7.Enabled = False
        rbDa8.Enabled = False
        rbNe8.Enabled = False
        rbNeprimjenjivo8.Enabled = False
        txtDatObaPraProvjere.ReadOnly = True
        cmbPraProObaJeNepRukovoditelj.Enabled = False
        butAddPraProObaJeNepRukovoditelj.Enabled = False
        cmbStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        butAddStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        txtDatObaPraProvjere.Cursor = Cursors.No
        butSpremi3.Enabled = False
        butOdustani3.Enabled = False
        butPromijeni3.Enabled = True
        DataChanged = False
        butSpremi3.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Saves, then stashes the unsaved-change flag in TempDataChanged and clears it before the
    ''' worker form opens. The Enter handler restores the flag when this form becomes active again.
    ''' </summary>
    Private Sub butAddStrZasNaRadu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddStrZasNaRadu.Click

        SaveData()
        TempDataChanged = DataChanged
        DataChanged = False
        actDBInput = "//OvlRadnici/OvlRadnik"
        ' Only one worker form is kept, in actFormOvlRadnik. It is created and shown the first
        ' time, and later clicks only bring it to the front.
        If actFormOvlRadnik Is Nothing Then
            ' actDataBase.InterMode is off only while the new form is constructed and shown, and
            ' is switched back on afterwards.
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlRadnik.BringToFront()

    End Sub

    ''' <summary>
    ''' iSelData keeps the picked index. A selection counts as a user edit only while
    ''' actProject.InterMode is on and this section's Save is enabled, and SaveData switches
    ''' InterMode off.
    ''' </summary>
    Private Sub cmbStrZasNaRadu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStrZasNaRadu.SelectedIndexChanged

        iSelData = cmbStrZasNaRadu.SelectedIndex
        If actProject.InterMode Then
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like butAddStrZasNaRadu_Click but does not stash DataChanged, so re-entering the form
    ''' sets the flag from whatever TempDataChanged holds.
    ''' </summary>
    Private Sub butAddTeoProObaJe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddTeoProObaJe.Click

        SaveData()
        actDBInput = "//OvlRadnici/OvlRadnik"
        If actFormOvlRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlRadnik.BringToFront()

    End Sub

    ''' <summary>
    ''' Same edit-marking rule as the first-section combo, tied to the second section's Save button.
    ''' </summary>
    Private Sub cmbTeoProObaJe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTeoProObaJe.SelectedIndexChanged

        iSelData = cmbTeoProObaJe.SelectedIndex
        If actProject.InterMode Then
            If butSpremi2.Enabled Then
                DataChanged = True
                butSpremi2.BackColor = Color.SkyBlue
            End If
        End If

    End Sub

    Private Sub butAddPraProObaJeNepRukovoditelj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPraProObaJeNepRukovoditelj.Click

        SaveData()
        actDBInput = "//OvlRadnici/OvlRadnik"
        If actFormOvlRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlRadnik.BringToFront()

    End Sub

    ''' <summary>
    ''' Same edit-marking rule, tied to the third section's Save button.
    ''' </summary>
    Private Sub cmbPraProObaJeNepRukovoditelj_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPraProObaJeNepRukovoditelj.SelectedIndexChanged

        iSelData = cmbPraProObaJeNepRukovoditelj.SelectedIndex
        If actProject.InterMode Then
            If butSpremi3.Enabled Then
                DataChanged = True
                butSpremi3.BackColor = Color.SkyBlue
            End If
        End If

    End Sub

    Private Sub butAddStrZasNaRaduOvlZaOsposobljavanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddStrZasNaRaduOvlZaOsposobljavanje.Click

        SaveData()
        actDBInput = "//OvlRadnici/OvlRadnik"
        If actFormOvlRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlRadnik.BringToFront()

    End Sub

    ''' <summary>
    ''' Same edit-marking rule, tied to the third section's Save button.
    ''' </summary>
    Private Sub cmbStrZasNaRaduOvlZaOsposobljavanje_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStrZasNaRaduOvlZaOsposobljavanje.SelectedIndexChanged

        iSelData = cmbStrZasNaRaduOvlZaOsposobljavanje.SelectedIndex
        If actProject.InterMode Then
            If butSpremi3.Enabled Then
                DataChanged = True
                butSpremi3.BackColor = Color.SkyBlue
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active. It saves the previous actInput in oldInput, sets
    ''' actInput from Me.Tag, reloads the controls and refills the four worker combos.
    ''' </summary>
    Private Sub frmZapOProOsposobljenosti_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        oldInput = actInput
        actInput = Me.Tag
        FillData()
        ' SaveData maps each combo's SelectedIndex directly to actDataBase.OvlRadnici.Item, so the
        ' combo lists must keep the same order as OvlRadnici.
        FillComboBox_OvlRadnici(cmbStrZasNaRadu)
        FillComboBox_OvlRadnici(cmbTeoProObaJe)
        FillComboBox_OvlRadnici(cmbPraProObaJeNepRukovoditelj)
        FillComboBox_OvlRadnici(cmbStrZasNaRaduOvlZaOsposobljavanje)
        ' Restores the flag stashed by butAddStrZasNaRadu_Click and clears the stash, so a stashed
        ' value is restored at most once.
        DataChanged = TempDataChanged
        TempDataChanged = False

    End Sub

    ''' <summary>
    ''' Runs BeforeSelectionChange before the form closes, as butPromijeni3_Click does before
    ''' unlocking.
    ''' </summary>
    Private Sub frmZapOProOsposobljenosti_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        BeforeSelectionChange()

    End Sub

    Private Sub frmZapOProOsposobljenosti_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Clears the shared reference once the form is closed, so it no longer points at the
        ' closed instance.
        actFormZapOProOsposobljenosti = Nothing

    End Sub

    Private Sub frmZapOProOsposobljenosti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HideOtherForms(sender)

    End Sub

#End Region

#Region " DataExchange "

    ''' <summary>
    ''' Copies every control of all three sections into the record whose one-based number is in
    ''' txtEviBroj, then persists it. Returns True on success, and False when no record is selected
    ''' or an error occurs.
    ''' </summary>
    Public Function SaveData() As Boolean

        ' Any runtime error jumps to Err_Handler and the remaining steps are skipped. The change
        ' flag and button colours are then left as they were, and if the error comes before
        ' SaveChanges, nothing is persisted.
        On Error GoTo Err_Handler
        Dim EviBroj As Integer
        Dim i, z, m, n As Integer
        Dim ZapOOspZapisnik As clsZapOOsp

        i = Int32.TryParse(txtEviBroj.Text, EviBroj)
        ' Exiting here returns the default False without touching the record.
        If EviBroj <= 0 Then
            Exit Function
        End If
        ' EviBroj is one-based: record number 3 is stored at index 2.
        ZapOOspZapisnik = actProject.ZapOOspZapisnici.Item(EviBroj - 1)
        With ZapOOspZapisnik
            .Ime = txtIme.Text
            .Prezime = txtPrezime.Text
            .OceIme = txtOceIme.Text
            .NazRadMjePoslova = txtNazRadMjePoslova.Text
            ' Checked is a Boolean, converted to the text "True" or "False" and parsed back, so
            ' each target ends up equal to its control's Checked state. Every check box and option
            ' button below follows the same pattern.
            Boolean.TryParse(rbJe.Checked, .Je)
            Boolean.TryParse(rbNije.Checked, .Nije)
            z = cmbStrZasNaRadu.SelectedIndex
            ' With no selection (-1) or an empty OvlRadnici list, the previously stored worker is
            ' kept. An index past the end of the list raises an error, which Err_Handler handles.
            ' The And operator evaluates both sides.
            If z >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                .StrZasNaRadu = actDataBase.OvlRadnici.Item(z)
            End If
            Boolean.TryParse(chkbOpaOdNeoOprISreRada.Checked, .chkbOpaOdNeoOprISreRada)
            Boolean.TryParse(chkbMehOpaPriTraIOdPada.Checked, .chkbMehOpaPriTraIOdPada)
            Boolean.TryParse(chkbOpaOdEleStruje.Checked, .chkbOpaOdEleStruje)
            Boolean.TryParse(chkbOpaOdPraTeParaIPlinova.Checked, .chkbOpaOdPraTeParaIPlinova)
            Boolean.TryParse(chkbOpaPriRukOpaRadTvarima.Checked, .chkbOpaPriRukOpaRadTvarima)
            Boolean.TryParse(chkbOpaOdBukeIIliVibracija.Checked, .chkbOpaOdBukeIIliVibracija)
            Boolean.TryParse(chkbOpaOdNeoMikUvjeta.Checked, .chkbOpaOdNeoMikUvjeta)
            Boolean.TryParse(chkbOpaOdNepRasBliIOdsjaja.Checked, .chkbOpaOdNepRasBliIOdsjaja)
            Boolean.TryParse(chkbOpaOdSteZracenja.Checked, .chkbOpaOdSteZracenja)
            Boolean.TryParse(chkbOpaOdPozIEksplozije.Checked, .chkbOpaOdPozIEksplozije)
            Boolean.TryParse(chkbBioOpaRizZaraze.Checked, .chkbBioOpaRizZaraze)
            Boolean.TryParse(chkbTezTjeRadIRadUNefPolTijela.Checked, .chkbTezTjeRadIRadUNefPolTijela)
            .SadPitanja = txtSadPitanja.Text
            Boolean.TryParse(rbDa.Checked, .Da)
            Boolean.TryParse(rbNe.Checked, .Ne)
            .DatObaTeoProvjere = txtDatObaTeoProvjere.Text
            n = cmbTeoProObaJe.SelectedIndex
            If n >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                .TeoProObaJe = actDataBase.OvlRadnici.Item(n)
            End If
            ' Funkcija stores the combo's text, not an entry taken from OvlRadnici.
            .Funkcija = cmbFunkcija.Text
            Boolean.TryParse(rbDa1.Checked, .Da1)
            Boolean.TryParse(rbNe1.Checked, .Ne1)
            Boolean.TryParse(rbNeprimjenjivo1.Checked, .Neprimjenjivo1)
            Boolean.TryParse(rbDa2.Checked, .Da2)
            Boolean.TryParse(rbNe2.Checked, .Ne2)
            Boolean.TryParse(rbNeprimjenjivo2.Checked, .Neprimjenjivo2)
            Boolean.TryParse(rbDa3.Checked, .Da3)
            Boolean.TryParse(rbNe3.Checked, .Ne3)
            Boolean.TryParse(rbNeprimjenjivo3.Checked, .Neprimjenjivo3)
            Boolean.TryParse(rbDa4.Checked, .Da4)
            Boolean.TryParse(rbNe4.Checked, .Ne4)
            Boolean.TryParse(rbNeprimjenjivo4.Checked, .Neprimjenjivo4)
            Boolean.TryParse(rbDa5.Checked, .Da5)
            Boolean.TryParse(rbNe5.Checked, .Ne5)
            Boolean.TryParse(rbNeprimjenjivo5.Checked, .Neprimjenjivo5)
            Boolean.TryParse(rbDa6.Checked, .Da6)
            Boolean.TryParse(rbNe6.Checked, .Ne6)
            Boolean.TryParse(rbNeprimjenjivo6.Checked, .Neprimjenjivo6)
            Boolean.TryParse(rbDa7.Checked, .Da7)
            Boolean.TryParse(rbNe7.Checked, .Ne7)
            Boolean.TryParse(rbNeprimjenjivo7.Checked, .Neprimjenjivo7)
            Boolean.TryParse(rbDa8.Checked, .Da8)
            Boolean.TryParse(rbNe8.Checked, .Ne8)
            Boolean.TryParse(rbNeprimjenjivo8.Checked, .Neprimjenjivo8)
            .DatObaPraProvjere = txtDatObaPraProvjere.Text
            m = cmbPraProObaJeNepRukovoditelj.SelectedIndex
            If m >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                .PraProObaJeNepRukovoditelj = actDataBase.OvlRadnici.Item(m)
            End If
            ' n is reused here for the fourth worker combo.
            n = cmbStrZasNaRaduOvlZaOsposobljavanje.SelectedIndex
            If n >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                .StrZasNaRaduOvlZaOsposobljavanje = actDataBase.OvlRadnici.Item(n)
            End If
        End With
        ' Writes the record back into the collection at the same index it was read from.
        actProject.ZapOOspZapisnici.Item(EviBroj - 1) = ZapOOspZapisnik
        DataChanged = False
        ' Save in the first section takes butDodaj's colour, and the other two Save buttons take
        ' the form colour.
        butSpremi.BackColor = butDodaj.BackColor
        butSpremi2.BackColor = Me.BackColor
        butSpremi3.BackColor = Me.BackColor
        ' Notifies with iSelZapOOspItem, the selected item index, before SaveChanges persists the
        ' record by its one-based number.
        actProject.ZapOOspZapisnici.RaiseEvent_ActiveDataChanged(iSelZapOOspItem)
        actProject.ZapOOspZapisnici.SaveChanges(EviBroj)
        ' InterMode is switched off after every successful save, so combo selections stop counting
        ' as edits until it is switched on again.
        actProject.InterMode = False
        IsChanged = True
        Return True
Err_Handler:
        ' Shows the error text in a critical box titled with the form's name. The function then
        ' ends without a return value, so it returns False.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)

    End Function

#End Region

End Class
