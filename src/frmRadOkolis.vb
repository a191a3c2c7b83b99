' Edits one clsRadOkolis record from actProject.RadOkolisi and its list of inspections
' (PodOIspitivanju), of which the controls show only the one selected in cmbOdaDatIspitivanja. The
' form opens read-only: butPromijeni_Click enters edit mode unless CheckIsInUse reports the record
' held elsewhere, and butSpremi_Click locks the controls again and writes them back through
' SaveData. butOdustani_Click drops the edits by reloading the record with FillData.
' BeforeSelectionChange runs before every reload and on closing: it saves or discards pending
' edits and deletes this user's .ro file. The DataChanged flag ties these steps together, and the
' mode is read from butPromijeni.Enabled, which is False only while editing.
Imports System.Windows.Forms

Public Class frmRadOkolis
    ''' <summary>
    ''' Set by the change handlers only while butSpremi is enabled, that is, in edit mode. SaveData
    ''' and butOdustani_Click clear it. BeforeSelectionChange, butAddDatIspitivanja_Click and
    ''' cmbOdaDatIspitivanja_Enter read it to decide whether the shown values must be stored first.
    ''' </summary>
    Dim DataChanged As Boolean = False

    ''' <summary>
    ''' One handler serves every text box, check box and radio button of the inspection, so any
    ''' change reapplies all five check-box/text-box pairs at once.
    ''' </summary>
    Private Sub txtNazRadProIliRadProstora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMikParametri.TextChanged, txtOsvijetljenost.TextChanged, chkbOsvijetljenost.CheckedChanged, txtAeroZagadenje.TextChanged, chkbZracenje.CheckedChanged, chkbMikParametri.CheckedChanged, chkbBuka.CheckedChanged, chkbAeroZagadenje.CheckedChanged, txtZracenje.TextChanged, txtBuka.TextChanged, rbDa.CheckedChanged, rbNe.CheckedChanged, txtNazIBrojIsprave.TextChanged
        ' butPromijeni is disabled only in edit mode, so the pairs follow their check boxes only
        ' then. Unchecking a box there empties its text box at once, and that empty text is what
        ' SaveData later stores.
        If Not butPromijeni.Enabled Then
            If chkbMikParametri.Checked Then
                txtMikParametri.ReadOnly = False
                txtMikParametri.BackColor = Color.White
                txtMikParametri.Cursor = Cursors.IBeam
            Else
                txtMikParametri.Text = ""
                txtMikParametri.ReadOnly = True
                txtMikParametri.BackColor = Color.OldLace
                txtMikParametri.Cursor = Cursors.No
            End If
            If chkbOsvijetljenost.Checked Then
                txtOsvijetljenost.ReadOnly = False
                txtOsvijetljenost.BackColor = Color.White
                txtOsvijetljenost.Cursor = Cursors.IBeam
            Else
                txtOsvijetljenost.Text = ""
                txtOsvijetljenost.ReadOnly = True
                txtOsvijetljenost.BackColor = Color.OldLace
                txtOsvijetljenost.Cursor = Cursors.No
            End If
            If chkbBuka.Checked Then
                txtBuka.ReadOnly = False
                txtBuka.BackColor = Color.White
                txtBuka.Cursor = Cursors.IBeam
            Else
                txtBuka.Text = ""
                txtBuka.ReadOnly = True
                txtBuka.BackColor = Color.OldLace
                txtBuka.Cursor = Cursors.No
            End If
            If chkbAeroZagadenje.Checked Then
                txtAeroZagadenje.ReadOnly = False
                txtAeroZagadenje.BackColor = Color.White
                txtAeroZagadenje.Cursor = Cursors.IBeam
            Else
                txtAeroZagadenje.Text = ""
                txtAeroZagadenje.ReadOnly = True
                txtAeroZagadenje.BackColor = Color.OldLace
                txtAeroZagadenje.Cursor = Cursors.No
            End If
            If chkbZracenje.Checked Then
                txtZracenje.ReadOnly = False
                txtZracenje.BackColor = Color.White
                txtZracenje.Cursor = Cursors.IBeam
            Else
                txtZracenje.Text = ""
                txtZracenje.ReadOnly = True
                txtZracenje.BackColor = Color.OldLace
                txtZracenje.Cursor = Cursors.No
            End If
        End If

        ' Changes made while actProject.InterMode is False never mark the form dirty. Programmatic
        ' loads can then refill the controls without asking later whether to save.
        If Not actProject.InterMode Then Exit Sub

        ' While butSpremi is disabled (read-only mode), changes are ignored. In edit mode they set
        ' DataChanged, and the SkyBlue Save button shows there is something unsaved.
        If Me.butSpremi.Enabled Then

            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue

        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iRes As Integer
        ' TryParse leaves iRes at 0 for empty or non-numeric text, so such text falls through to
        ' the "not selected" message below.
        Dim RetVal As Integer = CInt(Int32.TryParse(txtEviBroj.Text, iRes))
        If iRes > 0 Then

            ' A record held by another session is not opened for editing. The holder's names are
            ' only looked up for the message.
            If actProject.RadOkolisi.CheckIsInUse(iRes) Then
                Dim strDir, strFile As String
                Dim MyString As String
                Dim strComp, strUser As String

                ' The first .ro file that Dir finds under the path derived from FileName supplies
                ' the names. sbExtract splits that file name at "_" to get strComp and the
                ' remaining part, and splits the remaining part at "." to get strUser.
                MyString = sbExtract(FileName, "\", True)
                strFile = Dir(MyString & "\*.ro")
                strComp = sbExtract(strFile, "_", True)

                strDir = sbExtract(strFile, "_", False)
                strUser = sbExtract(strDir, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & strUser & " na računalu " & strComp)
                Exit Sub
            End If

            txtNazRadProIliRadProstora.ReadOnly = False
            cmbLokacija.Enabled = True
            cmbAdresa.Enabled = True
            txtDatPocRadKojiUvjeIspitivanje.ReadOnly = False
            chkbMikParametri.Enabled = True
            ' Each text box is opened only when its check box is already ticked, which matches the
            ' rule the shared change handler applies afterwards.
            If chkbMikParametri.Checked Then
                txtMikParametri.ReadOnly = False
                txtMikParametri.BackColor = Color.White
                txtMikParametri.Cursor = Cursors.IBeam
            End If
            chkbOsvijetljenost.Enabled = True
            If chkbOsvijetljenost.Checked Then
                txtOsvijetljenost.ReadOnly = False
                txtOsvijetljenost.BackColor = Color.White
                txtOsvijetljenost.Cursor = Cursors.IBeam
            End If
            chkbBuka.Enabled = True
            If chkbBuka.Checked Then
                txtBuka.ReadOnly = False
                txtBuka.BackColor = Color.White
                txtBuka.Cursor = Cursors.IBeam
            End If
            chkbAeroZagadenje.Enabled = True
            If chkbAeroZagadenje.Checked Then
                txtAeroZagadenje.ReadOnly = False
                txtAeroZagadenje.BackColor = Color.White
                txtAeroZagadenje.Cursor = Cursors.IBeam
            End If
            chkbZracenje.Enabled = True
            If chkbZracenje.Checked Then
                txtZracenje.ReadOnly = False
                txtZracenje.BackColor = Color.White
                txtZracenje.Cursor = Cursors.IBeam
            End If
            cmbOvlUstIliTrgDrustvo.Enabled = True
            txtNazIBrojIsprave.ReadOnly = False
            rbDa.Enabled = True
            rbNe.Enabled = True
            txtDatPonIspitivanja.ReadOnly = False
            butAddOvlUstTrgDrustvo.Enabled = True
            butAddDatIspitivanja.Enabled = True
            butDelDatIspitivanja.Enabled = True
            cmbOdaDatIspitivanja.Enabled = True
            txtNazIBrojIsprave.ReadOnly = False
            cmbOsobaKojaJeUpiPodatke.Enabled = True
            butAddOsobaKojaJeUpiPodatke.Enabled = True
            txtNapomena.ReadOnly = False

            txtDatPocRadKojiUvjeIspitivanje.Cursor = Cursors.IBeam
            txtDatPocRadKojiUvjeIspitivanje.Cursor = Cursors.IBeam
            txtNazRadProIliRadProstora.Cursor = Cursors.IBeam
            cmbLokacija.Cursor = Cursors.IBeam
            txtNazIBrojIsprave.Cursor = Cursors.IBeam
            txtDatPonIspitivanja.Cursor = Cursors.IBeam
            txtNazIBrojIsprave.Cursor = Cursors.IBeam
            txtNapomena.Cursor = Cursors.IBeam

            txtNazRadProIliRadProstora.Focus()

            ' The button states encode the mode the other handlers test. With butPromijeni
            ' disabled, the change handler syncs the pairs, and with butSpremi enabled, changes
            ' mark the form dirty.
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True

            ' Called only after CheckIsInUse returned False, for the same evidence number iRes.
            actProject.RadOkolisi.MarkAsReadOnly(iRes)

            ' butSpremi was enabled just above, so entering edit mode always marks the form dirty.
            ' Leaving the record afterwards therefore always goes through BeforeSelectionChange's
            ' save-or-discard step, even when nothing was typed.
            If Me.butSpremi.Enabled Then

                DataChanged = True
                Me.butSpremi.BackColor = Color.SkyBlue

            End If

        Else
            MsgBox("Radni okoliš nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Steps run in this order: lock the controls, return the buttons to read-only mode, register
    ''' the typed location and address in actDataBase, and only then write the record with SaveData.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtNazRadProIliRadProstora.ReadOnly = True
        cmbLokacija.Enabled = False
        cmbAdresa.Enabled = False
        txtDatPocRadKojiUvjeIspitivanje.ReadOnly = True
        butAddDatIspitivanja.Enabled = False
        butDelDatIspitivanja.Enabled = False
        cmbOdaDatIspitivanja.Enabled = False
        chkbMikParametri.Enabled = False
        txtMikParametri.ReadOnly = True
        txtMikParametri.BackColor = Color.OldLace
        txtMikParametri.Cursor = Cursors.No
        chkbOsvijetljenost.Enabled = False
        txtOsvijetljenost.ReadOnly = True
        txtOsvijetljenost.BackColor = Color.OldLace
        txtOsvijetljenost.Cursor = Cursors.No
        chkbBuka.Enabled = False
        txtBuka.ReadOnly = True
        txtBuka.BackColor = Color.OldLace
        txtBuka.Cursor = Cursors.No
        chkbAeroZagadenje.Enabled = False
        txtAeroZagadenje.ReadOnly = True
        txtAeroZagadenje.BackColor = Color.OldLace
        txtAeroZagadenje.Cursor = Cursors.No
        chkbZracenje.Enabled = False
        txtZracenje.ReadOnly = True
        txtZracenje.BackColor = Color.OldLace
        txtZracenje.Cursor = Cursors.No
        cmbOvlUstIliTrgDrustvo.Enabled = False
        txtNazIBrojIsprave.ReadOnly = True
        rbDa.Enabled = False
        rbNe.Enabled = False
        txtDatPonIspitivanja.ReadOnly = True

        txtNazRadProIliRadProstora.Cursor = Cursors.No
        cmbLokacija.Cursor = Cursors.No
        txtDatPocRadKojiUvjeIspitivanje.Cursor = Cursors.No

        txtNazIBrojIsprave.Cursor = Cursors.No
        txtDatPonIspitivanja.Cursor = Cursors.No
        txtNazIBrojIsprave.Cursor = Cursors.No
        txtNapomena.Cursor = Cursors.No

        butAddOvlUstTrgDrustvo.Enabled = False
        txtNazIBrojIsprave.ReadOnly = True
        cmbOsobaKojaJeUpiPodatke.Enabled = False
        butAddOsobaKojaJeUpiPodatke.Enabled = False
        txtNapomena.ReadOnly = True
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' The typed location and address are added to their lists before saving, so the combos can
        ' offer them the next time frmRadOkolis_Enter refills them.
        actDataBase.Lokacije.AddToDatabase(cmbLokacija.Text)
        actDataBase.Adrese.AddToDatabase(cmbAdresa.Text)
        SaveData()
    End Sub

    ''' <summary>
    ''' New records are created only when actInput is "//RadOkolis". For any other value, the rest
    ''' still runs against whatever item ends up selected.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Select Case actInput
            Case "//RadOkolis"
                With actProject.RadOkolisi
                    Dim RadOkolis As New clsRadOkolis
                    RadOkolis.OrgJedinica = sOrgUnit
                    .AddItem(RadOkolis)
                End With

        End Select

        With MainForm
            .FillItemsCombo()
            ' Selects the last entry of MainForm's list as the new record. This holds only while
            ' FillItemsCombo lists records in the order AddItem stores them.
            iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
            .cmbDescriptions.SelectedIndex = iSelCombo
            iSelRadOkoItem = iSelCombo
        End With

        ' Opening the new record goes through the same path as the Change button. The lock check
        ' and the switch to edit mode therefore apply to new records too.
        butPromijeni_Click(sender, e)
        Dim iRes As Integer
        Int32.TryParse(txtEviBroj.Text, iRes)
        ' When txtEviBroj still holds no positive number, butPromijeni_Click only showed its
        ' message. These controls are then opened directly.
        If iRes <= 0 Then
            txtNazRadProIliRadProstora.ReadOnly = False
            cmbLokacija.Enabled = True
            cmbAdresa.Enabled = True
            chkbMikParametri.Enabled = True
            chkbOsvijetljenost.Enabled = True
            chkbBuka.Enabled = True
            chkbAeroZagadenje.Enabled = True
            chkbZracenje.Enabled = True
            cmbOvlUstIliTrgDrustvo.Enabled = True
            cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
            butAddOvlUstTrgDrustvo.Enabled = True
            txtNazIBrojIsprave.ReadOnly = False
            rbDa.Enabled = True
            rbNe.Enabled = True
            txtDatPonIspitivanja.ReadOnly = False
            If Me.butSpremi.Enabled Then

                DataChanged = True
                Me.butSpremi.BackColor = Color.SkyBlue

            End If
        End If
        ' A new record that another user holds stays as butPromijeni_Click left it, neither opened
        ' for editing nor stored.
        If iRes > 0 And butPromijeni.Enabled Then Exit Sub
        ' Reached for a record that did not parse (iRes not above 0) or for one that
        ' butPromijeni_Click opened for editing.
        butSpremi.Enabled = True
        txtNazRadProIliRadProstora.Focus()
        actProject.RadOkolisi.SaveChanges(iRes)
    End Sub

    ''' <summary>
    ''' Only one helper input form is kept open at a time. Each form that gets closed also resets
    ''' the shared selection iSelData to -1, and in VB the colon makes that reset part of the
    ''' one-line If.
    ''' </summary>
    Private Sub butAddOsobaKojaJeUpiPodatke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOsobaKojaJeUpiPodatke.Click
        If actFormOvlUstIliTrgDrustvo IsNot Nothing Then actFormOvlUstIliTrgDrustvo.Close() : iSelData = -1
        If actFormEviRadnik IsNot Nothing Then actFormEviRadnik.Close() : iSelData = -1

        actDBInput = "//OvlRadnici/OvlRadnik"
        If actFormOvlRadnik Is Nothing Then
            ' actDataBase.InterMode is switched off while the helper form is built and shown, so
            ' its loading is not taken for user input, then switched back on.
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik
            ' Parented to this form's own MDI parent, while butAddOvlUstTrgDrustvo_Click parents
            ' its helper to MainForm.
            actFormOvlRadnik.MdiParent = MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If

        ' Runs whether the form was just created or already open, so a second click just raises
        ' the existing form.
        actFormOvlRadnik.BringToFront()
    End Sub

    Private Sub cmbOsobaKojaJeUpiPodatke_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOsobaKojaJeUpiPodatke.SelectedIndexChanged
        ' The shared iSelData is updated before the InterMode test, so programmatic selections are
        ' recorded too. They just don't mark the form dirty.
        iSelData = cmbOsobaKojaJeUpiPodatke.SelectedIndex

        If Not actProject.InterMode Then Exit Sub
        If Me.butSpremi.Enabled Then

            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue

        End If
    End Sub

    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        If actFormOvlRadnik IsNot Nothing Then actFormOvlRadnik.Close() : iSelData = -1
        If actFormEviRadnik IsNot Nothing Then actFormEviRadnik.Close() : iSelData = -1

        ' actDBInput tells the helper form which database section it works on. It has to be set
        ' before the form is created.
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"
        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If

        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub

    Private Sub cmbOvlUstIliTrgDrustvo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOvlUstIliTrgDrustvo.SelectedIndexChanged
        ' Same pattern as cmbOsobaKojaJeUpiPodatke_SelectedIndexChanged: remember the index in
        ' iSelData, then mark dirty only in interactive edit mode.
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex

        If Not actProject.InterMode Then Exit Sub
        If Me.butSpremi.Enabled Then

            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue

        End If
    End Sub

    ''' <summary>
    ''' Refilled every time the form gains focus, so entries added meanwhile through the helper
    ''' forms appear without reopening it.
    ''' </summary>
    Private Sub frmRadOkolis_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
        FillComboBox_OvlRadnici(cmbOsobaKojaJeUpiPodatke)
        FillComboBox_Lokacije(cmbLokacija)
        FillComboBox_MjestaAdrese(cmbAdresa)

    End Sub

    Private Sub frmRadOkolis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Gives the user the chance to save pending edits and removes this user's .ro file before
        ' the form goes away.
        BeforeSelectionChange()
    End Sub

    Private Sub frmRadOkolis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the global reference lets the next request create a fresh form instead of
        ' reusing a disposed one.
        actFormRadOkolis = Nothing
    End Sub

    ''' <summary>
    ''' Copies the controls into the record whose evidence number is in txtEviBroj, then pushes it
    ''' through SaveChanges. It returns False when txtEviBroj holds no positive number. Any runtime
    ''' error jumps to PROC_ERR, which reports the error in a box titled with the form name and also
    ''' returns False.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo PROC_ERR
        Dim RadOkolis As clsRadOkolis
        Dim iRes As Integer
        Dim RetVal As Integer = CInt(Int32.TryParse(txtEviBroj.Text, iRes))
        If iRes <= 0 Then Exit Function

        ' The record is found by position iRes - 1 (evidence number 3 is item 2), while FillData
        ' and the inspection handlers use iSelRadOkoItem. Both must point at the same record.
        RadOkolis = actProject.RadOkolisi(iRes - 1)

        With RadOkolis
            .NazRadProIliRadProstora = txtNazRadProIliRadProstora.Text
            .Lokacija = cmbLokacija.Text
            .Adresa = cmbAdresa.Text
            .DatPocRada = txtDatPocRadKojiUvjeIspitivanje.Text
            ' Only the inspection selected in cmbOdaDatIspitivanja is written. With none selected,
            ' only the room name, location, address and start date are stored.
            Dim iIndGod As Integer = cmbOdaDatIspitivanja.SelectedIndex
            If iIndGod >= 0 Then
                With .PodOIspitivanju(iIndGod)
                    .Opis1 = cmbOdaDatIspitivanja.Text
                    .chkbMikParametri = chkbMikParametri.Checked
                    .MikParametri = txtMikParametri.Text
                    .chkbOsvijetljenost = chkbOsvijetljenost.Checked
                    .Osvijetljenost = txtOsvijetljenost.Text
                    .chkbBuka = chkbBuka.Checked
                    .Buka = txtBuka.Text
                    .chkbAeroZagadenje = chkbAeroZagadenje.Checked
                    .AeroZagadenje = txtAeroZagadenje.Text
                    .chkbZracenje = chkbZracenje.Checked
                    .Zracenje = txtZracenje.Text
                    .NazOvlUstTrgDruKojeJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                    .NazIBrojIsprave = txtNazIBrojIsprave.Text
                    .Ne = rbNe.Checked
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .Napomena = txtNapomena.Text
                    .NazIBrojIsprave = txtNazIBrojIsprave.Text
                    ' The two placeholder texts mean no person was picked, and the stored person
                    ' is then left unchanged. Otherwise the text is split at " " into its first
                    ' part, stored as Ime, and its second part, stored as Prezime.
                    If cmbOsobaKojaJeUpiPodatke.Text <> "Upisani radnici..." AndAlso cmbOsobaKojaJeUpiPodatke.Text <> "Upisani ovlašteni radnici..." Then
                        .OsobaKojaJeUpiPodatke.Ime = sbExtract(cmbOsobaKojaJeUpiPodatke.Text, " ", True)
                        .OsobaKojaJeUpiPodatke.Prezime = sbExtract(cmbOsobaKojaJeUpiPodatke.Text, " ", False)
                    End If

                End With
            End If
        End With

        ' The edited object is stored back at the same position before the change event is raised
        ' and SaveChanges runs.
        actProject.RadOkolisi(iRes - 1) = RadOkolis
        DataChanged = False
        ' Restores the Save button's normal color, taken from butDodaj, to show that nothing is
        ' pending.
        Me.butSpremi.BackColor = butDodaj.BackColor
        actProject.RadOkolisi.RaiseEvent_ActiveDataChanged(iSelRadOkoItem)
        actProject.RadOkolisi.SaveChanges(iRes)
        ' Marks the project as modified in the global IsChanged flag, which
        ' butDelDatIspitivanja_Click also sets.
        IsChanged = True
        Return True
PROC_ERR:
        MsgBox(Err.Description, MsgBoxStyle.Critical + vbOKOnly, "SaveData " & Me.Name.ToString)
        Return False
    End Function

    ''' <summary>
    ''' Loads the record at iSelRadOkoItem into the controls. It runs BeforeSelectionChange first,
    ''' so edits on the record still shown are saved or dropped before being overwritten. It returns
    ''' False when no record is selected or on a runtime error, which is reported the same way as in
    ''' SaveData.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo PROC_ERR
        Dim RadOkolis As clsRadOkolis
        Dim iRes As Integer
        Dim RetVal As Integer = CInt(Int32.TryParse(txtEviBroj.Text, iRes))

        Me.BeforeSelectionChange()
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
        FillComboBox_OvlRadnici(cmbOsobaKojaJeUpiPodatke)
        FillComboBox_Lokacije(cmbLokacija)
        FillComboBox_MjestaAdrese(cmbAdresa)
        ' The combos are refilled even when no record is selected. Only the record fields are
        ' skipped.
        If iSelRadOkoItem < 0 Then Exit Function
        RadOkolis = actProject.RadOkolisi(iSelRadOkoItem)

        With RadOkolis

            ' txtEviBroj must be set before FillOdaDatIspitivanjaCombo runs, because that method
            ' locates the record by this text, not by iSelRadOkoItem.
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtNazRadProIliRadProstora.Text = .NazRadProIliRadProstora
            cmbLokacija.Text = .Lokacija
            cmbAdresa.Text = .Adresa
            txtDatPocRadKojiUvjeIspitivanje.Text = .DatPocRada
            If cmbOsobaKojaJeUpiPodatke.SelectedIndex < 0 Then cmbOsobaKojaJeUpiPodatke.Text = "Upisani ovlašteni radnici..."
            ' Selects the last inspection. That selection already loads it through
            ' cmbOdaDatIspitivanja_SelectedIndexChanged, and the block below then loads the same
            ' inspection again.
            FillOdaDatIspitivanjaCombo()

            Dim iIndGod As Integer = cmbOdaDatIspitivanja.SelectedIndex
            If iIndGod >= 0 Then
                With .PodOIspitivanju(iIndGod)
                    cmbOdaDatIspitivanja.Text = .Opis1
                    chkbMikParametri.Checked = .chkbMikParametri
                    txtMikParametri.Text = .MikParametri
                    chkbOsvijetljenost.Checked = .chkbOsvijetljenost
                    txtOsvijetljenost.Text = .Osvijetljenost
                    chkbBuka.Checked = .chkbBuka
                    txtBuka.Text = .Buka
                    chkbAeroZagadenje.Checked = .chkbAeroZagadenje
                    txtAeroZagadenje.Text = .AeroZagadenje
                    chkbZracenje.Checked = .chkbZracenje
                    txtZracenje.Text = .Zracenje
                    cmbOvlUstIliTrgDrustvo.Text = .NazOvlUstTrgDruKojeJeObaIspitivanje
                    txtNazIBrojIsprave.Text = .NazIBrojIsprave
                    ' Only Ne is stored, so a False value always selects rbDa. The pair can never
                    ' come back with neither button checked.
                    If .Ne Then
                        rbNe.Checked = True
                    Else
                        rbDa.Checked = True
                    End If
                    txtDatPonIspitivanja.Text = .DatPonIspitivanja
                    txtNapomena.Text = .Napomena
                    txtNazIBrojIsprave.Text = .NazIBrojIsprave
                    ' Joins first and last name with a space, the form SaveData splits again at
                    ' its first space.
                    cmbOsobaKojaJeUpiPodatke.Text = .OsobaKojaJeUpiPodatke.Ime & " " & .OsobaKojaJeUpiPodatke.Prezime

                End With
            End If
        End With

        Return True
PROC_ERR:
        MsgBox(Err.Description, MsgBoxStyle.Critical + vbOKOnly, "FillData " & Me.Name.ToString)
        Return False
    End Function

    ''' <summary>
    ''' Always returns the default False. Pending edits are stored when actProject.AutoStoreData is
    ''' set; otherwise the user is asked. No stores them and Yes discards them. Closing the box
    ''' without a choice matches neither case and leaves DataChanged set.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        Dim MyString As String
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim iAns
                iAns = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case iAns
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Passing Nothing as sender makes butOdustani_Click skip its own
                        ' BeforeSelectionChange and FillData calls. Without that, the two would
                        ' call each other again.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' Runs whether or not anything was pending. This user's .ro file, named after UserName, is
        ' deleted if Dir finds it, so every reload or close clears it.
        MyString = sbExtract(FileName, "\", True)
        If Dir(MyString & "\" & UserName & ".ro") <> "" Then Kill(MyString & "\" & UserName & ".ro")
    End Function

    Private Sub frmRadOkolis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Passes this form to HideOtherForms when it first loads.
        HideOtherForms(sender)
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' Clearing DataChanged first makes the BeforeSelectionChange call below skip its save
        ' prompt and only delete the .ro file. FillData then reloads the stored values over the
        ' edits.
        DataChanged = False
        ' A Nothing sender means the call came from BeforeSelectionChange, which has already done
        ' both steps.
        If sender IsNot Nothing Then BeforeSelectionChange()
        If sender IsNot Nothing Then FillData()
        txtNazRadProIliRadProstora.ReadOnly = True
        cmbLokacija.Enabled = False
        cmbAdresa.Enabled = False
        txtDatPocRadKojiUvjeIspitivanje.ReadOnly = True
        butAddDatIspitivanja.Enabled = False
        butDelDatIspitivanja.Enabled = False
        cmbOdaDatIspitivanja.Enabled = False
        chkbMikParametri.Enabled = False
        txtMikParametri.ReadOnly = True
        txtMikParametri.BackColor = Color.OldLace
        txtMikParametri.Cursor = Cursors.No
        chkbOsvijetljenost.Enabled = False
        txtOsvijetljenost.ReadOnly = True
        txtOsvijetljenost.BackColor = Color.OldLace
        txtOsvijetljenost.Cursor = Cursors.No
        chkbBuka.Enabled = False
        txtBuka.ReadOnly = True
        txtBuka.BackColor = Color.OldLace
        txtBuka.Cursor = Cursors.No
        chkbAeroZagadenje.Enabled = False
        txtAeroZagadenje.ReadOnly = True
        txtAeroZagadenje.BackColor = Color.OldLace
        txtAeroZagadenje.Cursor = Cursors.No
        chkbZracenje.Enabled = False
        txtZracenje.ReadOnly = True
        txtZracenje.BackColor = Color.OldLace
        txtZracenje.Cursor = Cursors.No
        cmbOvlUstIliTrgDrustvo.Enabled = False
        txtNazIBrojIsprave.ReadOnly = True
        rbDa.Enabled = False
        rbNe.Enabled = False
        txtDatPonIspitivanja.ReadOnly = True

        txtNazRadProIliRadProstora.Cursor = Cursors.No
        cmbLokacija.Cursor = Cursors.No
        cmbAdresa.Cursor = Cursors.No
        txtDatPocRadKojiUvjeIspitivanje.Cursor = Cursors.No

        txtNazIBrojIsprave.Cursor = Cursors.No
        txtDatPonIspitivanja.Cursor = Cursors.No
        txtNazIBrojIsprave.Cursor = Cursors.No
        txtNapomena.Cursor = Cursors.No

        butAddOvlUstTrgDrustvo.Enabled = False
        txtNazRadProIliRadProstora.Focus()
        txtNazIBrojIsprave.ReadOnly = True
        cmbOsobaKojaJeUpiPodatke.Enabled = False
        butAddOsobaKojaJeUpiPodatke.Enabled = False
        txtNapomena.ReadOnly = True
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' Uses the form's own BackColor, while SaveData uses butDodaj's color to clear the
        ' highlight.
        butSpremi.BackColor = BackColor
    End Sub

    ''' <summary>
    ''' Adds an inspection to the record whose evidence number is in txtEviBroj, so a record must be
    ''' shown. Cancelling or leaving the input box empty adds nothing.
    ''' </summary>
    Private Sub butAddDatIspitivanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddDatIspitivanja.Click

        Dim clsOkolis As clsRadOkolis
        Dim iRes As Integer
        Dim tmp As New clsOkolisIspitivanje

        Int32.TryParse(txtEviBroj.Text, iRes)

        With tmp

            .Opis1 = InputBox("Unesi datum ispitivanja")

            If .Opis1 = "" Then Exit Sub
            Dim datum As Date
            ' A date that parses gets a follow-up date 730 days later, about two years. An OA date
            ' value d becomes d + 730. Text that does not parse is still added as the description,
            ' with no follow-up date set.
            If Date.TryParse(.Opis1, datum) Then
                Dim _newDate As Double = datum.ToOADate + 730
                .DatPonIspitivanja = Date.FromOADate(_newDate)
            End If

        End With

        ' The shown inspection is stored first, because refilling the combo below loads the new one.
        If DataChanged Then SaveData()
        clsOkolis = actProject.RadOkolisi(iRes - 1)

        With clsOkolis

            ' The first inspection of a record creates the list.
            If clsOkolis.PodOIspitivanju Is Nothing Then clsOkolis.PodOIspitivanju = New clsOkolisIspitivanja

            clsOkolis.PodOIspitivanju.Add(tmp)

            actProject.RadOkolisi(iRes - 1) = clsOkolis
        End With
        ' Deleting the last inspection disabled these; the new one needs them again.
        butDelDatIspitivanja.Enabled = True
        chkbMikParametri.Enabled = True
        chkbOsvijetljenost.Enabled = True
        chkbBuka.Enabled = True
        chkbAeroZagadenje.Enabled = True
        chkbZracenje.Enabled = True
        cmbOvlUstIliTrgDrustvo.Enabled = True
        butAddOvlUstTrgDrustvo.Enabled = True
        cmbOsobaKojaJeUpiPodatke.Enabled = True
        butAddOsobaKojaJeUpiPodatke.Enabled = True
        ' Refilling selects the last item, which is the inspection just added, and loads it into
        ' the controls.
        FillOdaDatIspitivanjaCombo()

    End Sub

    ''' <summary>
    ''' Rebuilds the inspection list of the record whose evidence number is in txtEviBroj and clears
    ''' the per-inspection fields. The fields are cleared first, so an empty list leaves them blank
    ''' rather than showing the previous inspection.
    ''' </summary>
    Private Sub FillOdaDatIspitivanjaCombo()

        cmbOdaDatIspitivanja.Items.Clear()
        cmbOdaDatIspitivanja.Text = ""
        cmbOvlUstIliTrgDrustvo.Text = ""
        txtNazIBrojIsprave.Text = ""
        txtDatPonIspitivanja.Text = ""
        cmbOsobaKojaJeUpiPodatke.Text = "Upisani radnici..."
        cmbOsobaKojaJeUpiPodatke.SelectedIndex = -1

        Dim tmp As clsOkolisIspitivanje
        Dim RadOkolis As clsRadOkolis
        Dim iRes As Integer

        Dim RetVal As Integer = CInt(Int32.TryParse(txtEviBroj.Text, iRes))
        RadOkolis = actProject.RadOkolisi(iRes - 1)

        If Not RadOkolis.PodOIspitivanju Is Nothing Then
            ' Items are listed in stored order, so a combo index is also the index into
            ' PodOIspitivanju. SaveData, FillData and the delete handler rely on this.
            For Each tmp In RadOkolis.PodOIspitivanju
                cmbOdaDatIspitivanja.Items.Add(tmp.Opis1)
            Next tmp
            ' Selects the last inspection; with an empty list this is -1, so nothing is selected.
            ' Any real selection fires cmbOdaDatIspitivanja_SelectedIndexChanged, which loads that
            ' inspection.
            cmbOdaDatIspitivanja.SelectedIndex = cmbOdaDatIspitivanja.Items.Count - 1
            If cmbOdaDatIspitivanja.Items.Count > 0 Then
                ' Only Enabled is set here. Whether the boxes can be typed in still depends on
                ' ReadOnly, which the edit mode and the check boxes control.
                txtMikParametri.Enabled = True
                txtOsvijetljenost.Enabled = True
                txtBuka.Enabled = True
                txtAeroZagadenje.Enabled = True
                txtZracenje.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes the inspection selected in the combo from the record at iSelRadOkoItem, after a
    ''' Yes/No confirmation.
    ''' </summary>
    Private Sub butDelDatIspitivanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelDatIspitivanja.Click
        Dim actOkolis_Client As clsRadOkolis
        Dim index As Integer
        actOkolis_Client = actProject.RadOkolisi(iSelRadOkoItem)
        index = cmbOdaDatIspitivanja.SelectedIndex
        If index >= 0 Then
            Select Case MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Case MsgBoxResult.Yes
                    actOkolis_Client.PodOIspitivanju.RemoveAt(index)
                    ' With no inspection left, there is nothing to describe, so all per-inspection
                    ' controls are disabled. butAddDatIspitivanja_Click enables them again.
                    If actOkolis_Client.PodOIspitivanju.Count = 0 Then

                        butDelDatIspitivanja.Enabled = False
                        chkbMikParametri.Enabled = False
                        chkbOsvijetljenost.Enabled = False
                        chkbBuka.Enabled = False
                        chkbAeroZagadenje.Enabled = False
                        chkbZracenje.Enabled = False
                        txtMikParametri.Enabled = False
                        txtOsvijetljenost.Enabled = False
                        txtBuka.Enabled = False
                        txtAeroZagadenje.Enabled = False
                        txtZracenje.Enabled = False
                        cmbOvlUstIliTrgDrustvo.Enabled = False
                        butAddOvlUstTrgDrustvo.Enabled = False
                        cmbOsobaKojaJeUpiPodatke.Enabled = False
                        butAddOsobaKojaJeUpiPodatke.Enabled = False
                    End If
                    IsChanged = True
                    ' The list is rebuilt, so the last remaining inspection becomes selected and
                    ' shown.
                    FillOdaDatIspitivanjaCombo()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The controls hold only the selected inspection, so the shown one is stored before another
    ''' can be picked.
    ''' </summary>
    Private Sub cmbOdaDatIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOdaDatIspitivanja.Enter
        If DataChanged Then SaveData()
    End Sub

    ''' <summary>
    ''' Shows inspection i of the record at iSelRadOkoItem. Each check box is set before its text
    ''' box, because checking fires the shared change handler, which in edit mode empties the text
    ''' box of an unchecked pair. The text loaded afterwards then survives.
    ''' </summary>
    Private Sub cmbOdaDatIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOdaDatIspitivanja.SelectedIndexChanged
        Dim actOkolis_Client As clsRadOkolis
        actOkolis_Client = actProject.RadOkolisi(iSelRadOkoItem)
        With actOkolis_Client
            Dim i As Integer = cmbOdaDatIspitivanja.SelectedIndex
            If i >= 0 Then
                With .PodOIspitivanju.Item(i)
                    If .chkbMikParametri = True Then
                        chkbMikParametri.Checked = True
                    Else
                        chkbMikParametri.Checked = False

                    End If
                    txtMikParametri.Text = .MikParametri
                    If .chkbOsvijetljenost = True Then
                        chkbOsvijetljenost.Checked = True
                    Else
                        chkbOsvijetljenost.Checked = False

                    End If
                    txtOsvijetljenost.Text = .Osvijetljenost
                    If .chkbBuka = True Then
                        chkbBuka.Checked = True
                    Else
                        chkbBuka.Checked = False

                    End If
                    txtBuka.Text = .Buka
                    If .chkbAeroZagadenje = True Then
                        chkbAeroZagadenje.Checked = True
                    Else
                        chkbAeroZagadenje.Checked = False

                    End If
                    txtAeroZagadenje.Text = .AeroZagadenje
                    If .chkbZracenje = True Then
                        chkbZracenje.Checked = True
                    Else
                        chkbZracenje.Checked = False

                    End If
                    txtZracenje.Text = .Zracenje
                    cmbOdaDatIspitivanja.Text = .Opis1
                    cmbOvlUstIliTrgDrustvo.Text = .NazOvlUstTrgDruKojeJeObaIspitivanje
                    cmbOsobaKojaJeUpiPodatke.Text = .OsobaKojaJeUpiPodatke.Ime & " " & .OsobaKojaJeUpiPodatke.Prezime
                    txtNapomena.Text = .Napomena
                    txtNazIBrojIsprave.Text = .NazIBrojIsprave
                    ' The list of bodies is refilled after its text has been set from the
                    ' inspection.
                    FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
                    If Not .DatPonIspitivanja = "" Then
                        txtDatPonIspitivanja.Text = .DatPonIspitivanja
                    Else
                        txtDatPonIspitivanja.Text = ""
                    End If

                    cmbOsobaKojaJeUpiPodatke.Text = .OsobaKojaJeUpiPodatke.Ime & " " & .OsobaKojaJeUpiPodatke.Prezime
                    txtNapomena.Text = .Napomena
                    If .Ne = True Then
                        rbNe.Checked = True
                    Else
                        rbDa.Checked = True
                    End If
                    ' When the stored name picked no list entry, the placeholder text is shown
                    ' instead.
                    If cmbOsobaKojaJeUpiPodatke.SelectedIndex < 0 Then cmbOsobaKojaJeUpiPodatke.Text = "Upisani radnici..."
                End With
            End If
        End With
    End Sub
End Class
