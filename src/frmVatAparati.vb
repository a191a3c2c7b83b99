' Edits one item of actProject.VatAparati at a time, together with its list of Provjere entries,
' and switches between a locked view mode and an edit mode. FillData copies the item chosen by
' iSelVatApaItem into the controls. butPromijeni_Click, or butDodaj_Click for a new item, unlocks
' them. butSpremi_Click locks them again and calls SaveData, which writes the controls back into
' the item at position EviBroj - 1 and saves it. The DataChanged flag links these steps: edits set
' it, and BeforeSelectionChange, called from FillData and on closing, saves or discards pending
' edits before the fields are overwritten, then deletes the current user's .va file.
' cmbDatProvjere lists the item's Provjere in order, and its selected index is used directly as
' the index into Provjere.
Imports System.IO.Directory
Public Class frmVatAparati
    '--------------------------------------------------
    Dim DataChanged As Boolean = False
    Dim IsInterMode As Boolean = False
    Dim iProvjere As Integer = -1
    '------------------------------------------------------

    ' Event handlers u programu
    Private Sub txtOznaka_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvjeritelj.TextChanged, rb3Mjeseca.CheckedChanged, rb12Mjeseci.CheckedChanged, rb5Godina.CheckedChanged, cmbTip.SelectedIndexChanged, cmbProizvodac.SelectedIndexChanged, cmbSmjestaj.SelectedIndexChanged, txtOznaka.TextChanged, txtInvBroj.TextChanged, txtTvoBroj.TextChanged, txtGodProizvodnje.TextChanged
        ' Only reacts while actProject.InterMode is set. The dirty flag is raised only in edit
        ' mode, that is while butSpremi is enabled, and the save button is tinted to show unsaved
        ' changes.
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
        ' The four condition fields are first disabled and greyed to the form colour, then
        ' re-enabled with txtNapomena's background only when the rb3Mjeseca period is checked; for
        ' rb12Mjeseci or rb5Godina they stay disabled. Period radio changes are among the handled
        ' events, so the fields follow the selected period.
        txtUocljivost.Enabled = False
        txtKompletnost.Enabled = False
        txtOpceStanje.Enabled = False
        txtStaPlombe.Enabled = False
        txtUocljivost.BackColor = Me.BackColor
        txtKompletnost.BackColor = Me.BackColor
        txtOpceStanje.BackColor = Me.BackColor
        txtStaPlombe.BackColor = Me.BackColor
        If rb3Mjeseca.Checked = True Then
            txtUocljivost.Enabled = True
            txtKompletnost.Enabled = True
            txtOpceStanje.Enabled = True
            txtStaPlombe.Enabled = True
            txtUocljivost.BackColor = Me.txtNapomena.BackColor
            txtKompletnost.BackColor = Me.txtNapomena.BackColor
            txtOpceStanje.BackColor = Me.txtNapomena.BackColor
            txtStaPlombe.BackColor = Me.txtNapomena.BackColor
        End If
    End Sub
    Private Sub txtOznaka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProvjeritelj.KeyDown, rb3Mjeseca.KeyDown, rb12Mjeseci.KeyDown, rb5Godina.KeyDown, txtOznaka.KeyDown, txtInvBroj.KeyDown, txtTvoBroj.KeyDown, txtGodProizvodnje.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEvidBroj As Integer
        ' TryParse leaves iEvidBroj at 0 when txtEviBroj is empty or not numeric, which falls into
        ' the not-selected message at the end.
        Dim Integ As Integer = CInt(Integer.TryParse(txtEviBroj.Text, iEvidBroj))
        If iEvidBroj > 0 Then
            ' When the collection reports the item as in use, the name of the first .va file in
            ' the folder taken from FileName is split around "_" and "." to get the computer and
            ' user text for the message, and editing is refused.
            If actProject.VatAparati.CheckIsInUse(iEvidBroj) Then
                Dim sPath As String = sbExtract(FileName, "\", True)
                Dim sFile As String = Dir(sPath & "\*.va")
                Dim sComp As String = sbExtract(sFile, "_", True)
                Dim sUser As String = sbExtract(sbExtract(sFile, "_", False), ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sComp, MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' Unlocks every data control and switches its cursor to the text beam; butDodaj and
            ' butPromijeni stay disabled until Spremi or Odustani ends edit mode.
            txtOznaka.ReadOnly = False
            txtGodProizvodnje.ReadOnly = False
            cmbTip.Enabled = True
            cmbProizvodac.Enabled = True
            txtTvoBroj.ReadOnly = False
            txtInvBroj.ReadOnly = False
            cmbSmjestaj.Enabled = True
            txtUocljivost.ReadOnly = False
            txtKompletnost.ReadOnly = False
            txtStaPlombe.ReadOnly = False
            txtZahvati.ReadOnly = False
            txtOpceStanje.ReadOnly = False
            txtNapomena.ReadOnly = False
            txtProvjeritelj.ReadOnly = False
            cmbDatProvjere.Enabled = True
            butAddProvjeru.Enabled = True
            ' Removing a Provjere entry or changing its period needs an entry selected, so these
            ' stay disabled when the list is empty (SelectedIndex -1).
            If cmbDatProvjere.SelectedIndex >= 0 Then
                butRemProvjeru.Enabled = True
                rb3Mjeseca.Enabled = True
                rb12Mjeseci.Enabled = True
                rb5Godina.Enabled = True
            End If
            txtOznaka.Cursor = System.Windows.Forms.Cursors.IBeam
            txtGodProizvodnje.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbTip.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbProizvodac.Cursor = System.Windows.Forms.Cursors.IBeam
            txtTvoBroj.Cursor = System.Windows.Forms.Cursors.IBeam
            txtInvBroj.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbSmjestaj.Cursor = System.Windows.Forms.Cursors.IBeam
            txtUocljivost.Cursor = System.Windows.Forms.Cursors.IBeam
            txtKompletnost.Cursor = System.Windows.Forms.Cursors.IBeam
            txtStaPlombe.Cursor = System.Windows.Forms.Cursors.IBeam
            txtZahvati.Cursor = System.Windows.Forms.Cursors.IBeam
            txtOpceStanje.Cursor = System.Windows.Forms.Cursors.IBeam
            txtNapomena.Cursor = System.Windows.Forms.Cursors.IBeam
            txtProvjeritelj.Cursor = System.Windows.Forms.Cursors.IBeam
            txtOznaka.Focus()
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True

            ' The item is marked through MarkAsReadOnly once the controls are unlocked;
            ' BeforeSelectionChange later deletes this user's .va file in the same folder the
            ' in-use check scans.
            actProject.VatAparati.MarkAsReadOnly(iEvidBroj)
            ' butSpremi was just enabled, so this always marks the record dirty: entering edit
            ' mode alone makes BeforeSelectionChange save or prompt later.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Vatrogasni aparat nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' Leaves edit mode by relocking the same controls butPromijeni_Click opened and restoring
        ' the no-entry cursor and the default button states.
        txtOznaka.ReadOnly = True
        cmbTip.Enabled = False
        cmbProizvodac.Enabled = False
        txtTvoBroj.ReadOnly = True
        txtInvBroj.ReadOnly = True
        cmbSmjestaj.Enabled = False

        txtGodProizvodnje.ReadOnly = True

        txtKompletnost.ReadOnly = True
        txtZahvati.ReadOnly = True

        txtUocljivost.ReadOnly = True
        txtStaPlombe.ReadOnly = True
        txtOpceStanje.ReadOnly = True
        txtNapomena.ReadOnly = True


        rb3Mjeseca.Enabled = False
        rb12Mjeseci.Enabled = False
        rb5Godina.Enabled = False

        txtProvjeritelj.ReadOnly = True
        cmbDatProvjere.Enabled = False

        butAddProvjeru.Enabled = False
        butRemProvjeru.Enabled = False


        txtOznaka.Cursor = System.Windows.Forms.Cursors.No

        cmbTip.Cursor = System.Windows.Forms.Cursors.No

        cmbProizvodac.Cursor = System.Windows.Forms.Cursors.No

        txtTvoBroj.Cursor = System.Windows.Forms.Cursors.No

        txtInvBroj.Cursor = System.Windows.Forms.Cursors.No

        cmbSmjestaj.Cursor = System.Windows.Forms.Cursors.No

        txtGodProizvodnje.Cursor = System.Windows.Forms.Cursors.No

        txtKompletnost.Cursor = System.Windows.Forms.Cursors.No

        txtZahvati.Cursor = System.Windows.Forms.Cursors.No

        txtUocljivost.Cursor = System.Windows.Forms.Cursors.No
        txtStaPlombe.Cursor = System.Windows.Forms.Cursors.No
        txtOpceStanje.Cursor = System.Windows.Forms.Cursors.No
        txtNapomena.Cursor = System.Windows.Forms.Cursors.No

        txtProvjeritelj.Cursor = System.Windows.Forms.Cursors.No


        txtOznaka.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' The typed Tip, Proizvodac and Smjestaj texts go to their lookup tables' AddToDatabase
        ' before the record itself is written.
        actDataBase.TipoviVatAparata.AddToDatabase(cmbTip.Text)
        actDataBase.ProizvodaciVatAparata.AddToDatabase(cmbProizvodac.Text)
        actDataBase.SmjestajiVatAparata.AddToDatabase(cmbSmjestaj.Text)
        ' SaveData clears DataChanged and resets the button colour; its False result on error is
        ' not checked here, and the controls stay locked either way.
        SaveData()
    End Sub
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        ' A new clsVatAparat tagged with sOrgUnit is appended only when actInput names this
        ' section; otherwise nothing is added and the steps below act on whatever item is last in
        ' the list.
        If actInput = "//Sredstva_rada/VatAparati" Then
            With actProject.VatAparati
                Dim NewAparat As New clsVatAparat
                NewAparat.OrgJedinica = sOrgUnit
                .AddItem(NewAparat)
            End With
        End If
        ' Rebuilds the main item list and selects its last entry, which is the item just appended;
        ' for example, with 4 entries the index 3 goes into both iSelCombo and iSelVatApaItem.
        With MainForm
            .FillItemsCombo()
            iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
            .cmbDescriptions.SelectedIndex = iSelCombo
            iSelVatApaItem = iSelCombo
        End With
        ' Enters edit mode through the normal edit path, including its in-use check.
        butPromijeni_Click(sender, e)

        ' If txtEviBroj still yields no positive number, butPromijeni_Click only showed its
        ' message, so the fields are unlocked here directly; the period radios and butRemProvjeru
        ' are not enabled in this branch.
        Dim iEvidBroj As Integer
        Dim Integ As Integer = CInt(Integer.TryParse(txtEviBroj.Text, iEvidBroj))

        If iEvidBroj <= 0 Then
            txtOznaka.ReadOnly = False
            txtGodProizvodnje.ReadOnly = False
            cmbTip.Enabled = True
            cmbProizvodac.Enabled = True
            txtTvoBroj.ReadOnly = False
            txtInvBroj.ReadOnly = False
            cmbSmjestaj.Enabled = True
            txtUocljivost.ReadOnly = False
            txtKompletnost.ReadOnly = False
            txtStaPlombe.ReadOnly = False
            txtZahvati.ReadOnly = False
            txtOpceStanje.ReadOnly = False
            txtNapomena.ReadOnly = False
            txtProvjeritelj.ReadOnly = False
            cmbDatProvjere.Enabled = True
            butAddProvjeru.Enabled = True
        End If

        butSpremi.Enabled = True
        txtOznaka.Focus()
        ' SaveChanges gets the parsed number, which is 0 in the fallback branch.
        actProject.VatAparati.SaveChanges(iEvidBroj)
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub
    ''' <summary>
    ''' Reloads the three lookup combos each time the form is activated, so values passed to
    ''' AddToDatabase by butSpremi_Click can be listed.
    ''' </summary>
    Private Sub frmVatAparati_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        actDataBase.TipoviVatAparata.FillComboBox_NazTipoviVatAparata(Me.cmbTip)
        actDataBase.ProizvodaciVatAparata.FillComboBox_NazProizvodaciVatAparata(Me.cmbProizvodac)
        actDataBase.SmjestajiVatAparata.FillComboBox_NazSmjestajiVatAparata(Me.cmbSmjestaj)
    End Sub
    Private Sub frmVatAparati_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Gives pending edits the save-or-discard handling and removes the user's .va file before
        ' the form goes away.
        BeforeSelectionChange()
    End Sub
    Private Sub frmVatAparati_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference to this form.
        actFormVatAparati = Nothing
    End Sub
    Public Function SaveData() As Boolean
        ' Any runtime error jumps to ErrorHandler, which shows the message titled with the method
        ' and form name and returns False.
        On Error GoTo ErrorHandler

        Dim iEvidBroj As Integer
        Dim Integ As Integer = CInt(Integer.TryParse(txtEviBroj.Text, iEvidBroj))
        ' Without a positive record number nothing is written, and the function returns False, the
        ' Boolean default.
        If iEvidBroj <= 0 Then Exit Function
        Dim curVatAparat As clsVatAparat   'clsVatAparati is collection of clsVatAparat !
        ' EviBroj is treated as a 1-based position: when txtEviBroj yields 5, the data is written
        ' to VatAparati(4).
        curVatAparat = actProject.VatAparati(iEvidBroj - 1)
        With curVatAparat
            .Oznaka = txtOznaka.Text
            .GodProizvodnje = txtGodProizvodnje.Text
            .Tip = cmbTip.Text
            .Proizvodac = cmbProizvodac.Text
            .TvoBroj = txtTvoBroj.Text
            .InvBroj = txtInvBroj.Text
            .Smjestaj = cmbSmjestaj.Text

            Dim iSelProvjere As Integer
            Dim curProvjera As clsProvjera
            iSelProvjere = cmbDatProvjere.SelectedIndex
            ' Check fields are saved only into the Provjere entry selected in cmbDatProvjere, with
            ' the index bounds-checked against the list; with no selection, the item's own fields
            ' are still saved.
            If iSelProvjere >= 0 And iSelProvjere < .Provjere.Count Then
                curProvjera = .Provjere(iSelProvjere)

                With curProvjera
                    .Provjeritelj = txtProvjeritelj.Text
                    ' Each Checked value is converted to "True" or "False" text and parsed back.
                    ' Because the target is a property passed ByRef, Visual Basic copies the
                    ' parsed result back into it, so each flag ends up equal to its radio's state.
                    Boolean.TryParse(rb3Mjeseca.Checked, .TriMjeseca)
                    Boolean.TryParse(rb12Mjeseci.Checked, .DvaMjeseci)
                    Boolean.TryParse(rb5Godina.Checked, .PetGodina)

                    .Uocljivost = txtUocljivost.Text
                    .Kompletnost = txtKompletnost.Text
                    .StaPlombe = txtStaPlombe.Text
                    .Zahvati = txtZahvati.Text
                    .OpceStanje = txtOpceStanje.Text
                    .Napomena = txtNapomena.Text
                End With
                ' Stores the edited entry back at the same index.
                .Provjere(iSelProvjere) = curProvjera
            End If

        End With
        ' Rebuilding the list clears all check fields and reselects the last entry, whose
        ' SelectedIndexChanged handler reloads them; with no Provjere the index stays -1 and the
        ' fields stay blank.
        FillDatProvjereComboBox(curVatAparat)
        actProject.VatAparati(iEvidBroj - 1) = curVatAparat
        DataChanged = False
        Me.butSpremi.BackColor = Me.butPromijeni.BackColor
        ' Notifies listeners with iSelVatApaItem, then persists the item and sets the global
        ' IsChanged flag.
        actProject.VatAparati.RaiseEvent_ActiveDataChanged(iSelVatApaItem)
        actProject.VatAparati.SaveChanges(iEvidBroj)
        IsChanged = True
        Return True
ErrorHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function
    Public Function FillData() As Boolean
        On Error GoTo ErrorHandler
        ' Runs before the fields are overwritten, so a pending edit of the previously shown item
        ' is saved (using the txtEviBroj value still on screen) or discarded.
        BeforeSelectionChange()
        ' With no selection, returns False without touching the controls.
        If iSelVatApaItem < 0 Then Exit Function

        Dim curVatAparat As clsVatAparat   'clsVatAparati is collection of clsVatAparat !
        curVatAparat = actProject.VatAparati(iSelVatApaItem)
        With curVatAparat
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtOznaka.Text = .Oznaka
            cmbTip.Text = .Tip
            actDataBase.TipoviVatAparata.FillComboBox_NazTipoviVatAparata(cmbTip)

            cmbProizvodac.Text = .Proizvodac
            actDataBase.ProizvodaciVatAparata.FillComboBox_NazProizvodaciVatAparata(cmbProizvodac)

            txtTvoBroj.Text = .TvoBroj
            txtInvBroj.Text = .InvBroj
            cmbSmjestaj.Text = .Smjestaj
            actDataBase.SmjestajiVatAparata.FillComboBox_NazSmjestajiVatAparata(cmbSmjestaj)

            txtGodProizvodnje.Text = .GodProizvodnje

            ' FillDatProvjereComboBox selects the last Provjere entry, so the fields below show
            ' the newest appended entry, or stay empty when there is none.
            FillDatProvjereComboBox(curVatAparat)
            Dim iSelProvjere As Integer
            iSelProvjere = cmbDatProvjere.SelectedIndex
            If iSelProvjere >= 0 Then
                Dim curProvjera As clsProvjera
                curProvjera = .Provjere(iSelProvjere)

                rb3Mjeseca.Checked = curProvjera.TriMjeseca
                rb12Mjeseci.Checked = curProvjera.DvaMjeseci
                rb5Godina.Checked = curProvjera.PetGodina
                cmbDatProvjere.Text = curProvjera.DatProvjere
                txtProvjeritelj.Text = curProvjera.Provjeritelj

                txtUocljivost.Text = curProvjera.Uocljivost
                txtKompletnost.Text = curProvjera.Kompletnost
                txtStaPlombe.Text = curProvjera.StaPlombe
                txtZahvati.Text = curProvjera.Zahvati
                txtOpceStanje.Text = curProvjera.OpceStanje
                txtNapomena.Text = curProvjera.Napomena

            End If
            ' Same rule as in the change handler: the four condition fields are usable only for
            ' the rb3Mjeseca period, but here their background colour is left unchanged.
            txtUocljivost.Enabled = False
            txtKompletnost.Enabled = False
            txtOpceStanje.Enabled = False
            txtStaPlombe.Enabled = False
            If rb3Mjeseca.Checked = True Then
                txtUocljivost.Enabled = True
                txtKompletnost.Enabled = True
                txtOpceStanje.Enabled = True
                txtStaPlombe.Enabled = True
            End If

        End With
        Return True
ErrorHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        ' Resume Next continues with the statement after the failing one, so one bad field shows a
        ' message and the remaining fields are still filled.
        Resume Next
    End Function

    Private Sub butAddProvjeru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddProvjeru.Click
        ' Adding needs a selected item and a non-empty txtProvjeritelj. The date comes from an
        ' InputBox, and an empty answer, including Cancel, returns before anything is added.
        If iSelVatApaItem < 0 Then
            MsgBox("Vatrogasni aparat nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim curVatAparat As clsVatAparat   'clsVatAparati is collection of clsVatAparat !
        curVatAparat = actProject.VatAparati(iSelVatApaItem)

        With curVatAparat
            iProvjere = curVatAparat.Provjere.Count
            If txtProvjeritelj.Text <> "" Then
                Dim curProvjera As New clsProvjera
                With curProvjera
                    .DatProvjere = InputBox("Unesi datum ispitivanja")
                    If .DatProvjere = "" Then Exit Sub
                    butRemProvjeru.Enabled = True
                    rb3Mjeseca.Enabled = True
                    rb12Mjeseci.Enabled = True
                    rb5Godina.Enabled = True

                    ' A new entry always starts with the TriMjeseca flag, so it gets a label in
                    ' cmbDatProvjere.
                    .TriMjeseca = True
                    .Provjeritelj = txtProvjeritelj.Text
                End With

                ' The entry is appended at the end, so the rebuild below selects it as the last
                ' entry and loads it into the fields; txtProvjeritelj is cleared first but
                ' refilled by that load.
                .Provjere.Add(curProvjera)
                actProject.VatAparati(iSelVatApaItem) = curVatAparat
                txtProvjeritelj.Text = ""
                FillDatProvjereComboBox(curVatAparat)
            Else
                MsgBox("Naziv provjeritelja mora biti unesen!", MsgBoxStyle.Information)
            End If

        End With
    End Sub
    Public Sub FillDatProvjereComboBox(ByVal actVatAparat As clsVatAparat)
        ' Clears the list and every check field, then adds one label per Provjere entry, made of
        ' its date plus the period text, for example the date followed by " - 12 mjeseci" for
        ' DvaMjeseci.
        cmbDatProvjere.Items.Clear()
        cmbDatProvjere.Text = ""

        rb3Mjeseca.Checked = False
        rb12Mjeseci.Checked = False
        rb5Godina.Checked = False
        txtProvjeritelj.Text = ""
        txtUocljivost.Text = ""
        txtKompletnost.Text = ""
        txtStaPlombe.Text = ""
        txtZahvati.Text = ""
        txtOpceStanje.Text = ""
        txtNapomena.Text = ""

        Dim curProvjera As New clsProvjera
        For Each curProvjera In actVatAparat.Provjere
            ' The flags are tested in the order TriMjeseca, DvaMjeseci, PetGodina, and the first
            ' true one picks the label; an entry with none set gets no label. Other methods use
            ' the list index directly as the Provjere index, so the two line up only while every
            ' entry has a flag set.
            If curProvjera.TriMjeseca Then
                cmbDatProvjere.Items.Add(curProvjera.DatProvjere & " - 3 mjeseca")
            ElseIf curProvjera.DvaMjeseci Then
                cmbDatProvjere.Items.Add(curProvjera.DatProvjere & " - 12 mjeseci")
            ElseIf curProvjera.PetGodina Then
                cmbDatProvjere.Items.Add(curProvjera.DatProvjere & " - 5 godina")
            End If
        Next

        ' Selects the last label, which fires SelectedIndexChanged to load that entry; for an
        ' empty list the value is -1 and nothing loads. For example, 3 labels select index 2.
        cmbDatProvjere.SelectedIndex = cmbDatProvjere.Items.Count - 1
    End Sub
    Private Sub cmbDatProvjere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatProvjere.SelectedIndexChanged
        Dim curVatAparat As clsVatAparat
        Dim iSelProvjere As Integer
        ' Finds the item by iSelVatApaItem and copies the selected Provjere entry into the
        ' controls; a SelectedIndex of -1, as after clearing, leaves the controls as they are.
        curVatAparat = actProject.VatAparati(iSelVatApaItem)
        With curVatAparat

            iSelProvjere = cmbDatProvjere.SelectedIndex
            If iSelProvjere >= 0 Then

                Dim curProvjera As clsProvjera
                curProvjera = .Provjere(iSelProvjere)
                txtProvjeritelj.Text = curProvjera.Provjeritelj
                cmbDatProvjere.Text = curProvjera.DatProvjere

                rb3Mjeseca.Checked = curProvjera.TriMjeseca
                rb12Mjeseci.Checked = curProvjera.DvaMjeseci
                rb5Godina.Checked = curProvjera.PetGodina

                txtUocljivost.Text = curProvjera.Uocljivost
                txtKompletnost.Text = curProvjera.Kompletnost
                txtStaPlombe.Text = curProvjera.StaPlombe
                txtZahvati.Text = curProvjera.Zahvati
                txtOpceStanje.Text = curProvjera.OpceStanje
                txtNapomena.Text = curProvjera.Napomena

            End If

        End With
    End Sub

    Private Sub butRemProvjeru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemProvjeru.Click
        Dim Ans As Object
        Dim iSelProvjere As Integer = 0
        Dim curVatAparat As clsVatAparat
        curVatAparat = actProject.VatAparati(iSelCombo)
        With curVatAparat
            iSelProvjere = cmbDatProvjere.SelectedIndex
            ' Removal needs an in-range selection and a Yes answer. Once the last entry is gone,
            ' the remove button and period radios are disabled, and the list is rebuilt in every
            ' case.
            If iSelProvjere >= 0 And iSelProvjere < .Provjere.Count Then
                Ans = MsgBox("Želite li obrisati provjeru?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If Ans = MsgBoxResult.Yes Then
                    .Provjere.RemoveAt(iSelProvjere)
                    If .Provjere.Count = 0 Then
                        butRemProvjeru.Enabled = False
                        rb3Mjeseca.Enabled = False
                        rb12Mjeseci.Enabled = False
                        rb5Godina.Enabled = False
                    End If
                End If
            End If
            FillDatProvjereComboBox(curVatAparat)
        End With

    End Sub
    Function BeforeSelectionChange() As Boolean
        ' Acts only on pending edits: AutoStoreData saves without asking; otherwise Yes saves, and
        ' No discards through butOdustani_Click with a Nothing sender, which relocks the controls
        ' without calling FillData again.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim Ans = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If Ans = MsgBoxResult.Yes Then
                    butSpremi_Click(Nothing, Nothing)
                ElseIf Ans = MsgBoxResult.No Then
                    butOdustani_Click(Nothing, Nothing)
                End If
            End If
        End If
        ' Whatever the answer, this user's .va file in the folder taken from FileName is deleted
        ' if present; no result is assigned, so the function returns False.
        Dim sPath As String = sbExtract(FileName, "\", True)
        If Dir(sPath & "\" & UserName & ".va") <> "" Then
            Kill(sPath & "\" & UserName & ".va")
        End If
    End Function
    Private Sub frmVatAparati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(sender)
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' Only a real button click reloads the shown item. DataChanged is cleared first so that
        ' the BeforeSelectionChange inside FillData does not offer to save the edits being
        ' discarded. The Nothing sender passed from BeforeSelectionChange skips this, so FillData
        ' is not re-entered from within itself.
        If Not IsNothing(sender) Then
            DataChanged = False
            FillData()
        End If
        ' Relocks the same controls as butSpremi_Click, but resets the save button to the form's
        ' background colour.
        txtOznaka.ReadOnly = True
        cmbTip.Enabled = False
        cmbProizvodac.Enabled = False
        txtTvoBroj.ReadOnly = True
        txtInvBroj.ReadOnly = True
        cmbSmjestaj.Enabled = False

        txtGodProizvodnje.ReadOnly = True

        txtKompletnost.ReadOnly = True
        txtZahvati.ReadOnly = True
        txtUocljivost.ReadOnly = True
        txtStaPlombe.ReadOnly = True
        txtOpceStanje.ReadOnly = True
        txtNapomena.ReadOnly = True
        rb3Mjeseca.Enabled = False
        rb12Mjeseci.Enabled = False
        rb5Godina.Enabled = False

        txtProvjeritelj.ReadOnly = True
        cmbDatProvjere.Enabled = False

        butAddProvjeru.Enabled = False
        butRemProvjeru.Enabled = False


        txtOznaka.Cursor = System.Windows.Forms.Cursors.No

        cmbTip.Cursor = System.Windows.Forms.Cursors.No

        cmbProizvodac.Cursor = System.Windows.Forms.Cursors.No

        txtTvoBroj.Cursor = System.Windows.Forms.Cursors.No

        txtInvBroj.Cursor = System.Windows.Forms.Cursors.No

        cmbSmjestaj.Cursor = System.Windows.Forms.Cursors.No

        txtGodProizvodnje.Cursor = System.Windows.Forms.Cursors.No

        txtKompletnost.Cursor = System.Windows.Forms.Cursors.No

        txtZahvati.Cursor = System.Windows.Forms.Cursors.No

        txtUocljivost.Cursor = System.Windows.Forms.Cursors.No
        txtStaPlombe.Cursor = System.Windows.Forms.Cursors.No
        txtOpceStanje.Cursor = System.Windows.Forms.Cursors.No
        txtNapomena.Cursor = System.Windows.Forms.Cursors.No

        txtProvjeritelj.Cursor = System.Windows.Forms.Cursors.No


        txtOznaka.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub
End Class
