''' <summary>
''' Drives a form that shows and edits one worker's general data (names, birth data, qualification,
''' employment dates, job, unit and duties) taken from actProject.Radnici. FillData copies the
''' record picked by iSelItem into the controls, butPromijeni_Click unlocks them, and SaveData
''' writes them back and calls SaveChanges. DataChanged, together with actProject.InterMode and
''' whether butSpremi is enabled, records unsaved edits. BeforeSelectionChange reads that flag
''' before the record is replaced or the form closes, then saves or discards and deletes the user's
''' .rad file. butDodaj_Click appends a worker and reuses butPromijeni_Click to open it for editing.
''' </summary>
Public Class frmOpciPodORadniku

    ''' <summary>
    ''' True while the controls hold edits not yet written by SaveData; BeforeSelectionChange acts
    ''' only when it is set, and SaveData and butOdustani_Click clear it.
    ''' </summary>
    Private DataChanged As Boolean = False
    '----------------------------------------------------------------------------------------------------
    Private Sub txtStvEviBroj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _
           txtStvEviBroj.TextChanged, _
           txtIme.TextChanged, _
           txtPrezime.TextChanged, _
           txtDatRodenja.TextChanged, _
           txtMjeRodenja.TextChanged, _
           txtStrSprema.TextChanged, _
           txtDatZasRadOdnosa.TextChanged, _
           txtDatPreRadOdnosa.TextChanged, _
           cmbNazRadMjesta.TextChanged, _
           cmbOrgJedinica.TextChanged, _
           cmbPosKojeRadObavlja.TextChanged, _
           cmbNazRadMjesta.SelectedIndexChanged, _
           cmbOrgJedinica.SelectedIndexChanged, _
           cmbPosKojeRadObavlja.SelectedIndexChanged
        ' Text set by code while InterMode is False, such as in FillData after a save, does not
        ' count as an edit; butPromijeni_Click turns InterMode on.
        If Not actProject.InterMode Then Exit Sub
        ' butSpremi is enabled only during an edit session, so changes outside one never mark the
        ' form dirty.
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtStvEviBroj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtStvEviBroj.KeyDown, _
           txtIme.KeyDown, _
           txtPrezime.KeyDown, _
           txtDatRodenja.KeyDown, _
           txtMjeRodenja.KeyDown, _
           txtStrSprema.KeyDown, _
           txtDatZasRadOdnosa.KeyDown, _
           txtDatPreRadOdnosa.KeyDown, _
           cmbNazRadMjesta.KeyDown, _
           cmbOrgJedinica.KeyDown, _
           cmbPosKojeRadObavlja.KeyDown

        If e.KeyCode = Keys.Enter Then
        End If

    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iIdx As Int32
        Dim sPath As String
        Dim sUserName As String
        Dim sHostName As String
        Dim sFiles As String
        '----------------------------------------------------------------
        actProject.InterMode = True
        ' The parse result is not checked; on empty or non-numeric text iIdx stays 0 and falls
        ' through to the "not selected" message.
        Int32.TryParse(txtEviBroj.Text, iIdx)
        If iIdx > 0 Then
            ' When the worker is already in use, the name of the first .rad file in the project
            ' folder is split to build the message: the part before the underscore is shown as the
            ' computer and the rest, cut at the dot, as the user.
            If actProject.Radnici.CheckIsInUse(iIdx) Then
                sPath = sbExtract(FileName, "\", True)
                sFiles = Dir(sPath & "\*.rad", FileAttribute.Normal)
                sHostName = sbExtract(sFiles, "_", True)
                sUserName = sbExtract(sFiles, "_", False)
                sUserName = sbExtract(sUserName, ".", True)
                Dim sMsg As String = "Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sHostName
                MsgBox(sMsg)
                Exit Sub
            End If
            ' Unlock every input and show an I-beam cursor; butSpremi_Click and butOdustani_Click
            ' undo exactly this set.
            txtStvEviBroj.ReadOnly = False
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False
            txtDatRodenja.ReadOnly = False
            txtMjeRodenja.ReadOnly = False
            txtStrSprema.ReadOnly = False
            txtDatZasRadOdnosa.ReadOnly = False
            txtDatPreRadOdnosa.ReadOnly = False
            cmbNazRadMjesta.Enabled = True
            cmbOrgJedinica.Enabled = True
            cmbPosKojeRadObavlja.Enabled = True
            butSpremi.Enabled = True
            txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.IBeam
            txtIme.Cursor = System.Windows.Forms.Cursors.IBeam
            txtPrezime.Cursor = System.Windows.Forms.Cursors.IBeam
            txtDatRodenja.Cursor = System.Windows.Forms.Cursors.IBeam
            txtMjeRodenja.Cursor = System.Windows.Forms.Cursors.IBeam
            txtStrSprema.Cursor = System.Windows.Forms.Cursors.IBeam
            txtDatZasRadOdnosa.Cursor = System.Windows.Forms.Cursors.IBeam
            txtDatPreRadOdnosa.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbNazRadMjesta.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbOrgJedinica.Cursor = System.Windows.Forms.Cursors.IBeam
            cmbPosKojeRadObavlja.Cursor = System.Windows.Forms.Cursors.IBeam
            txtStvEviBroj.Focus()
            ' Add and Change stay disabled until the session ends through Save or Cancel, so only
            ' one edit session is open at a time.
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butOdustani.Enabled = True
            ' Called only after the in-use check has passed and the controls are open.
            actProject.Radnici.MarkAsReadOnly(iIdx)
            ' Opening an edit counts as a change at once, so Save is highlighted and
            ' BeforeSelectionChange will ask even if nothing is typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else : MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub
    '-------------------------------------------------------------------------
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' The three combo texts are handed to the lookup tables before the worker is saved,
        ' including when SaveData then returns False.
        actDataBase.RadMjesta.AddToDatabase(cmbNazRadMjesta.Text)
        actDataBase.OrgJedinice.AddToDatabase(cmbOrgJedinica.Text)
        actDataBase.Poslovi.AddToDatabase(cmbPosKojeRadObavlja.Text)
        ' The controls are locked only after SaveData succeeds. If SaveData fails, the form stays
        ' editable while DataChanged is still True.
        If Not SaveData() Then Exit Sub
        ' Same controls as butPromijeni_Click unlocks, now locked again with a "no" cursor.
        txtStvEviBroj.ReadOnly = True
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtDatRodenja.ReadOnly = True
        txtMjeRodenja.ReadOnly = True
        txtStrSprema.ReadOnly = True
        txtDatZasRadOdnosa.ReadOnly = True
        txtDatPreRadOdnosa.ReadOnly = True
        cmbNazRadMjesta.Enabled = False
        cmbOrgJedinica.Enabled = False
        cmbPosKojeRadObavlja.Enabled = False
        txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.No
        txtIme.Cursor = System.Windows.Forms.Cursors.No
        txtPrezime.Cursor = System.Windows.Forms.Cursors.No
        txtDatRodenja.Cursor = System.Windows.Forms.Cursors.No
        txtMjeRodenja.Cursor = System.Windows.Forms.Cursors.No
        txtStrSprema.Cursor = System.Windows.Forms.Cursors.No
        txtDatZasRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        txtDatPreRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        cmbNazRadMjesta.Cursor = System.Windows.Forms.Cursors.No
        cmbOrgJedinica.Cursor = System.Windows.Forms.Cursors.No
        cmbPosKojeRadObavlja.Cursor = System.Windows.Forms.Cursors.No
        txtIme.Focus()
        ' Restore the idle button state: Change and Add on, Save and Cancel off.
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butDodaj.Enabled = True
    End Sub
    '-------------------------------------------------------------------------
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iEviBroj As Int32
        '-----------------------------------------------------------------
        If actInput = "//Radnici/OpciPodORadniku" Then
            Dim Radnici As clsRadnici = actProject.Radnici
            Dim Radnik As New clsRadnik

            Radnik.OrgJedinica = sOrgUnit
            ' The new worker's numbers come from the count before insertion, e.g. with 4 workers
            ' StvEviBroj becomes "5" and EK1 and EK2 become 5.
            Radnik.StvEviBroj = ((actProject.Radnici.Count + 1).ToString)
            Radnik.EK1 = actProject.Radnici.Count + 1
            Radnik.EK2 = actProject.Radnici.Count + 1
            Radnici.AddItem(Radnik)
            Radnici = Nothing
        End If
        ' Refill the main form's list and select its last entry, storing that index in iSelCombo.
        With MainForm
            .FillItemsCombo()
            iSelCombo = (MainForm.cmbDescriptions.Items.Count - 1)
            .cmbDescriptions.SelectedIndex = iSelCombo
        End With
        ' Reuse the Change handler to run the in-use check and unlock the controls for the
        ' selected worker.
        butPromijeni_Click(sender, e)
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        ' When no worker number was obtained, the controls are unlocked directly; the date boxes
        ' here use Enabled rather than ReadOnly.
        If iEviBroj <= 0 Then
            txtStvEviBroj.ReadOnly = False
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False
            txtDatRodenja.Enabled = True
            txtMjeRodenja.ReadOnly = False
            txtStrSprema.ReadOnly = False
            txtDatZasRadOdnosa.Enabled = True
            txtDatPreRadOdnosa.Enabled = True
            cmbNazRadMjesta.Enabled = True
            cmbOrgJedinica.Enabled = True
            cmbPosKojeRadObavlja.Enabled = True
        End If
        butSpremi.Enabled = True
        txtIme.Focus()
        ' As in butPromijeni_Click, a new worker is treated as unsaved from the start.
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
        ' iEviBroj is whatever was parsed above, 0 when the text was not a positive number.
        actProject.Radnici.SaveChanges(iEviBroj)
    End Sub
    '------------------------------------------------------------------------
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        Dim iIdx As Int32
        '-------------------------------------------------------------------
        DataChanged = False
        ' A Nothing sender means the call comes from BeforeSelectionChange, which is already part
        ' of a reload, so the record is not reloaded here.
        If Not sender Is Nothing Then FillData()
        Int32.TryParse(txtEviBroj.Text, iIdx)
        If iIdx > 0 Then
            ' Runs only for a worker number above 0.
            actProject.Radnici.SaveChanges(iIdx)
        End If
        txtStvEviBroj.ReadOnly = True
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtDatRodenja.ReadOnly = True
        txtMjeRodenja.ReadOnly = True
        txtStrSprema.ReadOnly = True
        txtDatZasRadOdnosa.ReadOnly = True
        txtDatPreRadOdnosa.ReadOnly = True
        cmbNazRadMjesta.Enabled = False
        cmbOrgJedinica.Enabled = False
        cmbPosKojeRadObavlja.Enabled = False
        txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.No
        txtIme.Cursor = System.Windows.Forms.Cursors.No
        txtPrezime.Cursor = System.Windows.Forms.Cursors.No
        txtDatRodenja.Cursor = System.Windows.Forms.Cursors.No
        txtMjeRodenja.Cursor = System.Windows.Forms.Cursors.No
        txtStrSprema.Cursor = System.Windows.Forms.Cursors.No
        txtDatZasRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        txtDatPreRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        cmbNazRadMjesta.Cursor = System.Windows.Forms.Cursors.No
        cmbOrgJedinica.Cursor = System.Windows.Forms.Cursors.No
        cmbPosKojeRadObavlja.Cursor = System.Windows.Forms.Cursors.No
        ' Return to the idle button state, same as after a successful save.
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butPromijeni.Enabled = True
        butDodaj.Enabled = True
        ' Cleared again because setting control text in FillData may have raised TextChanged while
        ' InterMode was still on and Save still enabled.
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub frmOpciPodORadniku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The lookup lists are refilled each time the form gets focus, so values added from other
        ' forms appear.
        actDataBase.RadMjesta.FillComboBox_NazRadMjesta(cmbNazRadMjesta)
        actDataBase.OrgJedinice.FillComboBox_OrgJedinica(cmbOrgJedinica)
        actDataBase.Poslovi.FillComboBox_PosKojeRadObavlja(cmbPosKojeRadObavlja)
        actProject.Radnici.FillListoBox_ProOsposobljavanja(lstProOsposobljavanja)
    End Sub
    '----------------------------------------------------------------------------------------------------------------
    Private Sub frmOpciPodORadniku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resolves pending edits, by saving or asking, and removes the user's .rad file before the
        ' form goes away.
        BeforeSelectionChange()
    End Sub
    '
    Private Sub frmOpciPodORadniku_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops the global reference, so the next use must create a new form.
        actFormOpciPodORadniku = Nothing
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmOpciPodORadniku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(sender)
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Function SaveData() As Boolean
        On Error GoTo err_
        '--------------------------------------------------------------------------------------------------------
        Dim iIdx As Int32
        Dim bHasEviBroj As Boolean
        '------------------------------------------------------------------------------------------------------
        bHasEviBroj = Int32.TryParse(txtEviBroj.Text, iIdx)
        ' With no valid number nothing is written and False keeps butSpremi_Click from locking the
        ' form.
        If iIdx <= 0 Then Return False
        Dim Radnik As clsRadnik = actProject.Radnici(iIdx - 1)
        With Radnik
            .StvEviBroj = txtStvEviBroj.Text
            .Ime = txtIme.Text
            .Prezime = txtPrezime.Text
            .DatRodjenja = txtDatRodenja.Text
            .MjeRodjenja = txtMjeRodenja.Text
            .StrSprema = txtStrSprema.Text
            .DatZasRadOdnosa = txtDatZasRadOdnosa.Text
            .DatPreRadOdnosa = txtDatPreRadOdnosa.Text
            .NazRadMjesta = cmbNazRadMjesta.Text
            .OrgJedinica = cmbOrgJedinica.Text
            .Posao = cmbPosKojeRadObavlja.Text
        End With
        ' Writes the record back into the same slot of the collection.
        actProject.Radnici(iIdx - 1) = Radnik
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
        ' Notifies listeners for the item selected in iSelItem, then saves the worker by its
        ' 1-based number.
        actProject.Radnici.RaiseEvent_ActiveDataChanged(iSelItem)
        actProject.Radnici.SaveChanges(iIdx)
        ' IsChanged is set as a flag outside this form, beside the per-form DataChanged.
        IsChanged = True
        ' Ends interactive mode, so later text changes by code no longer mark the form dirty.
        actProject.InterMode = False
        Return True
        '---------------------------------------------------------------------------------------------------
err_:
        ' Any runtime error in the copy or save is shown with the method and form name, and False
        ' is returned so the form stays editable.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function
    '----------------------------------------------------------------------------------------------------------
    Public Function FillData() As Boolean
        On Error GoTo err_
        ' Pending edits to the record now shown are saved or discarded before the controls are
        ' overwritten.
        BeforeSelectionChange()
        ' No selection leaves the controls unchanged; Exit Function returns the default False.
        If iSelItem < 0 Then Exit Function
        '-----------------------------------------------------
        Dim Radnik As clsRadnik = actProject.Radnici(iSelItem)
        With Radnik
            ' The worker number is written formatted with IF3; SaveData parses it back to find the
            ' slot.
            txtEviBroj.Text = Format((.EviBroj), IF3)
            txtStvEviBroj.Text = .StvEviBroj
            txtIme.Text = .Ime
            txtPrezime.Text = .Prezime
            txtDatRodenja.Text = .DatRodjenja
            txtMjeRodenja.Text = .MjeRodjenja
            txtStrSprema.Text = .StrSprema
            txtDatZasRadOdnosa.Text = .DatZasRadOdnosa
            txtDatPreRadOdnosa.Text = .DatPreRadOdnosa
            ' Each combo's text is set to the stored value before its list is refilled from the
            ' database.
            cmbNazRadMjesta.Text = .NazRadMjesta
            actDataBase.RadMjesta.FillComboBox_NazRadMjesta(cmbNazRadMjesta)
            cmbOrgJedinica.Text = .OrgJedinica
            actDataBase.OrgJedinice.FillComboBox_OrgJedinica(cmbOrgJedinica)
            cmbPosKojeRadObavlja.Text = .Posao
            actDataBase.Poslovi.FillComboBox_PosKojeRadObavlja(cmbPosKojeRadObavlja)
            actProject.Radnici.FillListoBox_ProOsposobljavanja(lstProOsposobljavanja)
        End With
        Return True
        '------------------------------------------------------------------------------------------------------
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function
    '----------------------------------------------------------------------
    Public Function BeforeSelectionChange() As Boolean
        ' Only unsaved edits trigger a save or prompt; with AutoStoreData on they are saved
        ' without asking.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim sSysAns As Object
                ' Yes saves through the Save handler, No reloads nothing and just resets the form
                ' through the Cancel handler with a Nothing sender.
                sSysAns = (MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
                Select Case sSysAns
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
        ' Whether or not anything was saved, the .rad file named after the current user in the
        ' project folder is deleted if present.
        Dim sPath As String
        '------------------------------------------------------
        sPath = sbExtract(FileName, "\", True)
        If Dir(sPath & "\" & UserName & ".rad", FileAttribute.Normal) <> "" Then
            Kill(sPath & "\" & UserName & ".rad")
        End If
    End Function

End Class
