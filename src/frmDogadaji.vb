''' <summary>
''' Edits one workplace injury or fatality event from actProject.Dogadaji together with its list of
''' injured (OzljRadnici) or killed (PogRadnici) workers, switching between a locked view mode and
''' an edit mode. Entering the form loads the event chosen by the global iSelDogSmrtOzljeda;
''' butPromijeni_Click checks CheckIsInUse, unlocks the fields and calls MarkAsReadOnly;
''' butSpremi_Click locks them again and SaveData writes them back and calls SaveChanges. The number
''' in txtEviBroj is treated as a one-based position, so most methods read the event as
''' Dogadaji(eviBroj - 1). Five lookup combos are filled from actDataBase, and picking an ID fills
''' the matching text box with "ID*description". The DataChanged flag, the InterMode switch and
''' BeforeSelectionChange decide when pending edits are saved, discarded or prompted for.
''' </summary>
Public Class frmDogadaji
    Dim DataChanged As Boolean = False 'prati promjene na podatcima u obrascu
    ''' <summary>
    ''' Index of the worker last selected in cmbOzljRadnici, written by
    ''' cmbOzljRadnici_SelectedIndexChanged and read by SaveRadData; -1 means no worker is selected.
    ''' </summary>
    Dim iSelRadnik As Integer = -1

    ''' <summary>
    ''' Sets the dirty flag only during an edit session (InterMode on) and only while Spremi is
    ''' enabled. Text written by FillData or FillOzljRadniciCombo in view mode therefore never
    ''' triggers the save prompt in BeforeSelectionChange.
    ''' </summary>
    Private Sub txtNadTijelo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMjeBorNakOzljede.TextChanged, txtOpis.TextChanged, txtIzvRadnik.TextChanged, txtMjere.TextChanged, txtNadTijelo.TextChanged, txtAdrNadTijela.TextChanged, txtAdrMjeRada.TextChanged, txtDatDogadaja.TextChanged, txtSatDogadaja.TextChanged, txtVoditelj.TextChanged, txtZatZaposlenici.TextChanged
        If Not actProject.InterMode Then Exit Sub
        If butSpremi.Enabled Then DataChanged = True 'samo prati promjene podataka 
        If butSpremi.Enabled Then butSpremi.BackColor = Color.SkyBlue
    End Sub

    ''' <summary>
    ''' Looks up the chosen ID in actDataBase.IzvorOzljede and writes "ID*Opis" into txtIzvOzljede;
    ''' for ID "7" with description "Stroj" the box gets "7*Stroj". If no entry matches, the box
    ''' keeps its old text.
    ''' </summary>
    Private Sub cmbIzvOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIzvOzljede.SelectedIndexChanged
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        ' Skips the lookup while the list is empty, as it is right after FillDogadajiCombo clears
        ' it.
        If cmbIzvOzljede.Items.Count = 0 Then Exit Sub

        oardbEvi = actDataBase
        If Not oardbEvi.IzvorOzljede Is Nothing Then
            For Each oOzljeda In oardbEvi.IzvorOzljede
                If oOzljeda.OzljedaID = cmbIzvOzljede.Text Then
                    txtIzvOzljede.Text = cmbIzvOzljede.Text & "*" & oOzljeda.Opis
                    Exit Sub
                End If
            Next oOzljeda
        End If
        oardbEvi = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as cmbIzvOzljede, checked against NacinOzljede and written to txtNacNasOzljede.
    ''' </summary>
    Private Sub cmbNacNasOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNacNasOzljede.SelectedIndexChanged
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        If cmbNacNasOzljede.Items.Count = 0 Then Exit Sub

        oardbEvi = actDataBase
        If Not oardbEvi.NacinOzljede Is Nothing Then
            For Each oOzljeda In oardbEvi.NacinOzljede
                If oOzljeda.OzljedaID = cmbNacNasOzljede.Text Then
                    txtNacNasOzljede.Text = cmbNacNasOzljede.Text & "*" & oOzljeda.Opis
                    Exit Sub
                End If
            Next oOzljeda
        End If
        oardbEvi = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as cmbIzvOzljede, checked against UzrokOzljede and written to txtUzrOzljede.
    ''' </summary>
    Private Sub cmbUzrOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUzrOzljede.SelectedIndexChanged
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        If cmbUzrOzljede.Items.Count = 0 Then Exit Sub

        oardbEvi = actDataBase
        If Not oardbEvi.UzrokOzljede Is Nothing Then
            For Each oOzljeda In oardbEvi.UzrokOzljede
                If oOzljeda.OzljedaID = cmbUzrOzljede.Text Then
                    txtUzrOzljede.Text = cmbUzrOzljede.Text & "*" & oOzljeda.Opis
                    Exit Sub
                End If
            Next oOzljeda
        End If
        oardbEvi = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as cmbIzvOzljede, checked against PrirodaOzljede and written to txtPriOzljede.
    ''' </summary>
    Private Sub cmbPriOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPriOzljede.SelectedIndexChanged
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        If cmbPriOzljede.Items.Count = 0 Then Exit Sub

        oardbEvi = actDataBase
        If Not oardbEvi.PrirodaOzljede Is Nothing Then
            For Each oOzljeda In oardbEvi.PrirodaOzljede
                If oOzljeda.OzljedaID = cmbPriOzljede.Text Then
                    txtPriOzljede.Text = cmbPriOzljede.Text & "*" & oOzljeda.Opis
                    Exit Sub
                End If
            Next oOzljeda
        End If
        oardbEvi = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as cmbIzvOzljede, checked against DioTijelaOzljede and written to
    ''' txtOzljDioTijela.
    ''' </summary>
    Private Sub cmbOzljDioTijela_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOzljDioTijela.SelectedIndexChanged
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        If cmbOzljDioTijela.Items.Count = 0 Then Exit Sub

        oardbEvi = actDataBase
        If Not oardbEvi.DioTijelaOzljede Is Nothing Then
            For Each oOzljeda In oardbEvi.DioTijelaOzljede
                If oOzljeda.OzljedaID = cmbOzljDioTijela.Text Then
                    txtOzljDioTijela.Text = cmbOzljDioTijela.Text & "*" & oOzljeda.Opis
                    Exit Sub
                End If
            Next oOzljeda
        End If
        oardbEvi = Nothing
    End Sub

    ''' <summary>
    ''' Enters edit mode for the event shown in txtEviBroj. It refuses with a message when no event
    ''' is shown or when CheckIsInUse reports the event as taken. Otherwise it unlocks the fields
    ''' and marks the event through Dogadaji.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim eviBroj As Integer

        Dim actCD As String
        Dim sAct As String
        Dim user As String
        Dim sRacunalo As String
        Dim ImeDat As String

        ' InterMode is switched on before the checks, so it stays on even when the method returns
        ' early.
        actProject.InterMode = True

        ' TryParse leaves 0 on empty or non-numeric text, so that case counts as no event
        ' selected.
        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then
            MsgBox("Događaj nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Dir returns only the first *.OIR-1 file in the folder taken from FileName, or "" when
        ' there is none. Its name is split at "_" and then "." with sbExtract to get the computer
        ' and user shown in the message.
        If actProject.Dogadaji.CheckIsInUse(eviBroj) Then
            actCD = sbExtract(FileName, "\", True)
            ImeDat = Dir(actCD & "\" & "*" & ".OIR-1")
            sRacunalo = sbExtract(ImeDat, "_", True)
            sAct = sbExtract(ImeDat, "_", False)
            user = sbExtract(sAct, ".", True)

            MsgBox("Forma je trenutno zauzeta od korisnika " & user & " na računalu " & sRacunalo)
            Exit Sub
        End If

        'A. MODE
        Me.txtNadTijelo.ReadOnly = False
        Me.txtAdrNadTijela.ReadOnly = False
        Me.txtAdrMjeRada.ReadOnly = False
        Me.txtDatDogadaja.ReadOnly = False
        Me.txtSatDogadaja.ReadOnly = False
        Me.txtOpis.ReadOnly = False
        Me.txtVoditelj.ReadOnly = False
        Me.txtMjere.ReadOnly = False
        Me.txtZatZaposlenici.ReadOnly = False
        Me.txtIzvRadnik.ReadOnly = False

        'od 2.1.1
        Me.butOzljRadDodaj.Enabled = True
        Me.butOzljRadPromijeni.Enabled = True
        Me.rbOzlijeđeni.Enabled = True
        Me.rbPoginuli.Enabled = True

        'B. MODE
        Me.txtNadTijelo.Cursor = Cursors.IBeam
        Me.txtAdrNadTijela.Cursor = Cursors.IBeam
        Me.txtAdrMjeRada.Cursor = Cursors.IBeam
        Me.txtDatDogadaja.Cursor = Cursors.IBeam
        Me.txtSatDogadaja.Cursor = Cursors.IBeam
        Me.txtOpis.Cursor = Cursors.IBeam
        Me.txtVoditelj.Cursor = Cursors.IBeam
        Me.txtMjere.Cursor = Cursors.IBeam
        Me.txtZatZaposlenici.Cursor = Cursors.IBeam
        Me.txtIzvRadnik.Cursor = Cursors.IBeam

        ' Puts the cursor in the first field once it is writable.
        Me.txtNadTijelo.Focus()

        'Buttons
        Me.butDodaj.Enabled = False
        Me.butPromijeni.Enabled = False
        Me.butSpremi.Enabled = True
        Me.butOdustani.Enabled = True

        ' Uses the same one-based number that CheckIsInUse was given above.
        actProject.Dogadaji.MarkAsReadOnly(eviBroj)

        ' Marks the form dirty before anything is typed. Leaving the form or changing the
        ' selection will then save or prompt through BeforeSelectionChange.
        If butSpremi.Enabled Then DataChanged = True
        If butSpremi.Enabled Then butSpremi.BackColor = Color.SkyBlue

    End Sub

    ''' <summary>
    ''' Locks every event and worker control and restores the view-mode buttons, then persists
    ''' through SaveData. BeforeSelectionChange also calls it with Nothing arguments to auto-save.
    ''' The controls are locked before SaveData runs, so if saving fails the form is in view mode
    ''' while DataChanged stays True.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        'A.MODE
        Me.txtNadTijelo.ReadOnly = True
        Me.txtAdrNadTijela.ReadOnly = True
        Me.txtAdrMjeRada.ReadOnly = True
        Me.txtDatDogadaja.ReadOnly = True
        Me.txtSatDogadaja.ReadOnly = True
        Me.txtOpis.ReadOnly = True
        Me.txtVoditelj.ReadOnly = True
        Me.txtMjere.ReadOnly = True
        Me.txtZatZaposlenici.ReadOnly = True
        Me.txtIzvRadnik.ReadOnly = True

        'od 2.1.1
        Me.butOzljRadDodaj.Enabled = False
        Me.butOzljRadPromijeni.Enabled = False
        Me.rbOzlijeđeni.Enabled = False
        Me.rbPoginuli.Enabled = False

        'B.Mode
        Me.txtNadTijelo.Cursor = Cursors.No
        Me.txtAdrNadTijela.Cursor = Cursors.No
        Me.txtAdrMjeRada.Cursor = Cursors.No
        Me.txtDatDogadaja.Cursor = Cursors.No
        Me.txtSatDogadaja.Cursor = Cursors.No
        Me.txtOpis.Cursor = Cursors.No
        Me.txtVoditelj.Cursor = Cursors.No
        Me.txtMjere.Cursor = Cursors.No
        Me.txtZatZaposlenici.Cursor = Cursors.No
        Me.txtIzvRadnik.Cursor = Cursors.No

        'od 2.1.1 Ozljedeni radnici
        Me.rbOzlijeđeni.Enabled = False
        Me.rbPoginuli.Enabled = False

        Me.cmbOzljRadnici.Enabled = False

        Me.cmbIzvOzljede.Enabled = False
        Me.cmbNacNasOzljede.Enabled = False
        Me.cmbUzrOzljede.Enabled = False
        Me.cmbPriOzljede.Enabled = False
        Me.cmbOzljDioTijela.Enabled = False

        Me.txtMjeBorNakOzljede.ReadOnly = True
        Me.txtMjeBorNakOzljede.Cursor = Cursors.No

        Me.butOzljRadDodaj.Enabled = False
        Me.butOzljRadOBrisi.Enabled = False
        Me.butOzljRadPromijeni.Enabled = False
        Me.butOzljRadSpremi.Enabled = False


        'Buttons
        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False
        'end B.Mode

        SaveData()

    End Sub

    ''' <summary>
    ''' Adds an event and goes straight into edit mode on it. Spremi is enabled only when
    ''' butPromijeni_Click entered edit mode. SaveChanges persists the new empty event before
    ''' anything is typed.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim eviBroj As Integer

        ' DodajDogađaj selects the new last item in MainForm.cmbDescriptions; the edit-mode call
        ' then works on whatever number txtEviBroj holds.
        DodajDogađaj()
        butPromijeni_Click(sender, e)
        ' Reads the number again after edit mode was entered, so SaveChanges gets the same event
        ' number that butPromijeni_Click used.
        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        'ima iznimke ako je prazna lista
        If Not butPromijeni.Enabled Then butSpremi.Enabled = True
        actProject.Dogadaji.SaveChanges(eviBroj)
        If butSpremi.Enabled Then DataChanged = True
        If butSpremi.Enabled Then butSpremi.BackColor = Color.SkyBlue

    End Sub

    ''' <summary>
    ''' Adds a new empty event only when actInput is the injury-at-work form path. In every case it
    ''' refills MainForm's combo and selects its last entry.
    ''' </summary>
    Private Sub DodajDogađaj()
        Dim oActEvents As clsDogSmrtOzljede
        Dim oDogađaj As clsDogSmrtOzljeda

        Select Case actInput
            Case "//OstaliObrasci/ObaOOzljNaRadu"
                oActEvents = actProject.Dogadaji
                oDogađaj = New clsDogSmrtOzljeda
                oActEvents.AddItem(oDogađaj)
                oActEvents = Nothing
        End Select

        MainForm.FillItemsCombo()

        ' With 4 entries in the combo this gives index 3, the event just added; an empty combo
        ' gives -1.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo

        ' Keeps the event selection that FillData and SaveData use in line with the main combo.
        iSelDogSmrtOzljeda = iSelCombo
    End Sub

    ''' <summary>
    ''' Leaves edit mode without saving. A real click clears DataChanged and reloads the stored
    ''' values. When sender is Nothing (the "No" answer in BeforeSelectionChange) it only resets the
    ''' controls.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        If sender Is Nothing Then
            'ne provjeravaj i nemoj pozivati fillData
        Else
            ' DataChanged must be cleared before FillData, because FillData calls
            ' BeforeSelectionChange, which would otherwise save or prompt for the edits being
            ' discarded.
            DataChanged = False
            FillData()
        End If
        'A.Mode

        Me.txtNadTijelo.ReadOnly = True
        Me.txtAdrNadTijela.ReadOnly = True
        Me.txtAdrMjeRada.ReadOnly = True
        Me.txtDatDogadaja.ReadOnly = True
        Me.txtSatDogadaja.ReadOnly = True
        Me.txtOpis.ReadOnly = True
        Me.txtVoditelj.ReadOnly = True
        Me.txtMjere.ReadOnly = True
        Me.txtZatZaposlenici.ReadOnly = True
        Me.txtIzvRadnik.ReadOnly = True

        'od 2.1.1
        Me.butOzljRadDodaj.Enabled = False
        Me.butOzljRadPromijeni.Enabled = False
        Me.rbOzlijeđeni.Enabled = False
        Me.rbPoginuli.Enabled = False
        Me.butOzljRadSpremi.Enabled = False
        Me.butOzljRadSpremi.BackColor = Me.BackColor

        'B.Mode
        Me.txtNadTijelo.Cursor = Cursors.No
        Me.txtAdrNadTijela.Cursor = Cursors.No
        Me.txtAdrMjeRada.Cursor = Cursors.No
        Me.txtDatDogadaja.Cursor = Cursors.No
        Me.txtSatDogadaja.Cursor = Cursors.No
        Me.txtOpis.Cursor = Cursors.No
        Me.txtVoditelj.Cursor = Cursors.No
        Me.txtMjere.Cursor = Cursors.No
        Me.txtZatZaposlenici.Cursor = Cursors.No
        Me.txtIzvRadnik.Cursor = Cursors.No

        'od 2.1.1
        Me.rbOzlijeđeni.Enabled = False
        Me.rbPoginuli.Enabled = False
        Me.cmbOzljRadnici.Enabled = False
        Me.cmbIzvOzljede.Enabled = False
        Me.cmbNacNasOzljede.Enabled = False
        Me.cmbUzrOzljede.Enabled = False
        Me.cmbPriOzljede.Enabled = False
        Me.cmbOzljDioTijela.Enabled = False

        Me.txtMjeBorNakOzljede.ReadOnly = True
        Me.txtMjeBorNakOzljede.Cursor = Cursors.No

        Me.butOzljRadDodaj.Enabled = False
        Me.butOzljRadOBrisi.Enabled = False
        Me.butOzljRadPromijeni.Enabled = False
        Me.butOzljRadSpremi.Enabled = False

        'Buttons
        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False
        'end A.Mode
        'end B.Mode

        DataChanged = False
        Me.butSpremi.BackColor = Me.BackColor

    End Sub

    ''' <summary>
    ''' Remembers the previous input path and takes the new one from the form's Tag. DodajDogađaj
    ''' compares actInput against a fixed path, so the Tag must hold that path for adding events to
    ''' work.
    ''' </summary>
    Private Sub frmDogadaji_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        'popunjava formu
        oldInput = actInput
        actInput = Me.Tag
        FillData()
        FillDogadajiCombo()
    End Sub

    ''' <summary>
    ''' Runs the save-or-discard logic and deletes this user's .OIR-1 file before the form closes.
    ''' </summary>
    Private Sub frmOpciPodORadniku_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub

    ''' <summary>
    ''' Drops the global reference to this instance once it is closed.
    ''' </summary>
    Private Sub frmDogadaji_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'oslobađa formu
        actFormDogadaji = Nothing
    End Sub

    Private Sub frmOpciPodORadniku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(sender)
    End Sub

    ''' <summary>
    ''' Adds a worker and opens the worker editor on it. FillOzljRadniciCombo selects the last item,
    ''' which is the new worker, so the SelectedIndex check in butOzljRadPromijeni_Click passes.
    ''' </summary>
    Private Sub butOzljRadDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOzljRadDodaj.Click
        DodOzljRadnika()

        butOzljRadPromijeni_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Adds a worker to the current event's injured or killed list, depending on which radio button
    ''' is checked, and writes the event back into Dogadaji.
    ''' </summary>
    Private Function DodOzljRadnika() As Integer
        Dim oActEvent As clsDogSmrtOzljeda
        Dim eviBroj As Integer
        Dim oOzljRad As clsOzljRadnik
        Dim oPogRad As clsPogRadnik

        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then Exit Function
        oActEvent = actProject.Dogadaji(eviBroj - 1)

        With oActEvent 'refreshani objekt tipa razlikuje se od originala

            If Me.rbOzlijeđeni.Checked Then
                oOzljRad = New clsOzljRadnik


                ' InputBox returns "" when cancelled or left blank, and the default name below is
                ' used in that case.
                oOzljRad.ImeIPrezime = InputBox("Unesi ime i prezime ozljeđenog radnika")
                ' The count is read before adding, so with 2 injured workers already listed the
                ' new one is named "OzljRadnik-2".
                If oOzljRad.ImeIPrezime = "" Then oOzljRad.ImeIPrezime = "OzljRadnik-" & oActEvent.OzljRadnici.Count.ToString
                .OzljRadnici.AddItem(oOzljRad)
            Else
                oPogRad = New clsPogRadnik

                oPogRad.ImeIPrezime = InputBox("Unesi ime i prezime poginulog radnika")
                If oPogRad.ImeIPrezime = "" Then oPogRad.ImeIPrezime = "PogRadnik-" & oActEvent.PogRadnici.Count.ToString
                .PogRadnici.AddItem(oPogRad)
            End If

            actProject.Dogadaji(eviBroj - 1) = oActEvent 'actProject osvježava objekt u kolekciji (jer je refreshani objekt)
        End With

        ' Rebuilds the worker list and selects the new last entry, which updates iSelRadnik
        ' through the SelectedIndexChanged handler.
        FillOzljRadniciCombo(oActEvent)
    End Function

    ''' <summary>
    ''' Opens the per-worker editor for the selected worker. The radio buttons are locked because
    ''' SaveRadData and SaveData pick the injured or killed list from their state, and switching
    ''' mid-edit would write into the other list.
    ''' </summary>
    Private Sub butOzljRadPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOzljRadPromijeni.Click
        If cmbOzljRadnici.SelectedIndex < 0 Then Exit Sub

        rbOzlijeđeni.Enabled = False
        rbPoginuli.Enabled = False
        cmbOzljRadnici.Enabled = True
        cmbIzvOzljede.Enabled = True
        cmbNacNasOzljede.Enabled = True
        cmbUzrOzljede.Enabled = True
        cmbPriOzljede.Enabled = True
        cmbOzljDioTijela.Enabled = True

        txtMjeBorNakOzljede.ReadOnly = False
        txtMjeBorNakOzljede.Cursor = Cursors.IBeam

        butOzljRadDodaj.Enabled = False
        butOzljRadOBrisi.Enabled = True
        butOzljRadPromijeni.Enabled = False
        butOzljRadSpremi.Enabled = True

        'color
        butOzljRadSpremi.BackColor = Color.SkyBlue
    End Sub

    ''' <summary>
    ''' Closes the per-worker editor, writes the worker through SaveRadData and the event through
    ''' SaveData, then re-enters form edit mode. Calling butPromijeni_Click checks the in-use state
    ''' again and switches InterMode back on, since SaveData turned it off.
    ''' </summary>
    Private Sub butOzljRadSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOzljRadSpremi.Click
        rbOzlijeđeni.Enabled = True
        rbPoginuli.Enabled = True
        cmbOzljRadnici.Enabled = False
        cmbIzvOzljede.Enabled = False
        cmbNacNasOzljede.Enabled = False
        cmbUzrOzljede.Enabled = False
        cmbPriOzljede.Enabled = False
        cmbOzljDioTijela.Enabled = False

        txtMjeBorNakOzljede.ReadOnly = True
        txtMjeBorNakOzljede.Cursor = Cursors.No

        butOzljRadDodaj.Enabled = True
        butOzljRadOBrisi.Enabled = False
        butOzljRadPromijeni.Enabled = True
        butOzljRadSpremi.Enabled = False

        'color
        butOzljRadSpremi.BackColor = Me.BackColor

        SaveRadData()
        SaveData()

        butPromijeni_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the name combo text and the six injury text boxes into the worker at iSelRadnik of
    ''' the chosen list. An index outside 0 to Count-1 writes nothing.
    ''' </summary>
    Private Sub SaveRadData()
        Dim eviBroj As Integer
        Dim oActEvent As clsDogSmrtOzljeda
        Dim oOzljRadnici As clsOzljRadnici
        Dim oOzljRadnik As clsOzljRadnik
        Dim oPogRadnici As clsPogRadnici
        Dim oPogRadnik As clsPogRadnik

        'Events
        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then Exit Sub
        oActEvent = actProject.Dogadaji(eviBroj - 1)

        With oActEvent 'refreshani objekt tipa razlikuje se od originala
            If Me.rbOzlijeđeni.Checked Then
                oOzljRadnici = .OzljRadnici
                If iSelRadnik > -1 And iSelRadnik < oActEvent.OzljRadnici.Count Then
                    oOzljRadnik = oOzljRadnici(iSelRadnik)
                    With oOzljRadnik
                        .ImeIPrezime = Me.cmbOzljRadnici.Text
                        .IzvOzljede = Me.txtIzvOzljede.Text
                        .MjeBorNakOzljede = Me.txtMjeBorNakOzljede.Text
                        .PriOzljede = Me.txtPriOzljede.Text
                        .NacNasOzljede = Me.txtNacNasOzljede.Text
                        .OzlijDioTijela = Me.txtOzljDioTijela.Text
                        .UzrOzljede = Me.txtUzrOzljede.Text
                    End With
                End If
            Else
                oPogRadnici = .PogRadnici
                If iSelRadnik > -1 And iSelRadnik < oActEvent.PogRadnici.Count Then
                    oPogRadnik = oPogRadnici(iSelRadnik)
                    With oPogRadnik
                        .ImeIPrezime = Me.cmbOzljRadnici.Text
                        .IzvOzljede = Me.txtIzvOzljede.Text
                        .MjeBorNakOzljede = Me.txtMjeBorNakOzljede.Text
                        .PriOzljede = Me.txtPriOzljede.Text
                        .NacNasOzljede = Me.txtNacNasOzljede.Text
                        .OzlijDioTijela = Me.txtOzljDioTijela.Text
                        .UzrOzljede = Me.txtUzrOzljede.Text
                    End With
                End If
            End If
        End With

        ' The refill selects the last worker, whose stored values are then loaded into the text
        ' boxes. SaveData, called right after in butOzljRadSpremi_Click, therefore sees that last
        ' worker selected.
        FillOzljRadniciCombo(oActEvent)
    End Sub

    ''' <summary>
    ''' Removes the selected worker from the current event.
    ''' </summary>
    Private Sub butOzljRadOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOzljRadOBrisi.Click
        ObrOzljRadnika()
    End Sub

    ''' <summary>
    ''' Removes the worker at the combo's SelectedIndex from the list chosen by the radio buttons.
    ''' When the list becomes empty, the worker editor returns to its idle state. The removal is
    ''' only in memory here; a later SaveData persists it through SaveChanges.
    ''' </summary>
    Private Function ObrOzljRadnika() As Integer
        Dim oActEvent As clsDogSmrtOzljeda
        Dim eviBroj As Integer
        Dim i As Integer
        Dim oAct As clsDogSmrtOzljeda

        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then Exit Function
        oActEvent = actProject.Dogadaji(eviBroj - 1)

        oAct = oActEvent
        i = cmbOzljRadnici.SelectedIndex
        With oAct 'refreshani objekt tipa razlikuje se od originala
            If Me.rbOzlijeđeni.Checked Then
                If Not .OzljRadnici Is Nothing Then
                    If i < .OzljRadnici.Count Then
                        .OzljRadnici.RemoveAt(i)
                        If .OzljRadnici.Count = 0 Then
                            rbOzlijeđeni.Enabled = True
                            rbPoginuli.Enabled = True
                            cmbOzljRadnici.Enabled = False
                            cmbIzvOzljede.Enabled = False
                            cmbNacNasOzljede.Enabled = False
                            cmbUzrOzljede.Enabled = False
                            cmbPriOzljede.Enabled = False
                            cmbOzljDioTijela.Enabled = False

                            txtMjeBorNakOzljede.ReadOnly = True
                            butOzljRadSpremi.Enabled = False
                            butOzljRadSpremi.BackColor = Me.BackColor 'color

                            txtMjeBorNakOzljede.Cursor = Cursors.No

                            butOzljRadDodaj.Enabled = True
                            butOzljRadOBrisi.Enabled = False
                            butOzljRadPromijeni.Enabled = True
                            butOzljRadSpremi.Enabled = False

                        End If
                    End If
                End If
            Else
                If Not .PogRadnici Is Nothing Then
                    If i < .PogRadnici.Count Then
                        .PogRadnici.RemoveAt(i)
                        If .PogRadnici.Count = 0 Then
                            rbOzlijeđeni.Enabled = True
                            rbPoginuli.Enabled = True
                            cmbOzljRadnici.Enabled = False
                            cmbIzvOzljede.Enabled = False
                            cmbNacNasOzljede.Enabled = False
                            cmbUzrOzljede.Enabled = False
                            cmbPriOzljede.Enabled = False
                            cmbOzljDioTijela.Enabled = False
                            txtMjeBorNakOzljede.ReadOnly = True
                            txtMjeBorNakOzljede.Cursor = Cursors.No
                            butOzljRadDodaj.Enabled = True
                            butOzljRadOBrisi.Enabled = False
                            butOzljRadPromijeni.Enabled = True
                            butOzljRadSpremi.Enabled = False
                            butOzljRadSpremi.Enabled = False
                            butOzljRadSpremi.BackColor = Me.BackColor 'color
                        End If
                    End If
                End If
            End If


            ' Stores the changed event back in the collection and redraws the worker list.
            actProject.Dogadaji(eviBroj - 1) = oAct
            FillOzljRadniciCombo(oAct)
        End With
    End Function

    ''' <summary>
    ''' Writes the ten event fields and the selected worker's fields back into the event, refreshes
    ''' listeners and persists with SaveChanges. It returns True on success. It returns False when
    ''' no event number is shown or when any step raises an error, after showing the error.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo Err_Handler

        Dim eviBroj As Integer
        Dim oActEvent As clsDogSmrtOzljeda
        Dim oOzljRadnici As clsOzljRadnici
        Dim oOzljRadnik As clsOzljRadnik
        Dim oPogRadnici As clsPogRadnici
        Dim oPogRadnik As clsPogRadnik

        'Events
        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then
            SaveData = False
            Exit Function
        End If
        oActEvent = actProject.Dogadaji(eviBroj - 1)

        With oActEvent 'refreshani objekt tipa razlikuje se od originala

            .NadTijelo = Me.txtNadTijelo.Text
            .AdrNadTijela = Me.txtAdrNadTijela.Text
            .MjeDogadaja = Me.txtAdrMjeRada.Text
            .DatDogadaja = Me.txtDatDogadaja.Text
            .VriDogadaja = Me.txtSatDogadaja.Text
            .Opis = Me.txtOpis.Text
            .Voditelj = Me.txtVoditelj.Text
            .Mjere = Me.txtMjere.Text
            .ZatRadnici = Me.txtZatZaposlenici.Text
            .Izvjestitelj = Me.txtIzvRadnik.Text

            If Me.rbOzlijeđeni.Checked Then
                ' Uses the current SelectedIndex, unlike SaveRadData, which uses iSelRadnik.
                If Me.cmbOzljRadnici.SelectedIndex > -1 And Me.cmbOzljRadnici.SelectedIndex < oActEvent.OzljRadnici.Count Then
                    oOzljRadnik = oActEvent.OzljRadnici(Me.cmbOzljRadnici.SelectedIndex)
                    With oOzljRadnik
                        .ImeIPrezime = Me.cmbOzljRadnici.Text
                        .IzvOzljede = Me.txtIzvOzljede.Text
                        .MjeBorNakOzljede = Me.txtMjeBorNakOzljede.Text
                        .PriOzljede = Me.txtPriOzljede.Text
                        .NacNasOzljede = Me.txtNacNasOzljede.Text
                        .OzlijDioTijela = Me.txtOzljDioTijela.Text
                        .UzrOzljede = Me.txtUzrOzljede.Text
                    End With
                End If
            End If
            If Me.rbPoginuli.Checked Then
                If Me.cmbOzljRadnici.SelectedIndex > -1 And Me.cmbOzljRadnici.SelectedIndex < oActEvent.PogRadnici.Count Then
                    oPogRadnik = oActEvent.PogRadnici(Me.cmbOzljRadnici.SelectedIndex)
                    With oPogRadnik
                        .ImeIPrezime = Me.cmbOzljRadnici.Text
                        .IzvOzljede = Me.txtIzvOzljede.Text
                        .MjeBorNakOzljede = Me.txtMjeBorNakOzljede.Text
                        .PriOzljede = Me.txtPriOzljede.Text
                        .NacNasOzljede = Me.txtNacNasOzljede.Text
                        .OzlijDioTijela = Me.txtOzljDioTijela.Text
                        .UzrOzljede = Me.txtUzrOzljede.Text
                    End With
                End If
            End If

            actProject.Dogadaji(eviBroj - 1) = oActEvent 'actProject osvježava objekt u kolekciji (jer je refreshani objekt)
        End With

        ' Clears the dirty state only after the event is written back; the error path leaves
        ' DataChanged unchanged.
        DataChanged = False
        Me.butSpremi.BackColor = Me.BackColor
        ' The event is raised with the zero-based selection index, while SaveChanges below gets
        ' the one-based number from txtEviBroj.
        actProject.Dogadaji.RaiseEvent_ActiveDataChanged(iSelDogSmrtOzljeda)
        FillOzljRadniciCombo(oActEvent)
        actProject.Dogadaji.SaveChanges(eviBroj)
        IsChanged = True
        ' Turning InterMode off makes TextChanged and the radio button handlers ignore later
        ' programmatic refills.
        actProject.InterMode = False

        SaveData = True
        Exit Function
Err_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        SaveData = False
    End Function

    ''' <summary>
    ''' Refills the lookup combos, then loads the event at iSelDogSmrtOzljeda into the fields and
    ''' the worker list. An index outside 0 to Count-1 leaves the fields untouched and returns
    ''' False.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo Err_Handler

        Dim oDogađaj As clsDogSmrtOzljeda

        FillDogadajiCombo()
        If iSelDogSmrtOzljeda < 0 Then Exit Function
        If iSelDogSmrtOzljeda > actProject.Dogadaji.Count - 1 Then Exit Function

        ' Settles pending edits of the previously shown event, and deletes this user's .OIR-1
        ' file, before its fields are overwritten.
        BeforeSelectionChange()

        oDogađaj = actProject.Dogadaji(iSelDogSmrtOzljeda)

        With oDogađaj
            ' The stored event number goes into txtEviBroj, which the other methods read back as a
            ' one-based position.
            Me.txtEviBroj.Text = Format(.EviBroj, IF3)
            Me.txtNadTijelo.Text = .NadTijelo
            Me.txtAdrMjeRada.Text = .MjeDogadaja
            Me.txtAdrNadTijela.Text = .AdrNadTijela
            Me.txtDatDogadaja.Text = .DatDogadaja
            Me.txtSatDogadaja.Text = .VriDogadaja
            Me.txtVoditelj.Text = .Voditelj
            Me.txtIzvRadnik.Text = .Izvjestitelj
            Me.txtOpis.Text = .Opis
            Me.txtMjere.Text = .Mjere
            Me.txtZatZaposlenici.Text = .ZatRadnici
        End With

        FillOzljRadniciCombo(oDogađaj)

        FillData = True
        Exit Function
Err_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        ' Resume Next continues with the statement after the one that failed, so after the message
        ' the remaining fields are still loaded.
        Resume Next
        FillData = False
    End Function

    ''' <summary>
    ''' Records the new selection in iSelRadnik, then shows that worker's six injury values. The
    ''' name is not copied because the combo itself shows it.
    ''' </summary>
    Private Sub cmbOzljRadnici_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOzljRadnici.SelectedIndexChanged
        Dim eviBroj As Integer
        Dim oActEvent As clsDogSmrtOzljeda
        Dim oOzljRadnici As clsOzljRadnici
        Dim oOzljRadnik As clsOzljRadnik
        Dim oPogRadnici As clsPogRadnici
        Dim oPogRadnik As clsPogRadnik

        iSelRadnik = cmbOzljRadnici.SelectedIndex
        'Events
        Integer.TryParse(Me.txtEviBroj.Text, eviBroj)
        If eviBroj <= 0 Then Exit Sub
        oActEvent = actProject.Dogadaji(eviBroj - 1)

        With oActEvent 'refreshani objekt tipa razlikuje se od originala
            If Me.rbOzlijeđeni.Checked Then
                oOzljRadnici = .OzljRadnici
                If Me.cmbOzljRadnici.SelectedIndex > -1 And Me.cmbOzljRadnici.SelectedIndex < oActEvent.OzljRadnici.Count Then
                    oOzljRadnik = oOzljRadnici(Me.cmbOzljRadnici.SelectedIndex)
                    With oOzljRadnik
                        Me.txtIzvOzljede.Text = .IzvOzljede
                        Me.txtMjeBorNakOzljede.Text = .MjeBorNakOzljede
                        Me.txtPriOzljede.Text = .PriOzljede
                        Me.txtNacNasOzljede.Text = .NacNasOzljede
                        Me.txtOzljDioTijela.Text = .OzlijDioTijela
                        Me.txtUzrOzljede.Text = .UzrOzljede
                    End With
                End If
            Else
                oPogRadnici = .PogRadnici
                If Me.cmbOzljRadnici.SelectedIndex > -1 And Me.cmbOzljRadnici.SelectedIndex < oActEvent.PogRadnici.Count Then
                    oPogRadnik = oPogRadnici(Me.cmbOzljRadnici.SelectedIndex)
                    With oPogRadnik
                        Me.txtIzvOzljede.Text = .IzvOzljede
                        Me.txtMjeBorNakOzljede.Text = .MjeBorNakOzljede
                        Me.txtPriOzljede.Text = .PriOzljede
                        Me.txtNacNasOzljede.Text = .NacNasOzljede
                        Me.txtOzljDioTijela.Text = .OzlijDioTijela
                        Me.txtUzrOzljede.Text = .UzrOzljede
                    End With
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the five lookup combos with the IDs from actDataBase. A list is cleared only when its
    ''' source exists, so a source that is Nothing keeps its old items.
    ''' </summary>
    Public Sub FillDogadajiCombo()
        Dim oOzljeda As clsOzljeda
        Dim oardbEvi As clsComDataBase

        'punjenje comboboxa za selekciju događaja

        oardbEvi = actDataBase

        If Not oardbEvi.IzvorOzljede Is Nothing Then
            Me.cmbIzvOzljede.Items.Clear()
            For Each oOzljeda In oardbEvi.IzvorOzljede
                Me.cmbIzvOzljede.Items.Add(oOzljeda.OzljedaID)
            Next oOzljeda
        End If

        If Not oardbEvi.NacinOzljede Is Nothing Then
            Me.cmbNacNasOzljede.Items.Clear()
            For Each oOzljeda In oardbEvi.NacinOzljede
                Me.cmbNacNasOzljede.Items.Add(oOzljeda.OzljedaID)
            Next oOzljeda
        End If

        If Not oardbEvi.UzrokOzljede Is Nothing Then
            Me.cmbUzrOzljede.Items.Clear()
            For Each oOzljeda In oardbEvi.UzrokOzljede
                Me.cmbUzrOzljede.Items.Add(oOzljeda.OzljedaID)
            Next oOzljeda
        End If

        If Not oardbEvi.PrirodaOzljede Is Nothing Then
            Me.cmbPriOzljede.Items.Clear()
            For Each oOzljeda In oardbEvi.PrirodaOzljede
                Me.cmbPriOzljede.Items.Add(oOzljeda.OzljedaID)
            Next oOzljeda
        End If

        If Not oardbEvi.DioTijelaOzljede Is Nothing Then
            Me.cmbOzljDioTijela.Items.Clear()
            For Each oOzljeda In oardbEvi.DioTijelaOzljede
                Me.cmbOzljDioTijela.Items.Add(oOzljeda.OzljedaID)
            Next oOzljeda
        End If

        oardbEvi = Nothing
    End Sub


    ''' <summary>
    ''' Both radio buttons share this handler, so one switch raises it twice and the list is rebuilt
    ''' twice. It runs only during an edit session.
    ''' </summary>
    Private Sub rbOzlijeđeni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOzlijeđeni.CheckedChanged, rbPoginuli.CheckedChanged
        Dim eviBroj As Integer
        Dim oActEvent As clsDogSmrtOzljeda

        If Not actProject.InterMode Then Exit Sub

        ' Uses the zero-based iSelCombo directly, whereas other methods use txtEviBroj minus one;
        ' iSelCombo 0 and txtEviBroj 1 both reach Dogadaji(0).
        eviBroj = iSelCombo
        If eviBroj < 0 Then Exit Sub
        oActEvent = actProject.Dogadaji(eviBroj)
        Me.FillOzljRadniciCombo(oActEvent)
    End Sub

    ''' <summary>
    ''' Clears the worker list and every lookup field, then lists the workers of the kind chosen by
    ''' the radio buttons. It selects the last worker, or shows "Nema podataka" when the list is
    ''' empty.
    ''' </summary>
    Public Sub FillOzljRadniciCombo(ByVal actDogadaj As clsDogSmrtOzljeda)
        Dim oOzljRad As clsOzljRadnik
        Dim oOzljRadnici As clsOzljRadnici
        Dim sOzlRadnik As String
        Dim oPogRad As clsPogRadnik
        Dim oPogRadnici As clsPogRadnici
        Dim sPogRadnik As String

        Dim iBroj As Integer

        If actDogadaj Is Nothing Then Exit Sub
        iBroj = -1


        ' Clearing the items also resets the selection, which the SelectedIndexChanged handler
        ' records in iSelRadnik.
        Me.cmbOzljRadnici.Items.Clear()

        Me.cmbIzvOzljede.Text = ""
        Me.txtIzvOzljede.Text = ""
        Me.cmbNacNasOzljede.Text = ""
        Me.txtNacNasOzljede.Text = ""
        Me.cmbUzrOzljede.Text = ""
        Me.txtUzrOzljede.Text = ""
        Me.cmbPriOzljede.Text = ""
        Me.txtPriOzljede.Text = ""
        Me.cmbOzljDioTijela.Text = ""
        Me.txtOzljDioTijela.Text = ""

        Me.txtMjeBorNakOzljede.Text = ""

        If Me.rbOzlijeđeni.Checked Then
            oOzljRadnici = actDogadaj.OzljRadnici
            iBroj = -1
            For Each oOzljRad In oOzljRadnici
                iBroj = iBroj + 1
                If oOzljRad.ImeIPrezime = "" Then
                    ' An unnamed worker is labelled by its zero-based position; the third unnamed
                    ' entry shows as "2 - Radnik".
                    sOzlRadnik = iBroj.ToString & " - Radnik"
                Else
                    sOzlRadnik = oOzljRad.ImeIPrezime
                End If

                Me.cmbOzljRadnici.Items.Add(sOzlRadnik)
            Next oOzljRad
        Else
            oPogRadnici = actDogadaj.PogRadnici
            iBroj = -1
            For Each oPogRad In oPogRadnici
                iBroj = iBroj + 1
                If oPogRad.ImeIPrezime = "" Then
                    sPogRadnik = iBroj.ToString & " - Radnik"
                Else
                    sPogRadnik = oPogRad.ImeIPrezime
                End If

                Me.cmbOzljRadnici.Items.Add(sPogRadnik)
            Next oPogRad
        End If
        If Me.cmbOzljRadnici.Items.Count > 0 Then
            ' Selecting the last item fires cmbOzljRadnici_SelectedIndexChanged, which refills the
            ' injury boxes just cleared above.
            Me.cmbOzljRadnici.SelectedIndex = cmbOzljRadnici.Items.Count - 1
        Else
            Me.cmbOzljRadnici.Text = "Nema podataka"
        End If
    End Sub

    ''' <summary>
    ''' Settles unsaved edits before the shown event changes or the form closes, then deletes this
    ''' user's .OIR-1 file. With AutoStoreData it saves without asking; otherwise "Yes" saves and
    ''' "No" discards. The function never assigns a result, so it returns False.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        Dim actCD As String
        Dim ImeDat As String
        Dim answer

        If DataChanged Then
            If actProject.AutoStoreData = True Then
                Me.butSpremi_Click(Nothing, Nothing)
            Else
                answer = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                Select Case answer
                    Case MsgBoxResult.Yes
                        ' The worker save ends by re-entering edit mode through
                        ' butPromijeni_Click, and the form save that follows leaves it again.
                        Me.butOzljRadSpremi_Click(Nothing, Nothing)
                        Me.butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Passing Nothing makes butOdustani_Click reset the controls without
                        ' reloading through FillData, which would call this method again.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' Runs whether or not anything was changed. Dir returns "" when the file is absent, so
        ' Kill is only called on an existing file.
        actCD = sbExtract(FileName, "\", True)
        ImeDat = Dir(actCD & "\" & UserName & ".OIR-1")
        If ImeDat <> "" Then Kill(actCD & "\" & UserName & ".OIR-1")

    End Function
End Class
