' Shows one record of actProject.OpaTvari and switches it between a read-only view and an edit
' mode. FillData copies the record at iSelOpaTvaItem into the controls. butPromijeni_Click checks
' the record lock and unlocks the controls. butSpremi_Click locks them again and SaveData writes
' them back. butOdustani_Click drops the edits. The DataChanged flag tracks unsaved edits, and
' BeforeSelectionChange checks it before the record changes or the form closes; afterwards it
' deletes this user's .ot lock file.
Option Explicit On

Public Class frmOpaTvari
    ''' <summary>
    ''' Set by the change handler and on entering edit mode, cleared by SaveData and
    ''' butOdustani_Click; BeforeSelectionChange reads it to decide whether to save or discard.
    ''' </summary>
    Private DataChanged As Boolean = False
#Region "control handlers"

    ''' <summary>
    ''' One handler covers every editable field. It marks the form dirty only while the save button
    ''' is enabled, which is only in edit mode, so FillData filling the controls in read mode leaves
    ''' DataChanged alone.
    ''' </summary>
    Private Sub txtNazKemTvari_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtNazKemTvari.TextChanged, txtCASBroj.TextChanged, txtPotrosnja.TextChanged, _
        txtKGVI.TextChanged, txtROznake.TextChanged, txtSOznake.TextChanged, _
        txtGVI.TextChanged, txtSkladistenje.TextChanged, txtSkuOtrova.TextChanged, cmbSkladistenje.SelectedIndexChanged, _
        cmbKGVI.SelectedIndexChanged, cmbGVI.SelectedIndexChanged, txtTrgNazKemTvari.TextChanged, _
        txtOznOpasnosti.TextChanged, txtMjeUpotrebe.TextChanged, txtProizvodjac.TextChanged, _
        txtOznPrePraOGVI.TextChanged, txtSimZaOpaTvaPrePraOOznOtrova.TextChanged
        ' Outside InterMode no change is recorded at all.
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtNazKemTvari_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtCASBroj.KeyDown, txtGVI.KeyDown, txtKGVI.KeyDown, txtNazKemTvari.KeyDown, _
        txtPotrosnja.KeyDown, txtROznake.KeyDown, txtSkladistenje.KeyDown, txtSkuOtrova.KeyDown, txtSOznake.KeyDown, _
        cmbSkladistenje.KeyDown, cmbKGVI.KeyDown, cmbGVI.KeyDown, _
        txtOznPrePraOGVI.KeyDown, txtSimZaOpaTvaPrePraOOznOtrova.KeyDown
        'Handle Key Down event for changing data.
        If Not e.KeyCode = Keys.Enter Then Exit Sub


    End Sub

#End Region

    ''' <summary>
    ''' Enters edit mode for the record whose number is in txtEviBroj. If CheckIsInUse reports the
    ''' record as in use, it reports who holds the lock and leaves everything read-only.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        Dim bSuccess As Integer
        ' TryParse leaves iEviBroj at 0 for empty or non-numeric text, so such input takes the
        ' "not selected" branch below.
        bSuccess = CInt(Integer.TryParse(txtEviBroj.Text, iEviBroj))
        If iEviBroj > 0 Then
            'Check for lock
            If actProject.OpaTvari.CheckIsInUse(iEviBroj) Then
                ' Record in use; display message and return.
                Dim sFile As String
                sFile = sbExtract(FileName, "\", True)
                Dim sPath As String
                Dim sFileName As String
                Dim sLockFile As String
                ' Dir returns only the first .ot file in that location, so with several lock files
                ' the message names whichever one Dir lists first. The computer and user shown are
                ' pieces of that file name split at "_" and ".".
                sLockFile = Dir(sFile & "\*.ot")
                sPath = sbExtract(sLockFile, "_", True)
                sFileName = sbExtract(sLockFile, "_", False)
                Dim sUser As String
                sUser = sbExtract(sFileName, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sPath)
                Exit Sub
            End If
            ' OK, not in use; put in edit mode.
            txtNazKemTvari.ReadOnly = False
            txtTrgNazKemTvari.ReadOnly = False
            txtMjeUpotrebe.ReadOnly = False
            txtProizvodjac.ReadOnly = False
            txtOznOpasnosti.ReadOnly = False
            txtCASBroj.ReadOnly = False
            txtPotrosnja.ReadOnly = False
            txtSkladistenje.ReadOnly = False
            cmbSkladistenje.Enabled = True
            rbPlin.Enabled = True
            rbTekucina.Enabled = True
            rbKrutina.Enabled = True
            txtSkuOtrova.ReadOnly = False
            txtSimZaOpaTvaPrePraOOznOtrova.ReadOnly = False
            txtOznPrePraOGVI.ReadOnly = False
            txtROznake.ReadOnly = False
            txtSOznake.ReadOnly = False
            txtGVI.ReadOnly = False
            cmbGVI.Enabled = True
            txtKGVI.ReadOnly = False
            cmbKGVI.Enabled = True

            txtNazKemTvari.Cursor = Cursors.IBeam
            txtTrgNazKemTvari.Cursor = Cursors.IBeam
            txtMjeUpotrebe.Cursor = Cursors.IBeam
            txtProizvodjac.Cursor = Cursors.IBeam
            txtOznOpasnosti.Cursor = Cursors.IBeam
            txtCASBroj.Cursor = Cursors.IBeam
            txtPotrosnja.Cursor = Cursors.IBeam
            txtSkladistenje.Cursor = Cursors.IBeam
            txtSkuOtrova.Cursor = Cursors.IBeam
            txtSimZaOpaTvaPrePraOOznOtrova.Cursor = Cursors.IBeam
            txtOznPrePraOGVI.Cursor = Cursors.IBeam
            txtROznake.Cursor = Cursors.IBeam
            txtSOznake.Cursor = Cursors.IBeam
            txtGVI.Cursor = Cursors.IBeam
            txtKGVI.Cursor = Cursors.IBeam

            txtNazKemTvari.Focus()

            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            ' Swapping the buttons here is what lets the change handler start marking edits.
            butSpremi.Enabled = True
            butOdustani.Enabled = True
            actProject.OpaTvari.MarkAsReadOnly(iEviBroj)
            ' butSpremi was enabled just above, so this always runs. Merely entering edit mode
            ' counts as a change, and BeforeSelectionChange will later save or prompt even if
            ' nothing was typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Opasne tvari nisu odabrane!", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Returns the controls to read mode and saves. It is also called with Nothing arguments from
    ''' BeforeSelectionChange. The buttons are reset before SaveData, so a failed save still leaves
    ''' the form in read mode.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        'Put in read mode.
        txtNazKemTvari.ReadOnly = True
        txtCASBroj.ReadOnly = True
        txtMjeUpotrebe.ReadOnly = True
        txtProizvodjac.ReadOnly = True
        txtOznOpasnosti.ReadOnly = True
        txtTrgNazKemTvari.ReadOnly = True
        txtPotrosnja.ReadOnly = True
        txtSkladistenje.ReadOnly = True
        cmbSkladistenje.Enabled = False
        rbPlin.Enabled = False
        rbTekucina.Enabled = False
        rbKrutina.Enabled = False
        txtSkuOtrova.ReadOnly = True
        txtSimZaOpaTvaPrePraOOznOtrova.ReadOnly = True
        txtOznPrePraOGVI.ReadOnly = True
        txtROznake.ReadOnly = True
        txtSOznake.ReadOnly = True
        txtGVI.ReadOnly = True
        cmbGVI.Enabled = False
        txtKGVI.ReadOnly = True
        cmbKGVI.Enabled = False

        txtNazKemTvari.Cursor = Cursors.No
        txtTrgNazKemTvari.Cursor = Cursors.No
        txtOznOpasnosti.Cursor = Cursors.No
        txtMjeUpotrebe.Cursor = Cursors.No
        txtProizvodjac.Cursor = Cursors.No
        txtCASBroj.Cursor = Cursors.No
        txtPotrosnja.Cursor = Cursors.No
        txtSkladistenje.Cursor = Cursors.No
        txtSkuOtrova.Cursor = Cursors.No
        txtSimZaOpaTvaPrePraOOznOtrova.Cursor = Cursors.No
        txtOznPrePraOGVI.Cursor = Cursors.No
        txtROznake.Cursor = Cursors.No
        txtSOznake.Cursor = Cursors.No
        txtGVI.Cursor = Cursors.No
        txtKGVI.Cursor = Cursors.No

        txtNazKemTvari.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        'Save existing data.
        SaveData()
    End Sub


    ''' <summary>
    ''' Appends a new record only when actInput is "//Opasne_tvari", tagging it with sOrgUnit. It
    ''' then refills the main form's combo and selects its last entry, the new record, and reuses
    ''' butPromijeni_Click to enter edit mode.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        'Add and enable controls.
        Dim iEviBroj As Integer
        Select Case actInput
            Case "//Opasne_tvari"
                With actProject.OpaTvari
                    Dim oOpasnaTvar As New clsOpaTvar
                    oOpasnaTvar.OrgJedinica = sOrgUnit
                    .AddItem(oOpasnaTvar)
                End With
        End Select
        With MainForm
            .FillItemsCombo()
            ' After the refill, with 5 entries in the combo, iSelCombo = 4. The same index becomes
            ' iSelOpaTvaItem, so FillData and SaveData address the new record.
            iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
            .cmbDescriptions.SelectedIndex = iSelCombo
            iSelOpaTvaItem = iSelCombo
        End With
        ' The lock check and unlocking act on whatever number txtEviBroj holds at this point.
        butPromijeni_Click(sender, e)
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' A non-positive number means butPromijeni_Click only showed its message, so the fields
        ' are unlocked directly here.
        If iEviBroj <= 0 Then
            txtNazKemTvari.ReadOnly = False
            txtCASBroj.ReadOnly = False
            txtPotrosnja.ReadOnly = False
            txtMjeUpotrebe.ReadOnly = False
            txtTrgNazKemTvari.ReadOnly = False
            txtOznOpasnosti.ReadOnly = False
            txtProizvodjac.ReadOnly = False
            txtSkladistenje.ReadOnly = False
            cmbSkladistenje.Enabled = True
            rbPlin.Enabled = True
            rbTekucina.Enabled = True
            rbKrutina.Enabled = True
            txtSkuOtrova.ReadOnly = False
            txtSimZaOpaTvaPrePraOOznOtrova.ReadOnly = False
            txtOznPrePraOGVI.ReadOnly = False
            txtROznake.ReadOnly = False
            txtSOznake.ReadOnly = False
            txtGVI.ReadOnly = False
            cmbGVI.Enabled = True
            txtKGVI.ReadOnly = False
            cmbKGVI.Enabled = True
        End If
        ' Same placeholder text that SaveData stores when no unit is selected.
        cmbGVI.Text = "Odaberi mj.jed."
        cmbKGVI.Text = "Odaberi mj.jed."
        butSpremi.Enabled = True
        txtNazKemTvari.Focus()
        ' iEviBroj may be 0 here if txtEviBroj did not parse.
        actProject.OpaTvari.SaveChanges(iEviBroj)
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmOpaTvari_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

    End Sub

    ''' <summary>
    ''' Closing goes through the same save-or-discard prompt and lock-file removal as a selection
    ''' change.
    ''' </summary>
    Private Sub frmOpaTvari_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub

    Private Sub frmOpaTvari_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared reference to this form once it has closed.
        actFormOpaTvari = Nothing
    End Sub


    ''' <summary>
    ''' Copies every control into the record at index iEviBroj - 1 (record numbers start at 1, so
    ''' number 3 is index 2) and stores it back. It then clears the dirty state, raises
    ''' ActiveDataChanged for the selected item, calls SaveChanges and sets IsChanged. Returns False
    ''' when no positive number is shown.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo Err_Save
        Dim iEviBroj As Integer
        Dim oOpasnaTvar As clsOpaTvar
        Dim bSuccess As Boolean
        bSuccess = CInt(Integer.TryParse(txtEviBroj.Text, iEviBroj))
        If iEviBroj > 0 Then
            oOpasnaTvar = actProject.OpaTvari(iEviBroj - 1)
        Else
            Return False
        End If
        With oOpasnaTvar
            .NazKemTvari = txtNazKemTvari.Text
            .CASBroj = txtCASBroj.Text
            .Potrosnja = txtPotrosnja.Text
            .Skladistenje = txtSkladistenje.Text
            .TrgNazKemTvari = txtTrgNazKemTvari.Text
            .Proizvodjac = txtProizvodjac.Text
            .OznOpasnosti = txtOznOpasnosti.Text
            .MjeUporabe = txtMjeUpotrebe.Text
            .cmbSkladistenje = CStr(cmbSkladistenje.SelectedItem)
            ' VB passes a property ByRef by copy-in/copy-out, so the parsed "True"/"False" text of
            ' the radio button ends up in the property.
            Boolean.TryParse(CStr(rbPlin.Checked), .Plin)
            Boolean.TryParse(CStr(rbTekucina.Checked), .Tekucina)
            Boolean.TryParse(CStr(rbKrutina.Checked), .Krutina)
            .SkuOtrova = txtSkuOtrova.Text
            .SimZaOpaTvaPrePraOOznOtrova = txtSimZaOpaTvaPrePraOOznOtrova.Text
            .OznPrePraOMDK = txtOznPrePraOGVI.Text
            .ROznake = txtROznake.Text
            .SOznake = txtSOznake.Text
            .MDK = txtGVI.Text
            ' An unselected unit (SelectedIndex -1) is stored as the placeholder text, which
            ' FillData later shows back in the combo.
            If cmbGVI.SelectedIndex = -1 Then
                .cmbMDK = "Odaberi mj.jed."
            Else
                .cmbMDK = CStr(cmbGVI.SelectedItem)
            End If
            .KDK = txtKGVI.Text
            If cmbKGVI.SelectedIndex = -1 Then
                .cmbKDK = "Odaberi mj.jed."
            Else
                .cmbKDK = CStr(cmbKGVI.SelectedItem)
            End If
        End With
        ' Writes the edited object back through the collection's indexer at the same index.
        actProject.OpaTvari(iEviBroj - 1) = oOpasnaTvar
        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        actProject.OpaTvari.RaiseEvent_ActiveDataChanged(iSelOpaTvaItem)
        actProject.OpaTvari.SaveChanges(iEviBroj)
        IsChanged = True
        Return True
PrepareToExitSaveData:
        Exit Function
' Any runtime error shows its description and exits through PrepareToExitSaveData. Return True is
' never reached, so the function returns False.
Err_Save:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume PrepareToExitSaveData

    End Function


    ''' <summary>
    ''' Loads the record at iSelOpaTvaItem into the controls. It calls BeforeSelectionChange first,
    ''' so pending edits to the previously shown record are saved or discarded before the controls
    ''' are overwritten. A negative index returns False with the controls unchanged.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo Err_Load
        BeforeSelectionChange()
        If iSelOpaTvaItem < 0 Then
            Return False
        End If
        Dim oOpasnaTvar As clsOpaTvar
        oOpasnaTvar = actProject.OpaTvari(iSelOpaTvaItem)
        With oOpasnaTvar
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtNazKemTvari.Text = .NazKemTvari
            txtCASBroj.Text = .CASBroj
            txtOznOpasnosti.Text = .OznOpasnosti
            txtTrgNazKemTvari.Text = .TrgNazKemTvari
            txtProizvodjac.Text = .Proizvodjac
            txtMjeUpotrebe.Text = .MjeUporabe
            txtPotrosnja.Text = .Potrosnja
            txtSkladistenje.Text = .Skladistenje
            ' Combo texts are set directly, so a stored placeholder shows as text without
            ' selecting an item.
            cmbSkladistenje.Text = .cmbSkladistenje
            rbPlin.Checked = .Plin
            rbTekucina.Checked = .Tekucina
            rbKrutina.Checked = .Krutina
            txtSkuOtrova.Text = .SkuOtrova
            txtSimZaOpaTvaPrePraOOznOtrova.Text = .SimZaOpaTvaPrePraOOznOtrova
            txtOznPrePraOGVI.Text = .OznPrePraOMDK
            txtROznake.Text = .ROznake
            txtSOznake.Text = .SOznake
            txtGVI.Text = .MDK
            cmbGVI.Text = .cmbMDK
            txtKGVI.Text = .KDK
            cmbKGVI.Text = .cmbKDK
        End With
        Return True
PrepareToExitFillData:
        Exit Function
Err_Load:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume PrepareToExitFillData
    End Function

    ''' <summary>
    ''' Resolves unsaved edits. With AutoStoreData it saves silently; otherwise Yes saves and No
    ''' discards. In every case it then deletes this user's .ot lock file, if one exists. It never
    ''' assigns a result, so it returns False.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim x = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                Select Case x
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Nothing as sender makes butOdustani_Click skip its FillData reload,
                        ' which would otherwise call back into this method.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
        Dim sFile As String
        ' Runs whether or not there were changes, so any selection change or form close deletes
        ' this user's lock file.
        sFile = sbExtract(FileName, "\", True)
        If Dir(sFile & "\" & UserName & ".ot") <> "" Then _
            Kill(sFile & "\" & UserName & ".ot")
    End Function

    Private Sub frmOpaTvari_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' sender is this form, so other forms are hidden when it loads.
        HideOtherForms(DirectCast(sender, System.Windows.Forms.Form))
    End Sub

    ''' <summary>
    ''' Discards edits and returns to read mode. Only a real button click reloads the stored record
    ''' through FillData; calls with Nothing just relock the controls.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        'Cancel current unsaved changes, put in read mode, and exit function.
        DataChanged = False
        ' FillData fires TextChanged while the save button is still enabled, which sets
        ' DataChanged again after the reset above.
        If Not sender Is Nothing Then FillData()
        txtNazKemTvari.ReadOnly = True
        txtCASBroj.ReadOnly = True
        txtMjeUpotrebe.ReadOnly = True
        txtProizvodjac.ReadOnly = True
        txtOznOpasnosti.ReadOnly = True
        txtTrgNazKemTvari.ReadOnly = True
        txtPotrosnja.ReadOnly = True
        txtSkladistenje.ReadOnly = True
        cmbSkladistenje.Enabled = False
        rbPlin.Enabled = False
        rbTekucina.Enabled = False
        rbKrutina.Enabled = False
        txtSkuOtrova.ReadOnly = True
        txtSimZaOpaTvaPrePraOOznOtrova.ReadOnly = True
        txtOznPrePraOGVI.ReadOnly = True
        txtROznake.ReadOnly = True
        txtSOznake.ReadOnly = True
        txtGVI.ReadOnly = True
        cmbGVI.Enabled = False
        txtKGVI.ReadOnly = True
        cmbKGVI.Enabled = False

        txtNazKemTvari.Cursor = Cursors.No
        txtTrgNazKemTvari.Cursor = Cursors.No
        txtOznOpasnosti.Cursor = Cursors.No
        txtMjeUpotrebe.Cursor = Cursors.No
        txtProizvodjac.Cursor = Cursors.No
        txtCASBroj.Cursor = Cursors.No
        txtPotrosnja.Cursor = Cursors.No
        txtSkladistenje.Cursor = Cursors.No
        txtSkuOtrova.Cursor = Cursors.No
        txtSimZaOpaTvaPrePraOOznOtrova.Cursor = Cursors.No
        txtOznPrePraOGVI.Cursor = Cursors.No
        txtROznake.Cursor = Cursors.No
        txtSOznake.Cursor = Cursors.No
        txtGVI.Cursor = Cursors.No
        txtKGVI.Cursor = Cursors.No

        txtNazKemTvari.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' Reset a second time because the FillData reload above can set the flag again.
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub

End Class
