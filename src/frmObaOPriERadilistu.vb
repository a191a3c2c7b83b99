''' <summary>
''' A form that shows and edits one record of actProject.PriRadilista. It switches between a locked
''' view and an edit mode. butPromijeni or butDodaj unlock the fields, and butSpremi (through
''' SaveData) or butOdustani lock them again. Saving writes to the record whose number is in
''' txtEviBroj (index = number - 1), while FillData reads the record at the shared index
''' iSelPriGradilista. The change handlers set DataChanged only while actProject.InterMode is True
''' and butSpremi is enabled, and FillData holds InterMode False, so filling the fields from code
''' never counts as an edit. BeforeSelectionChange runs before every fill and on closing: it saves
''' or discards pending edits, then deletes a file named after UserName in the folder taken from
''' FileName.
''' </summary>
Public Class frmObaOPriERadilistu
    ''' <summary>
    ''' Dirty flag for the form. It is set only by user edits in edit mode and by entering edit
    ''' mode, and cleared by SaveData and butOdustani_Click. BeforeSelectionChange reads it to
    ''' decide whether to save, prompt or do nothing.
    ''' </summary>
    Dim DataChanged As Boolean = False

    Private Sub butAddOcjOspProJeOvlRadnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOcjOspProJeOvlRadnik.Click

        ' Closes the other worker form if it is open, and resets the global iSelData to -1 before
        ' opening frmOvlRadnik.
        If actFormOvlUstIliTrgDrustvo IsNot Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If
        actDBInput = "//OvlRadnici/OvlRadnik"
        If actFormOvlRadnik Is Nothing Then
            ' InterMode is held False while the new form is built and shown, and set True again
            ' afterwards.
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True

        End If
        ' An instance that is already open is reused and brought forward, so at most one
        ' frmOvlRadnik exists through this global.
        actFormOvlRadnik.BringToFront()


    End Sub
    Private Sub cmbOcjOspOvlRadnici_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOcjOspOvlRadnici.SelectedIndexChanged
        ' The global index is updated even when InterMode is False, so selections made from code
        ' still record it; only the dirty marking is gated.
        iSelData = cmbOcjOspOvlRadnici.SelectedIndex
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub

    ''' <summary>
    ''' Shared by all fifteen editable text boxes; txtEviBroj is not among them. butSpremi.Enabled
    ''' serves as the edit-mode test, so typing while the form is locked never marks it dirty.
    ''' </summary>
    Private Sub txtAdresa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdresa.TextChanged, txtVrstaRadova.TextChanged, txtBrojZaposlenika.TextChanged, txtDatPocRadova.TextChanged, txtPredRokRadova.TextChanged, txtIme1.TextChanged, txtPrezime1.TextChanged, txtDatRodenja1.TextChanged, txtZvanje1.TextChanged, txtZanimanje1.TextChanged, txtIme2.TextChanged, txtPrezime2.TextChanged, txtDatrodenja2.TextChanged, txtZvanje2.TextChanged, txtZanimanje2.TextChanged
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub
    
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iSelRadiliste As Integer
        ' Set True first, so edits made after unlocking are counted by the change handlers.
        actProject.InterMode = True
        ' TryParse leaves 0 for empty or non-numeric text, which falls through to the "not
        ' selected" message below.
        Integer.TryParse(txtEviBroj.Text, iSelRadiliste)
        If iSelRadiliste > 0 Then
            ' If the record is held elsewhere, Dir returns the first file in basedir matching
            ' *.OIR-4. Its name is split at "_" and "." to get the user and computer names for the
            ' message, and edit mode is not entered.
            If actProject.PriRadilista.CheckIsInUse(iSelRadiliste) Then
                Dim basedir, SearchedLine, GetName1, GetName2 As String
                basedir = sbExtract(FileName, "\", True)
                GetName2 = Dir(basedir & "\*.OIR-4")
                GetName1 = sbExtract(GetName2, "_", True)
                SearchedLine = sbExtract(GetName2, "_", False)
                GetName2 = sbExtract(SearchedLine, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & GetName2 & " na računalu " & GetName1)
                Exit Sub
            End If

            ' Only the fields are unlocked here; txtEviBroj stays read-only, so the record number
            ' cannot change while editing.
            Me.txtAdresa.ReadOnly = False
            Me.txtBrojZaposlenika.ReadOnly = False
            Me.txtDatPocRadova.ReadOnly = False
            Me.txtDatRodenja1.ReadOnly = False
            Me.txtDatrodenja2.ReadOnly = False
            Me.txtIme1.ReadOnly = False
            Me.txtIme2.ReadOnly = False
            Me.txtPredRokRadova.ReadOnly = False
            Me.txtPrezime1.ReadOnly = False
            Me.txtPrezime2.ReadOnly = False
            Me.txtVrstaRadova.ReadOnly = False
            Me.txtZanimanje1.ReadOnly = False
            Me.txtZanimanje2.ReadOnly = False
            Me.txtZvanje1.ReadOnly = False
            Me.txtZvanje2.ReadOnly = False
            Me.txtAdresa.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtBrojZaposlenika.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtDatPocRadova.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtDatRodenja1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtDatrodenja2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtIme1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtIme2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtPredRokRadova.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtPrezime1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtPrezime2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtVrstaRadova.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtZanimanje1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtZanimanje2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtZvanje1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtZvanje2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.cmbOcjOspOvlRadnici.Enabled = True
            Me.butAddOcjOspProJeOvlRadnik.Enabled = True
            ' Disabling butPromijeni is also how butDodaj_Click tells whether edit mode was
            ' actually reached.
            Me.butDodaj.Enabled = False
            Me.butPromijeni.Enabled = False
            Me.butSpremi.Enabled = True
            Me.butOdustani.Enabled = True
            ' Called only after CheckIsInUse passed, with the same record number.
            actProject.PriRadilista.MarkAsReadOnly(iSelRadiliste)
            ' butSpremi was just enabled, so this branch always runs. Entering edit mode therefore
            ' marks the form dirty at once, and BeforeSelectionChange will save or prompt even if
            ' nothing was typed.
            If Me.butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Radilište nije odabrano!", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' On a failed save the form stays in edit mode with DataChanged still True, so the user
        ' can correct the input and retry.
        If Not SaveData() Then Exit Sub
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False
        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.txtAdresa.ReadOnly = True
        Me.txtBrojZaposlenika.ReadOnly = True
        Me.txtDatPocRadova.ReadOnly = True
        Me.txtDatRodenja1.ReadOnly = True
        Me.txtDatrodenja2.ReadOnly = True
        Me.txtEviBroj.ReadOnly = True
        Me.txtIme1.ReadOnly = True
        Me.txtIme2.ReadOnly = True
        Me.txtPredRokRadova.ReadOnly = True
        Me.txtPrezime1.ReadOnly = True
        Me.txtPrezime2.ReadOnly = True
        Me.txtVrstaRadova.ReadOnly = True
        Me.txtZanimanje1.ReadOnly = True
        Me.txtZanimanje2.ReadOnly = True
        Me.txtZvanje1.ReadOnly = True
        Me.txtZvanje2.ReadOnly = True
        Me.butAddOcjOspProJeOvlRadnik.Enabled = False
        Me.txtAdresa.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojZaposlenika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPocRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatRodenja1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatrodenja2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtEviBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPredRokRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVrstaRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZvanje1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZvanje2.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbOcjOspOvlRadnici.Enabled = False
        ' Restoring the form colour removes the "unsaved" highlight set by the change handlers.
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iSelRadiliste As Integer
        ' The new record is added and selected first, then butPromijeni_Click runs the lock check
        ' and unlocks the fields for whatever number txtEviBroj then holds.
        DodajPriRadiliste()
        butPromijeni_Click(sender, e)
        Integer.TryParse(txtEviBroj.Text, iSelRadiliste)
        ' butPromijeni disabled means edit mode was entered, so saving stays available.
        If Not butPromijeni.Enabled Then butSpremi.Enabled = True
        ' Called with the parsed number, which is 0 when txtEviBroj is empty or not numeric.
        actProject.PriRadilista.SaveChanges(iSelRadiliste)
        If Me.butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub
    Private Sub DodajPriRadiliste()
        ' Appends a blank record, then refills MainForm's combo and selects its last item. For
        ' example, with 4 items after the refill, index 3 goes into both iSelCombo and
        ' iSelPriGradilista.
        actProject.PriRadilista.AddItem(New clsPriRadiliste())
        butSpremi.Enabled = True
        txtAdresa.Focus()
        With MainForm
            .FillItemsCombo()
            iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
            .cmbDescriptions.SelectedIndex = iSelCombo
            iSelPriGradilista = iSelCombo
        End With
    End Sub
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' Cleared before FillData, because FillData calls BeforeSelectionChange, which would
        ' otherwise prompt again for the edits being discarded. With sender Nothing (the call from
        ' BeforeSelectionChange) the fields are not reloaded, only locked.
        DataChanged = False
        If sender IsNot Nothing Then FillData()
        With Me
            .txtAdresa.ReadOnly = True
            .txtBrojZaposlenika.ReadOnly = True
            .txtDatPocRadova.ReadOnly = True
            .txtDatRodenja1.ReadOnly = True
            .txtDatrodenja2.ReadOnly = True
            .txtEviBroj.ReadOnly = True
            .txtIme1.ReadOnly = True
            .txtIme2.ReadOnly = True
            .txtPredRokRadova.ReadOnly = True
            .txtPrezime1.ReadOnly = True
            .txtPrezime2.ReadOnly = True
            .txtVrstaRadova.ReadOnly = True
            .txtZanimanje1.ReadOnly = True
            .txtZanimanje2.ReadOnly = True
            .txtZvanje1.ReadOnly = True
            .txtZvanje2.ReadOnly = True
            .butAddOcjOspProJeOvlRadnik.Enabled = False
            .txtAdresa.Cursor = System.Windows.Forms.Cursors.No
            .txtBrojZaposlenika.Cursor = System.Windows.Forms.Cursors.No
            .txtDatPocRadova.Cursor = System.Windows.Forms.Cursors.No
            .txtDatRodenja1.Cursor = System.Windows.Forms.Cursors.No
            .txtDatrodenja2.Cursor = System.Windows.Forms.Cursors.No
            .txtEviBroj.Cursor = System.Windows.Forms.Cursors.No
            .txtIme1.Cursor = System.Windows.Forms.Cursors.No
            .txtIme2.Cursor = System.Windows.Forms.Cursors.No
            .txtPredRokRadova.Cursor = System.Windows.Forms.Cursors.No
            .txtPrezime1.Cursor = System.Windows.Forms.Cursors.No
            .txtPrezime2.Cursor = System.Windows.Forms.Cursors.No
            .txtVrstaRadova.Cursor = System.Windows.Forms.Cursors.No
            .txtZanimanje1.Cursor = System.Windows.Forms.Cursors.No
            .txtZanimanje2.Cursor = System.Windows.Forms.Cursors.No
            .txtZvanje1.Cursor = System.Windows.Forms.Cursors.No
            .txtZvanje2.Cursor = System.Windows.Forms.Cursors.No
            .cmbOcjOspOvlRadnici.Enabled = False
            .butSpremi.BackColor = Me.BackColor
        End With
        ' Restores the locked-view button states, the same ones butSpremi_Click sets after a
        ' successful save.
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub frmObaOPriRadilistu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Refills the worker list each time the form gets focus, so workers added in frmOvlRadnik
        ' appear in the combo.
        FillComboBox_OvlRadnici(cmbOcjOspOvlRadnici)

    End Sub

    Private Sub frmObaOPriRadilistu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are saved or discarded here. The close itself is never cancelled, whatever
        ' the user answers.
        BeforeSelectionChange()

    End Sub

    Private Sub frmObaOPriRadilistu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so the next open creates a new instance.
        actFormObaOPrivRadilistu = Nothing
    End Sub

    Private Sub frmObaOPriRadilistu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HideOtherForms(sender)

    End Sub

    Public Function SaveData() As Boolean

        Try
            ' This local iSelData hides the global of the same name, so the combo handler's global
            ' value is not used here; the index is read again from the combo.
            Dim iSelData, iSelRadiliste As Integer
            Integer.TryParse(txtEviBroj.Text, iSelRadiliste)
            ' Record numbers are 1-based. For example, "003" parses to 3 and writes to
            ' PriRadilista(2); 0 or unparsable text returns False without a message.
            If iSelRadiliste <= 0 Then Return False
            ' CInt throws on an empty or non-numeric headcount. Nothing is written by then, and
            ' the Catch shows the error and returns False.
            Dim iMaxBrZaposlenih As Integer = CInt(Me.txtBrojZaposlenika.Text)
            With actProject.PriRadilista(iSelRadiliste - 1)
                .PunaAdresa = Me.txtAdresa.Text
                .VrsRadova = Me.txtVrstaRadova.Text
                .MaxBrZaposlenih = iMaxBrZaposlenih
                .DatPocRadova = Me.txtDatPocRadova.Text
                .RokIzvodjenja = Me.txtPredRokRadova.Text
                .Rukovoditelj.Ime = Me.txtIme1.Text
                .Rukovoditelj.Prezime = Me.txtPrezime1.Text
                .Rukovoditelj.DatRodjenja = Me.txtDatRodenja1.Text
                .Rukovoditelj.StrSprema = Me.txtZvanje1.Text
                .Rukovoditelj.NazRadMjesta = Me.txtZanimanje1.Text
                .Poslovodja.Ime = Me.txtIme2.Text
                .Poslovodja.Prezime = Me.txtPrezime2.Text
                .Poslovodja.DatRodjenja = Me.txtDatrodenja2.Text
                .Poslovodja.StrSprema = Me.txtZvanje2.Text
                .Poslovodja.NazRadMjesta = Me.txtZanimanje2.Text
                iSelData = Me.cmbOcjOspOvlRadnici.SelectedIndex
                ' If nothing is selected in the combo, or the database has no workers,
                ' ProOvlRadnik and Ovlastenici keep their previous values.
                If iSelData >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                    .ProOvlRadnik = actDataBase.OvlRadnici(iSelData)
                    ' The notice (CreatePR) prints the authorised persons of Ovlastenici: the one chosen here.
                    .Ovlastenici.Clear()
                    .Ovlastenici.Add(.ProOvlRadnik)
                End If

            End With

            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor
            ' The event is raised with the shared index iSelPriGradilista, while SaveChanges below
            ' gets the 1-based record number.
            actProject.PriRadilista.RaiseEvent_ActiveDataChanged(iSelPriGradilista)
            actProject.PriRadilista.SaveChanges(iSelRadiliste)
            ' InterMode is left False after saving; butPromijeni_Click sets it True again when
            ' editing resumes. IsChanged is a global flag.
            actProject.InterMode = False
            IsChanged = True
            Return True

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
            Return False
        End Try
    End Function

    Public Function FillData() As Boolean
        Try

            ' Runs first, so edits pending on the previously shown record are saved or discarded
            ' before its fields are overwritten.
            BeforeSelectionChange()
            ' An index outside 0 to Count - 1 returns False and leaves every field unchanged.
            If iSelPriGradilista < 0 Then Return False
            If iSelPriGradilista > actProject.PriRadilista.Count - 1 Then Return False
            ' Held False while filling, so the TextChanged and SelectedIndexChanged handlers do
            ' not mark the form dirty. It is set True again only on success.
            actProject.InterMode = False
            FillComboBox_OvlRadnici(cmbOcjOspOvlRadnici)

            Dim iSelRadiliste As Integer
            Integer.TryParse(txtEviBroj.Text, iSelRadiliste)
            With actProject.PriRadilista(iSelPriGradilista)
                txtEviBroj.Text = Format(.EviBroj, IF3)
                txtAdresa.Text = .PunaAdresa
                txtVrstaRadova.Text = .VrsRadova
                txtBrojZaposlenika.Text = CStr(.MaxBrZaposlenih)
                txtDatPocRadova.Text = .DatPocRadova
                txtPredRokRadova.Text = .RokIzvodjenja
                txtIme1.Text = .Rukovoditelj.Ime
                txtPrezime1.Text = .Rukovoditelj.Prezime
                txtDatRodenja1.Text = .Rukovoditelj.DatRodjenja
                txtZvanje1.Text = .Rukovoditelj.StrSprema
                txtZanimanje1.Text = .Rukovoditelj.NazRadMjesta
                txtIme2.Text = .Poslovodja.Ime
                txtPrezime2.Text = .Poslovodja.Prezime
                txtDatrodenja2.Text = .Poslovodja.DatRodjenja
                txtZvanje2.Text = .Poslovodja.StrSprema
                txtZanimanje2.Text = .Poslovodja.NazRadMjesta
                ' Setting Text selects the combo item with that exact text. If none matches,
                ' SelectedIndex stays -1 and the placeholder text is shown instead.
                cmbOcjOspOvlRadnici.Text = .ProOvlRadnik.Ime & " " & .ProOvlRadnik.Prezime
                If cmbOcjOspOvlRadnici.SelectedIndex < 0 Then cmbOcjOspOvlRadnici.Text = "Upisani ovlašteni radnici..."
            End With
            actProject.InterMode = True
            Return True

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
            Return False
        End Try
    End Function

    Public Function BeforeSelectionChange() As Boolean
        Dim Answer As Object
        Dim basedir, GetName2 As String

        If Me.DataChanged Then
            ' With AutoStoreData set, edits are saved without asking. Otherwise Yes saves and No
            ' discards through butOdustani_Click with sender Nothing, which locks the form without
            ' reloading it.
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Answer = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case Answer
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' Runs whether or not anything changed. Dir returns an empty string when no UserName.OIR-4
        ' file exists in the folder, and then nothing is deleted.
        basedir = sbExtract(FileName, "\", True)
        GetName2 = Dir(basedir & "\" & UserName & ".OIR-4")
        If Not GetName2 = "" Then Kill(basedir & "\" & UserName & ".OIR-4")

    End Function

End Class
