''' <summary>
''' Edits one worker record from actProject.Radnici and that record's list of certificate entries
''' (clsZdrSposobnost). FillData loads the record into the controls. butPromijeni_Click unlocks them
''' after CheckIsInUse finds no other user and calls MarkAsReadOnly. The shared TextChanged handler
''' then sets DataChanged for any edit. butSpremi_Click relocks the controls, adds the combo texts
''' to the actDataBase lookup lists and calls SaveData, which writes the controls back to the
''' record. butOdustani_Click reloads the stored values instead. BeforeSelectionChange runs before
''' any reload or close: it saves or discards pending edits and deletes this user's .rad file.
''' </summary>
Public Class frmPodOPosSPosUvjRada

    ''' <summary>
    ''' Set only while butSpremi is enabled, that is, between butPromijeni and a save or cancel.
    ''' SaveData and butOdustani_Click clear it. BeforeSelectionChange reads it to decide whether to
    ''' save, ask, or do nothing.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtPosJeSPosUvjRadaPrema_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPosJeSPosUvjRadaPrema.TextChanged, txtDatKadaJeRadPocObaPosSPosUvjRada.TextChanged, cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.SelectedIndexChanged, cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.SelectedIndexChanged, cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndexChanged, cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.TextChanged, cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.TextChanged, txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.TextChanged, txtZdrStanje.TextChanged, txtStrSposobnost.TextChanged, txtSpol.TextChanged, txtPsiSposobnost.TextChanged, txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.TextChanged, txtDobZivota.TextChanged, txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.TextChanged, txtBrojIDatSvjOZdrSpoRadnika.TextChanged
        ' iSelData is updated on every event from any of these controls, before the InterMode
        ' check, so it follows the worker combo even while fields are being filled by code.
        iSelData = cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndex
        ' cmbSvjOZdrSposobnosti_SelectedIndexChanged turns InterMode off while it writes the
        ' certificate fields, so those writes return here and do not mark the form as changed.
        If actProject.InterMode = False Then Exit Sub
        ' While the form is locked, butSpremi is disabled, so text written by FillData or
        ' FillZdrSposobnostiCombo outside edit mode never sets the flag.
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtPosJeSPosUvjRadaPrema_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPosJeSPosUvjRadaPrema.KeyDown, txtDatKadaJeRadPocObaPosSPosUvjRada.KeyDown, cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.KeyDown, cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.KeyDown, txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.KeyDown, txtZdrStanje.KeyDown, txtStrSposobnost.KeyDown, txtSpol.KeyDown, txtPsiSposobnost.KeyDown, txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.KeyDown, txtDobZivota.KeyDown, txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.KeyDown, txtBrojIDatSvjOZdrSpoRadnika.KeyDown
        If e.KeyCode = Keys.Enter And e.Control = False Then
        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        Dim sPath As String, sLockUser As String, sLoc As String, sUser As String
        Dim sLine As String

        ' TryParse leaves iEviBroj at 0 when the text is empty or not a number, so both cases fall
        ' into the "no worker selected" message.
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj <= 0 Then
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        Else
            ' CheckIsInUse decides whether another session holds the record. When it does, the
            ' code only reports who holds it and the controls stay locked.
            If actProject.Radnici.CheckIsInUse(iEviBroj) = True Then
                sPath = sbExtract(FileName, "\", True)
                ' Dir$ returns the first file matching *.rad in the folder derived from FileName,
                ' or an empty string if none exists. BeforeSelectionChange deletes UserName.rad
                ' from that same folder, so these files name the current holders.
                sLine = Dir$(sPath & "\*.rad")
                ' The file name is split with sbExtract on "_" and then "." into the two parts
                ' that the message shows as computer and user.
                sLoc = sbExtract(sLine, "_", True)
                sLockUser = sbExtract(sLine, "_", False)
                sUser = sbExtract(sLockUser, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sLoc)
            Else
                txtEK2.ReadOnly = False
                txtPosJeSPosUvjRadaPrema.ReadOnly = False
                txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.ReadOnly = False
                cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Enabled = True
                txtDatKadaJeRadPocObaPosSPosUvjRada.ReadOnly = False
                txtDobZivota.ReadOnly = False
                txtSpol.ReadOnly = False
                txtStrSposobnost.ReadOnly = False
                txtZdrStanje.ReadOnly = False
                txtPsiSposobnost.ReadOnly = False

                ' The certificate list and its add button are always unlocked in edit mode, but
                ' the fields of a single certificate unlock only when one is selected.
                ' butDodSvjedodzbu_Click unlocks them later when an entry is added.
                cmbSvjOZdrSposobnosti.Enabled = True
                butDodSvjedodzbu.Enabled = True
                If cmbSvjOZdrSposobnosti.SelectedIndex >= 0 Then
                    butObrSvjedodzbu.Enabled = True
                    txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = False
                    cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = True
                    txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = False
                    txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = False
                    cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True
                    butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True
                    txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
                    cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
                    txtBrojIDatSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
                    txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
                End If

                butSpremi.Enabled = True
                butOdustani.Enabled = True
                txtEK2.Cursor = Cursors.IBeam
                txtPosJeSPosUvjRadaPrema.Cursor = Cursors.IBeam
                txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.IBeam
                cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.IBeam
                txtDatKadaJeRadPocObaPosSPosUvjRada.Cursor = Cursors.IBeam
                txtDobZivota.Cursor = Cursors.IBeam
                txtSpol.Cursor = Cursors.IBeam
                txtStrSposobnost.Cursor = Cursors.IBeam
                txtZdrStanje.Cursor = Cursors.IBeam
                txtPsiSposobnost.Cursor = Cursors.IBeam

                butPromijeni.Enabled = False
                txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Focus()
                ' Pairs with the SaveChanges(iEviBroj) call made by both SaveData and
                ' butOdustani_Click, so each way out of edit mode ends with that call for the same
                ' number.
                actProject.Radnici.MarkAsReadOnly(iEviBroj)
                ' butSpremi was enabled a few lines above, so this branch always runs. Entering
                ' edit mode counts as a change, and a later BeforeSelectionChange saves or asks
                ' even if nothing was typed.
                If butSpremi.Enabled = True Then
                    DataChanged = True
                    butSpremi.BackColor = Color.SkyBlue
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs from the button and from BeforeSelectionChange with Nothing arguments. Locking the
    ''' controls first does not affect SaveData, which reads only their Text values.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtEK2.ReadOnly = True
        txtPosJeSPosUvjRadaPrema.ReadOnly = True
        txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.ReadOnly = True
        cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Enabled = False
        txtDatKadaJeRadPocObaPosSPosUvjRada.ReadOnly = True
        txtDobZivota.ReadOnly = True
        txtSpol.ReadOnly = True
        txtStrSposobnost.ReadOnly = True
        txtZdrStanje.ReadOnly = True
        txtPsiSposobnost.ReadOnly = True
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = True
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = False
        txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = True
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = True

        txtEK2.Cursor = Cursors.No
        txtPosJeSPosUvjRadaPrema.Cursor = Cursors.No
        txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.No
        cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.No
        txtDatKadaJeRadPocObaPosSPosUvjRada.Cursor = Cursors.No
        txtDobZivota.Cursor = Cursors.No
        txtSpol.Cursor = Cursors.No
        txtStrSposobnost.Cursor = Cursors.No
        txtZdrStanje.Cursor = Cursors.No
        txtPsiSposobnost.Cursor = Cursors.No
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
        txtBrojIDatSvjOZdrSpoRadnika.Cursor = Cursors.No
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = Cursors.No

        cmbSvjOZdrSposobnosti.Enabled = False
        butDodSvjedodzbu.Enabled = False
        butObrSvjedodzbu.Enabled = False
        cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False

        txtPosJeSPosUvjRadaPrema.Focus()
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        ' Stores whatever is typed in the two combos in the lookup lists that
        ' FillComboBox_PodaciOVrs… and FillComboBox_ZdrUstanove fill from, so new values are
        ' offered next time.
        actDataBase.PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.AddToDatabase(cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text)
        actDataBase.ZdrUstanove.AddToDatabase(cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text)

        ' SaveData writes to the record numbered by txtEviBroj. If that text is not a positive
        ' number, SaveData returns False and the form is locked without storing anything.
        SaveData()
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        Dim iEviBroj As Integer

        ' sender is Nothing only when BeforeSelectionChange calls this. In that case no reload
        ' happens here, because FillData itself starts with BeforeSelectionChange. On a real
        ' click, DataChanged is cleared first so FillData's call to BeforeSelectionChange does not
        ' ask the question again before reloading the stored values.
        If (Not sender Is Nothing) Then
            DataChanged = False
            FillData()
        End If

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            ' Same call that ends SaveData, closing the edit started by MarkAsReadOnly in
            ' butPromijeni_Click even though nothing is written here.
            actProject.Radnici.SaveChanges(iEviBroj)
        End If

        txtEK2.ReadOnly = True
        txtPosJeSPosUvjRadaPrema.ReadOnly = True
        txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.ReadOnly = True
        cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Enabled = False
        txtDatKadaJeRadPocObaPosSPosUvjRada.ReadOnly = True
        txtDobZivota.ReadOnly = True
        txtSpol.ReadOnly = True
        txtStrSposobnost.ReadOnly = True
        txtZdrStanje.ReadOnly = True
        txtPsiSposobnost.ReadOnly = True
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = True
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = False
        txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = True
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = True

        txtEK2.Cursor = Cursors.No
        txtPosJeSPosUvjRadaPrema.Cursor = Cursors.No
        txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.No
        cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = Cursors.No
        txtDatKadaJeRadPocObaPosSPosUvjRada.Cursor = Cursors.No
        txtDobZivota.Cursor = Cursors.No
        txtSpol.Cursor = Cursors.No
        txtStrSposobnost.Cursor = Cursors.No
        txtZdrStanje.Cursor = Cursors.No
        txtPsiSposobnost.Cursor = Cursors.No
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
        txtBrojIDatSvjOZdrSpoRadnika.Cursor = Cursors.No
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = Cursors.No

        cmbSvjOZdrSposobnosti.Enabled = False
        butDodSvjedodzbu.Enabled = False
        butObrSvjedodzbu.Enabled = False
        cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False

        txtPosJeSPosUvjRadaPrema.Focus()
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        ' DataChanged is cleared again here, after FillData. Reloading the fields fires the
        ' TextChanged handler while butSpremi is still enabled, which sets the flag again.
        DataChanged = False
        ' Restores the normal colour that butPromijeni_Click and the TextChanged handler replaced
        ' with SkyBlue to mark unsaved edits.
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub frmPodOPosSPosUvjRada_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Both lookup combos are refilled each time the form is activated, so entries added
        ' meanwhile, such as through frmEviRadnik, appear without reopening the form.
        FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju)
        actDataBase.PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.FillComboBox_PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden(cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden)
    End Sub

    Private Sub frmPodOPosSPosUvjRada_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are saved or discarded, and this user's .rad file is removed, before the
        ' form closes.
        BeforeSelectionChange()
    End Sub

    Private Sub frmPodOPosSPosUvjRada_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference to this form once it is closed. Code such as
        ' butAddPreIImeRadKojiJeUpiPodUEvidenciju_Click uses Nothing in such references to decide
        ' whether to create a new form.
        actFormPodOPosSPosUvjRada = Nothing
    End Sub

    Private Sub frmPodOPosSPosUvjRada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(sender)
    End Sub

    ''' <summary>
    ''' Writes the controls into actProject.Radnici at index iEviBroj − 1; for example, txtEviBroj
    ''' "3" updates element 2. FillData fills txtEviBroj from the EviBroj of the record at iSelItem,
    ''' so both refer to the same element only when EviBroj equals position + 1. Returns True after
    ''' writing and False when the number is not positive. Any runtime error shows Err.Description
    ''' and resumes at the following statement.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo ErrHandler

        Dim iEviBroj As Integer
        Dim actRadnik As clsRadnik

        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        If iEviBroj > 0 Then
            actRadnik = actProject.Radnici(iEviBroj - 1)
            With actRadnik
                .StvEviBroj = txtEK2.Text
                .PosJeSPosUvjRadaPrema = txtPosJeSPosUvjRadaPrema.Text
                .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text
                .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text
                .DatKadaJeRadPocObaPosSPosUvjRada = txtDatKadaJeRadPocObaPosSPosUvjRada.Text
                .DobZivota = txtDobZivota.Text
                .Spol = txtSpol.Text
                .StrSposobnost = txtStrSposobnost.Text
                .ZdrStanje = txtZdrStanje.Text
                .PsiSposobnost = txtPsiSposobnost.Text
                ' Only the certificate currently selected in cmbSvjOZdrSposobnosti is updated, and
                ' only when its index lies within the collection. Other entries are left as they
                ' are, and nothing is written when the selection is −1.
                Dim iZdrSpso As Integer = cmbSvjOZdrSposobnosti.SelectedIndex
                If Not .ZdrSposobnosti Is Nothing Then
                    If iZdrSpso >= 0 And iZdrSpso < .ZdrSposobnosti.Count Then
                        Dim actZdrSposobnosti As clsZdrSposobnost = .ZdrSposobnosti(iZdrSpso)
                        With actZdrSposobnosti
                            .Opis = cmbSvjOZdrSposobnosti.Text
                            .BrojIDatSvjOZdrSpoRadnika = txtBrojIDatSvjOZdrSpoRadnika.Text
                            .DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Text
                            .ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika = txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text
                            .ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika = cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text
                            ' The chosen name is turned into a position in the combo items, and
                            ' the EviRadnici entry at that same position is used, so the items
                            ' must be in EviRadnici order. For example, text equal to the third
                            ' item gives iItem 2 and EviRadnici(2). If the text matches no item,
                            ' UpiPodRadnik keeps its previous value.
                            If cmbPreIImeRadKojiJeUpiPodUEvidenciju.Items.Count > 0 Then
                                Dim item1 As String
                                Dim iItem As Integer
                                iItem = -1
                                For Each item1 In cmbPreIImeRadKojiJeUpiPodUEvidenciju.Items
                                    iItem = iItem + 1
                                    If item1 = cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text Then
                                        If iItem >= 0 And iItem < actDataBase.EviRadnici.Count Then
                                            .UpiPodRadnik = actDataBase.EviRadnici(iItem)
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        End With
                        ' The edited certificate and, below, the worker record are assigned back
                        ' to their collections by the same indices they were read from.
                        .ZdrSposobnosti(iZdrSpso) = actZdrSposobnosti
                    End If
                End If
            End With
            actProject.Radnici(iEviBroj - 1) = actRadnik
            DataChanged = False
            butSpremi.BackColor = butPromijeni.BackColor
            ' RaiseEvent_ActiveDataChanged takes the zero-based index, whereas SaveChanges, like
            ' CheckIsInUse and MarkAsReadOnly, takes the EviBroj number itself.
            actProject.Radnici.RaiseEvent_ActiveDataChanged(iEviBroj - 1)
            actProject.Radnici.SaveChanges(iEviBroj)
            IsChanged = True
            Return True
        End If
        Return False
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString())
        Resume Next
    End Function

    ''' <summary>
    ''' Fires when the user picks a certificate and also when FillZdrSposobnostiCombo sets
    ''' SelectedIndex. InterMode is off for the whole fill so the shared TextChanged handler ignores
    ''' these writes, and it is turned back on at the end. This handler reads the worker at
    ''' iSelItem, while FillZdrSposobnostiCombo uses txtEviBroj − 1.
    ''' </summary>
    Private Sub cmbSvjOZdrSposobnosti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSvjOZdrSposobnosti.SelectedIndexChanged
        actProject.InterMode = False
        Dim actRadnik As clsRadnik = actProject.Radnici(iSelItem)
        Dim iItem As Integer
        Dim actZdrSposobnost As clsZdrSposobnost
        With actRadnik
            iItem = cmbSvjOZdrSposobnosti.SelectedIndex
            If iItem >= 0 Then
                actZdrSposobnost = .ZdrSposobnosti(iItem)
                cmbSvjOZdrSposobnosti.Text = actZdrSposobnost.Opis
                txtBrojIDatSvjOZdrSpoRadnika.Text = actZdrSposobnost.BrojIDatSvjOZdrSpoRadnika
                txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Text = actZdrSposobnost.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika
                txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = actZdrSposobnost.ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
                cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = actZdrSposobnost.ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
                ' The institution combo's list is refilled after its text is set.
                actDataBase.ZdrUstanove.FillComboBox_ZdrUstanove(cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika)
                cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = (actZdrSposobnost.UpiPodRadnik.Prezime & " " & actZdrSposobnost.UpiPodRadnik.Ime)
                ' A name that matches none of the loaded items leaves SelectedIndex at −1, and the
                ' placeholder text is shown instead.
                If cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndex < 0 Then
                    cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Upisani radnici..."
                End If
            End If
        End With
        actProject.InterMode = True
    End Sub

    ''' <summary>
    ''' BeforeSelectionChange runs first so pending edits are saved or discarded before they are
    ''' overwritten. The worker combo is refilled even when iSelItem is negative, in which case
    ''' nothing else is loaded and False is returned. Errors are shown with Err.Description and
    ''' execution resumes at the next statement.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo ErrHandler
        BeforeSelectionChange()
        FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju)

        If iSelItem < 0 Then Return False
        Dim actRadnik As clsRadnik = actProject.Radnici(iSelItem)
        Dim iItem As Integer
        Dim actZdrSposobnost As clsZdrSposobnost
        With actRadnik
            txtEK2.Text = .StvEviBroj
            ' txtEviBroj must be set before FillZdrSposobnostiCombo below, which takes the worker
            ' number from this text box.
            txtEviBroj.Text = Format$(.EviBroj, IF3)
            txtPosJeSPosUvjRadaPrema.Text = .PosJeSPosUvjRadaPrema
            txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text = .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
            cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Text = .PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
            actDataBase.PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.FillComboBox_PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden(cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden)
            txtDatKadaJeRadPocObaPosSPosUvjRada.Text = .DatKadaJeRadPocObaPosSPosUvjRada
            txtDobZivota.Text = .DobZivota
            txtSpol.Text = .Spol
            txtStrSposobnost.Text = .StrSposobnost
            txtZdrStanje.Text = .ZdrStanje
            txtPsiSposobnost.Text = .PsiSposobnost
            ' Selecting the last entry here already triggers
            ' cmbSvjOZdrSposobnosti_SelectedIndexChanged. The lines that follow write the same
            ' fields again, and this time outside the InterMode guard.
            FillZdrSposobnostiCombo()
            iItem = cmbSvjOZdrSposobnosti.SelectedIndex
            If iItem >= 0 Then
                actZdrSposobnost = .ZdrSposobnosti(iItem)
                cmbSvjOZdrSposobnosti.Text = actZdrSposobnost.Opis
                txtBrojIDatSvjOZdrSpoRadnika.Text = actZdrSposobnost.BrojIDatSvjOZdrSpoRadnika
                txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Text = actZdrSposobnost.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika
                txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = actZdrSposobnost.ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
                cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = actZdrSposobnost.ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
                actDataBase.ZdrUstanove.FillComboBox_ZdrUstanove(cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika)
                cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = (actZdrSposobnost.UpiPodRadnik.Prezime & " " & actZdrSposobnost.UpiPodRadnik.Ime)
                If cmbPreIImeRadKojiJeUpiPodUEvidenciju.Items.Count > 0 Then
                    Dim iItem1 As Integer
                    Dim item1 As String
                    iItem1 = -1
                    ' There is no Exit For, so when several items equal the text, the last
                    ' matching position ends up selected.
                    For Each item1 In cmbPreIImeRadKojiJeUpiPodUEvidenciju.Items
                        iItem1 = iItem1 + 1
                        If item1 = cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text Then
                            cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndex = iItem1
                        End If
                    Next
                End If
            End If
        End With
        Return True
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString())
        Resume Next
    End Function

    ''' <summary>
    ''' Any open frmOvlRadnik or frmOvlUstIliTrgDrustvo is closed first, resetting iSelData each
    ''' time. actDBInput is then set to the EviRadnik path before frmEviRadnik is shown as a child
    ''' of the same MDI parent.
    ''' </summary>
    Private Sub butAddPreIImeRadKojiJeUpiPodUEvidenciju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPreIImeRadKojiJeUpiPodUEvidenciju.Click
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormOvlUstIliTrgDrustvo Is Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If

        actDBInput = "//EviRadnici/EviRadnik"
        ' Only one frmEviRadnik is created. If one already exists, it is just brought to the
        ' front.
        If actFormEviRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormEviRadnik = New frmEviRadnik
            actFormEviRadnik.MdiParent = Me.MdiParent
            actFormEviRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormEviRadnik.BringToFront()
    End Sub

    ''' <summary>
    ''' The new entry is added to the in-memory record straight away, not on save. Its Opis comes
    ''' from the InputBox, and an empty answer aborts. Cancel also returns an empty string.
    ''' </summary>
    Private Sub butDodSvjedodzbu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodSvjedodzbu.Click
        Dim iEviBroj As Integer
        Dim actZdrSposobnost As New clsZdrSposobnost
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        With actZdrSposobnost
            .Opis = InputBox("Unesi datum svjedodžbe o zdravstvenoj sposobnosti", "", "", -1, -1)
            If .Opis = "" Then Exit Sub
        End With
        ' The record is taken at txtEviBroj − 1, the same index that SaveData writes to. The
        ' collection is created on first use.
        Dim actRadnik As clsRadnik = actProject.Radnici(iEviBroj - 1)
        With actRadnik
            If actRadnik.ZdrSposobnosti Is Nothing Then actRadnik.ZdrSposobnosti = New clsZdrSposobnosti
            actRadnik.ZdrSposobnosti.Add(actZdrSposobnost)
            actProject.Radnici(iEviBroj - 1) = actRadnik
        End With
        butObrSvjedodzbu.Enabled = True
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = False
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = True
        txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = False
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = False
        cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True
        butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
        txtBrojIDatSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = Cursors.IBeam
        ' Refilling selects the last entry, which is the one just added. Its cleared fields then
        ' become the ones that SaveData fills.
        FillZdrSposobnostiCombo()
    End Sub

    ''' <summary>
    ''' Rebuilds the certificate list from the record at txtEviBroj − 1 and selects the last entry.
    ''' For example, three entries give SelectedIndex 2, which raises
    ''' cmbSvjOZdrSposobnosti_SelectedIndexChanged to load that entry. An empty collection gives −1
    ''' and leaves the cleared fields blank. When the collection is Nothing, nothing is selected.
    ''' </summary>
    Private Sub FillZdrSposobnostiCombo()
        cmbSvjOZdrSposobnosti.Items.Clear()
        cmbSvjOZdrSposobnosti.Text = ""
        txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = ""
        cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Text = ""
        txtBrojIDatSvjOZdrSpoRadnika.Text = ""
        txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Text = ""
        cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Upisani radnici..."
        cmbPreIImeRadKojiJeUpiPodUEvidenciju.SelectedIndex = -1
        Dim iEviBroj As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        Dim actRadnik As clsRadnik = actProject.Radnici(iEviBroj - 1)
        Dim actZdrSposobnost As clsZdrSposobnost
        With actRadnik
            If Not .ZdrSposobnosti Is Nothing Then
                For Each actZdrSposobnost In .ZdrSposobnosti
                    cmbSvjOZdrSposobnosti.Items.Add(actZdrSposobnost.Opis)
                Next
                cmbSvjOZdrSposobnosti.SelectedIndex = cmbSvjOZdrSposobnosti.Items.Count - 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the record at iSelItem immediately, without waiting for a
    ''' save. When that leaves the list empty, the per-certificate fields are locked again,
    ''' mirroring what butDodSvjedodzbu_Click unlocks.
    ''' </summary>
    Private Sub butObrSvjedodzbu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrSvjedodzbu.Click
        Dim iItem As Integer
        With cmbSvjOZdrSposobnosti
            iItem = .SelectedIndex
            If iItem < 0 Then Exit Sub
        End With
        If iSelItem < 0 Then Exit Sub
        Dim actRadnik As clsRadnik = actProject.Radnici(iSelItem)
        actRadnik.ZdrSposobnosti.RemoveAt(iItem)
        If actRadnik.ZdrSposobnosti.Count = 0 Then
            butObrSvjedodzbu.Enabled = False
            txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = True
            txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
            cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = False
            cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = Cursors.No
            txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = True
            txtBrojIDatSvjOZdrSpoRadnika.Cursor = Cursors.No
            txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = True
            txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = Cursors.No
            cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
            cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Upisani radnici..."
            butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        End If
        ' The refill selects the new last entry, or none when the list is now empty.
        FillZdrSposobnostiCombo()
    End Sub

    ''' <summary>
    ''' Called before any reload or close. With pending edits, it saves silently when AutoStoreData
    ''' is on, and otherwise asks Yes/No. No reverts the form through butOdustani_Click with a
    ''' Nothing sender. In every case it then removes this user's .rad file, whether or not anything
    ''' changed.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim iRes As Object
                iRes = (MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
                Select Case iRes
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
        Dim sLoc As String
        sLoc = (sbExtract(FileName, "\", True))
        ' Dir$ returns an empty string when the file is absent, so Kill runs only on a file that
        ' exists.
        If Dir$(sLoc & "\" & UserName & ".rad") <> "" Then _
            Kill(sLoc & "\" & UserName & ".rad")
    End Function

End Class
