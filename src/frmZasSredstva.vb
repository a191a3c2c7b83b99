' Edits the protective equipment issued to one worker. One combo lists the worker's assigned items
' and another lists the available catalogue items, and the selected assigned item's issue date,
' register keeper and note are shown in text boxes. butPromijeni_Click unlocks editing after
' checking Radnici.CheckIsInUse. SaveData writes the boxes back into the worker's list, and
' butOdustani_Click reloads and locks the form again. The DataChanged flag drives
' BeforeSelectionChange, which saves or asks before a reload or close and then deletes this user's
' .rad file beside the project file.
Imports System.Drawing.Image
Public Class frmZasSredstva
    ''' <summary>
    ''' True while edits are pending. Text edits and entering edit mode set it; save, cancel or an
    ''' invalid item selection clear it.
    ''' </summary>
    Dim DataChanged As Boolean = False

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazRadMjesta.TextChanged, txtOrgJedinica.TextChanged, txtVodUpisnika.TextChanged, txtNapomena.TextChanged, txtDatZaduzenja.TextChanged, txtNazRadMjesta.TextChanged
        ' Programmatic fills run with InterMode off, so loading a record does not mark it dirty;
        ' typing counts only once editing is unlocked.
        If Not actProject.InterMode Then Exit Sub
        If Not butSpremi.Enabled Then Exit Sub
        DataChanged = True
        butSpremi.BackColor = Color.SkyBlue
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBr As Integer
        ' Non-numeric text leaves iEviBr at 0, which takes the "not selected" branch.
        Integer.TryParse(txtEviBroj.Text, iEviBr)
        If iEviBr > 0 Then

            ' The holder shown is built from the first *.rad file Dir finds in the project file's
            ' folder, split by sbExtract on "_" and "." into computer and user; with several such
            ' files, only one is reported.
            If actProject.Radnici.CheckIsInUse(iEviBr) Then
                Dim komp As String
                Dim korisnik As String
                Dim SharedPath As String = sbExtract(FileName, "\", True)
                Dim sRad As String = Dir(SharedPath & "\" & "*.rad", FileAttribute.Normal)
                komp = sbExtract(sRad, "_", True)
                Dim kor As String
                kor = sbExtract(sRad, "_", False)
                korisnik = sbExtract(kor, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & korisnik & _
                       " na računalu " & komp)
                Exit Sub
            End If


            ' Unlocks the fields; the I-beam cursor replaces the No cursor used while they are
            ' locked.
            cmbDosZasSredstva.Enabled = True
            txtVodUpisnika.ReadOnly = False
            txtVodUpisnika.Cursor = Cursors.IBeam
            txtNapomena.ReadOnly = False
            txtNapomena.Cursor = Cursors.IBeam
            txtDatZaduzenja.ReadOnly = False
            txtDatZaduzenja.Cursor = Cursors.IBeam

            butDodaj.Enabled = True
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True
            butObrisi.Enabled = True
            ' Reached only after CheckIsInUse returned False. The save, cancel and add paths later
            ' call Radnici.SaveChanges for the same worker number.
            actProject.Radnici.MarkAsReadOnly(iEviBr)
            ' Entering edit mode marks the form dirty at once, so leaving it later brings up the
            ' save prompt in BeforeSelectionChange even without typing.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If

        ' Set on the success and no-worker paths, but not when the record is in use, because that
        ' branch exits earlier.
        actProject.InterMode = True
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        ' When SaveData returns False (no worker, no item, or an error), the form stays in edit
        ' mode.
        If Not SaveData() Then Exit Sub
        cmbDosZasSredstva.Enabled = False
        txtVodUpisnika.ReadOnly = True
        txtVodUpisnika.Cursor = Cursors.No
        txtNapomena.ReadOnly = True
        txtNapomena.Cursor = Cursors.No
        txtDatZaduzenja.ReadOnly = True
        txtDatZaduzenja.Cursor = Cursors.No
        butDodaj.Enabled = False
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butObrisi.Enabled = False
    End Sub


    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' BeforeSelectionChange passes Nothing as sender, which skips this reload. Otherwise
        ' FillData would call BeforeSelectionChange again from inside itself.
        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        Dim iEviBr As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBr)
        If iEviBr > 0 Then
            ' SaveChanges is called on cancel as well, after the reload has discarded the edits.
            actProject.Radnici.SaveChanges(iEviBr)
        End If
        cmbDosZasSredstva.Enabled = False
        txtVodUpisnika.ReadOnly = True
        txtVodUpisnika.Cursor = Cursors.No
        txtNapomena.ReadOnly = True
        txtNapomena.Cursor = Cursors.No
        txtDatZaduzenja.ReadOnly = True
        txtDatZaduzenja.Cursor = Cursors.No
        butDodaj.Enabled = False
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butObrisi.Enabled = False
        DataChanged = False
        ' Removes the SkyBlue marker that shows pending changes.
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub frmZasSredstva_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        ' Saves the previous input marker and makes this form's Tag the active one. FillData
        ' already calls FillZasSreCombo, so the next line rebuilds the same list.
        oldInput = actInput
        actInput = CStr(Me.Tag)
        FillData()
        FillZasSreCombo()
    End Sub


    Private Sub frmOpciPodORadniku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing settles pending edits and removes the user's .rad file through
        ' BeforeSelectionChange.
        BeforeSelectionChange()
    End Sub

    Private Sub frmOpciPodORadniku_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormZasSredstva = Nothing
    End Sub


    Private Sub frmOpciPodORadniku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(CType(sender, Form))
    End Sub


    ''' <summary>
    ''' txtEviBroj holds a 1-based worker number, so the number 3 selects Radnici.Item(2).
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo errHandler

        Dim ir As Integer
        Integer.TryParse(txtEviBroj.Text, ir)
        Dim actRadnik As clsRadnik
        If ir > 0 And ir <= actProject.Radnici.Count Then
            actRadnik = actProject.Radnici.Item(ir - 1)
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
            ' Exit Function returns the default False here.
            Exit Function
        End If

        Dim actOsoZasSre As clsOsoZasSredstvo
        With actRadnik
            ' An item index outside PodOsoZasSredstva discards the edits by reloading and returns
            ' False.
            If cmbZadZasSredstva.SelectedIndex < 0 Or cmbZadZasSredstva.SelectedIndex > actRadnik.PodOsoZasSredstva.Count - 1 Then
                MsgBox("Zaštitno sredstvo nije odabrano.", MsgBoxStyle.Information)
                DataChanged = False
                FillData()
                butSpremi.BackColor = Me.BackColor
                Return False
            End If
            actOsoZasSre = actRadnik.PodOsoZasSredstva.Item(cmbZadZasSredstva.SelectedIndex)
            With actOsoZasSre
                ' An empty date stores today's date; otherwise the typed text is assigned, and any
                ' error raised goes to errHandler.
                If txtDatZaduzenja.Text = "" Then
                    .DatIzdavanja = Now.Date
                Else
                    .DatIzdavanja = txtDatZaduzenja.Text
                End If
                .VodUpisnika = txtVodUpisnika.Text
                ' A non-empty keeper also becomes the database default, which DodajZasSredstvo
                ' preloads into new items.
                If txtVodUpisnika.Text <> "" Then
                    actDataBase.VodUpisnika = txtVodUpisnika.Text
                End If
                .Napomena = txtNapomena.Text
                actRadnik.PodOsoZasSredstva.Item(cmbZadZasSredstva.SelectedIndex) = actOsoZasSre
            End With
        End With
        actProject.Radnici.Item(ir - 1) = actRadnik
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
        ' Notifies listeners, persists worker ir, sets the global IsChanged flag and turns
        ' InterMode off, so text edits stop marking changes until edit mode is entered again.
        actProject.Radnici.RaiseEvent_ActiveDataChanged(iSelItem)
        actProject.Radnici.SaveChanges(ir)
        IsChanged = True
        actProject.InterMode = False
        Return True
' Reached only through On Error, because the success path returns above.
errHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function

    Private Sub cmbZadZasSredstva_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZadZasSredstva.SelectedIndexChanged
        ' InterMode is turned off while the boxes are filled so txt_TextChanged ignores these
        ' writes, and it is restored at the end; the early exits leave it off.
        If Not actProject.InterMode Then Exit Sub
        actProject.InterMode = False

        ' This lookup by iSelCombo is replaced by the one based on txtEviBroj below.
        Dim actRadnik As clsRadnik = actProject.Radnici.Item(iSelCombo)
        Dim ir As Integer
        Integer.TryParse(txtEviBroj.Text, ir)
        If ir > 0 And ir <= actProject.Radnici.Count Then
            actRadnik = actProject.Radnici.Item(ir - 1)
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If
        With actRadnik
            Dim i As Integer = cmbZadZasSredstva.SelectedIndex
            ' The combo index matches the position in PodOsoZasSredstva because FillOsoZasSreCombo
            ' adds the entries in list order.
            If i >= 0 Then
                With .PodOsoZasSredstva.Item(i)
                    If cmbZadZasSredstva.SelectedIndex < 0 Or cmbZadZasSredstva.SelectedIndex > actRadnik.PodOsoZasSredstva.Count - 1 Then
                        MsgBox("Zaštitno sredstvo nije odabrano.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    txtVodUpisnika.Text = .VodUpisnika
                    txtDatZaduzenja.Text = CStr(.DatIzdavanja)
                    txtNapomena.Text = CStr(.Napomena)
                End With
            End If
        End With
        actProject.InterMode = True
    End Sub

    Public Function FillData() As Boolean
        On Error GoTo errHandler

        ' Settles any pending edits before the boxes are overwritten. iSelCombo is a 0-based
        ' Radnici index, and a negative value returns False without filling anything.
        BeforeSelectionChange()
        FillZasSreCombo()
        If iSelCombo < 0 Then Return False
        Dim actRadnik As clsRadnik = actProject.Radnici.Item(iSelCombo)
        With actRadnik
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtNazRadMjesta.Text = .NazRadMjesta
            txtOrgJedinica.Text = .OrgJedinica
            ' Selects the last assigned item, so the boxes show the newest entry; with no items
            ' the index is -1 and the boxes are cleared there.
            FillOsoZasSreCombo(actRadnik)
            Dim i As Integer = cmbZadZasSredstva.SelectedIndex
            If Not i < 0 Then
                With .PodOsoZasSredstva.Item(i)
                    txtDatZaduzenja.Text = CStr(.DatIzdavanja)
                    txtNapomena.Text = CStr(.Napomena)
                    txtVodUpisnika.Text = CStr(.VodUpisnika)
                End With
            End If
        End With
        Return True
errHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function


    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        txtVodUpisnika.Focus()
        ' Adds the chosen catalogue item and saves. Then butPromijeni_Click re-runs the in-use
        ' check and re-enters edit mode with the form marked dirty.
        DodajZasSredstvo()
        Dim ieviBr As Integer
        Integer.TryParse(txtEviBroj.Text, ieviBr)
        actProject.Radnici.SaveChanges(ieviBr)

        butPromijeni_Click(sender, e)

    End Sub

    Private Sub DodajZasSredstvo()
        ' Preloads the default keeper and blanks the date and note, so the new entry gets today's
        ' date.
        txtVodUpisnika.Text = actDataBase.VodUpisnika
        txtDatZaduzenja.Text = ""
        txtNapomena.Text = ""
        Dim actRadnik As clsRadnik
        Dim actZasSredstvo As clsZasSredstvo
        Dim i As Integer
        Integer.TryParse(txtEviBroj.Text, i)
        If i > 0 And i <= actProject.Radnici.Count Then
            actRadnik = actProject.Radnici.Item(i - 1)
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Because of the And, this is true only for a negative index, which is always below Count,
        ' so the message appears only when nothing is selected.
        If cmbDosZasSredstva.SelectedIndex < 0 And cmbDosZasSredstva.SelectedIndex < actDataBase.ZasSredstva.Count Then
            MsgBox("Dostupno zaštitno sredstvo nije odabrano", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The combo index matches the position in ZasSredstva because FillZasSreCombo lists the
        ' items in collection order.
        actZasSredstvo = actDataBase.ZasSredstva.Item(cmbDosZasSredstva.SelectedIndex)


        Dim actOsoZasSre As New clsOsoZasSredstvo
        With actOsoZasSre
            ' EviBroj is the count before adding, so a worker with 2 items gives the new one
            ' EviBroj 2.
            .EviBroj = actRadnik.PodOsoZasSredstva.Count
            .Naziv = actZasSredstvo.Naziv
            .VodUpisnika = txtVodUpisnika.Text
            If txtDatZaduzenja.Text = "" Then .DatIzdavanja = Now.Date Else .DatIzdavanja = txtDatZaduzenja.Text
            .Napomena = txtNapomena.Text
        End With
        actRadnik.PodOsoZasSredstva.Add(actOsoZasSre)
        ' Rebuilding the combo selects the newly added last entry.
        FillOsoZasSreCombo(actRadnik)
    End Sub

    Private Sub butObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrisi.Click
        Dim actRadnik As clsRadnik
        Dim i As Integer
        Integer.TryParse(txtEviBroj.Text, i)
        If i > 0 And i <= actProject.Radnici.Count Then
            actRadnik = actProject.Radnici.Item(i - 1)
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cmbZadZasSredstva.SelectedIndex < 0 Or cmbZadZasSredstva.SelectedIndex > actRadnik.PodOsoZasSredstva.Count - 1 Then
            MsgBox("Zaštitno sredstvo nije odabrano", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim msgRes = MsgBox("Želite li izbrisati" & cmbZadZasSredstva.Text & " iz evidencije ?", MsgBoxStyle.YesNo)
        Select Case msgRes
            Case MsgBoxResult.Yes
                ' Only a Yes answer removes the item; rebuilding the combo then selects the last
                ' remaining entry.
                actRadnik.PodOsoZasSredstva.RemoveAt(cmbZadZasSredstva.SelectedIndex)
                FillOsoZasSreCombo(actRadnik)
        End Select
    End Sub

    Public Sub FillZasSreCombo()
        Dim actZasSre As clsZasSredstvo
        cmbDosZasSredstva.Items.Clear()
        Dim sNaz As String
        Dim i As Integer = -1
        ' Nameless items show their 0-based position, so the third one appears as "2 - Zaštitno
        ' sredstvo"; named items get a leading space.
        For Each actZasSre In actDataBase.ZasSredstva
            i += 1
            If actZasSre.Naziv = "" Then
                sNaz = i.ToString & " - " & "Zaštitno sredstvo"
            Else
                sNaz = " " & actZasSre.Naziv
            End If
            cmbDosZasSredstva.Items.Add(sNaz)
        Next actZasSre
    End Sub

    Public Sub FillOsoZasSreCombo(ByVal actRadnik As clsRadnik)
        ' The available-item text is cleared even when actRadnik is Nothing, but the assigned list
        ' is then left as it was.
        cmbDosZasSredstva.Text = ""
        Dim sNaz As String
        If actRadnik Is Nothing Then Exit Sub
        Dim i As Integer = -1
        cmbZadZasSredstva.Items.Clear()
        Dim actOsoZasSre As clsOsoZasSredstvo
        i = -1
        For Each actOsoZasSre In actRadnik.PodOsoZasSredstva
            i += 1
            If actOsoZasSre.Naziv = "" Then
                sNaz = i.ToString & " - " & "Zaštitno sredstvo"
            Else
                sNaz = " " & actOsoZasSre.Naziv
            End If
            cmbZadZasSredstva.Items.Add(sNaz)
        Next actOsoZasSre
        ' On an empty list Count - 1 is -1, which clears the selection; placeholder text and blank
        ' boxes follow.
        cmbZadZasSredstva.SelectedIndex = cmbZadZasSredstva.Items.Count - 1
        If cmbZadZasSredstva.Items.Count = 0 Then
            cmbZadZasSredstva.Text = "Nema zaduženih zaštitnih sredstava"
            txtDatZaduzenja.Text = ""
            txtNapomena.Text = ""
            txtVodUpisnika.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Saves automatically or asks when DataChanged is set. Nothing as sender keeps
    ''' butOdustani_Click from calling FillData, which would re-enter here. No value is assigned, so
    ''' callers get False.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean

        Dim sRad As String
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim msgRes = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                Select Case msgRes
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
        ' The user's .rad file in the project folder is deleted whether or not any data changed.
        sRad = sbExtract(FileName, "\", True)

        If Dir(sRad & "\" & UserName & ".rad", FileAttribute.Normal) <> "" Then
            Kill(sRad & "\" & UserName & ".rad")
        End If

    End Function

End Class
