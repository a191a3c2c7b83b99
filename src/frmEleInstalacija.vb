''' <summary>
''' Edits one electrical installation record from actProject.EleInstalacije and its list of tests,
''' showing one test at a time in the controls. The record to load is picked by the global
''' iSelEleInsItem, while every handler finds it again from the one-based number in txtEviBroj as
''' index EviBroj - 1. The fields stay locked until butPromijeni_Click opens them, after checking
''' that another user does not hold the record; butDodaj_Click adds a record and then reuses that
''' handler. butSpremi_Click relocks the fields and stores them through SaveData, and
''' butOdustani_Click relocks them and reloads through FillData. DataChanged drives the
''' store-or-discard prompt in BeforeSelectionChange, which runs before every reload and when the
''' form closes.
''' </summary>
Public Class frmEleInstalacija
    ''' <summary>
    ''' Set by the change handler and by the open, add and edit paths, and cleared by SaveData and
    ''' butOdustani_Click. BeforeSelectionChange and cmbDatObaIspitivanja_Enter read it to decide
    ''' whether to store.
    ''' </summary>
    Private DataChanged As Boolean = False

#Region "control_changed"

    ''' <summary>
    ''' One handler serves every editable control. It counts a change only in interactive mode and
    ''' only while Spremi is enabled, so values set into the controls while the form is locked never
    ''' mark it dirty.
    ''' </summary>
    Private Sub txtObjProstor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObjProstor.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged, rbDa.CheckedChanged, rbNe.CheckedChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, txtDatPonIspitivanja.TextChanged, chbEleInstalacija.CheckedChanged, chbFunPregled.CheckedChanged, chbIndDodir.CheckedChanged, chbDirDodir.CheckedChanged, chbEleInsOtpIzolacije.CheckedChanged, chbIzjPotencijala.CheckedChanged, cmbDatObaIspitivanja.SelectedIndexChanged, txtRokIspitivanja.TextChanged
        ' iSelData is updated on every one of these events, even before the interactive-mode check
        ' returns early.
        iSelData = cmbOvlUstIliTrgDrustvo.SelectedIndex
        If actProject.InterMode = False Then
            Exit Sub
        End If
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

#End Region

#Region "txtObjProstor_KeyDown"

    Private Sub txtObjProstor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjProstor.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown, rbDa.KeyDown, rbNe.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, txtRokIspitivanja.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

#End Region

#Region "Promijeni"

    ''' <summary>
    ''' Opens the shown record for editing. A blank or non-numeric number parses to 0 and leads to
    ''' the "not selected" message. If CheckIsInUse reports the record as taken, the form stays
    ''' locked and the holder is reported instead.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer
        Dim sStored As String
        Dim sPC As String
        Dim sUser As String
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            If actProject.EleInstalacije.CheckIsInUse(iEviBroj) = True Then
                ' The holder is read from the name of an .ei file in the folder taken from
                ' FileName. Dir$ returns only the first match, so with several such files only one
                ' is reported. The part before "_" is shown as the computer and the rest, cut at
                ' ".", as the user, e.g. "PC7_user1.ei" gives "PC7" and "user1".
                sStored = sbExtract(FileName, "\", True)
                sStored = Dir$(sStored + "\*.ei")
                sPC = sbExtract(sStored, "_", True)
                sUser = sbExtract(sStored, "_", False)
                sUser = sbExtract(sUser, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sPC)
                Exit Sub
            Else
                txtObjProstor.ReadOnly = False

                cmbDatObaIspitivanja.Enabled = True
                butDodIspitivanje.Enabled = True
                ' The test controls open only when a test is selected. With no tests, only the
                ' date list and the add-test button become usable.
                If cmbDatObaIspitivanja.SelectedIndex >= 0 Then
                    butObrIspitivanje.Enabled = True
                    chbEleInstalacija.Enabled = True
                    chbFunPregled.Enabled = True
                    chbIndDodir.Enabled = True
                    chbDirDodir.Enabled = True
                    chbEleInsOtpIzolacije.Enabled = True
                    chbIzjPotencijala.Enabled = True
                    chbEleInsOtpIzolacije.Enabled = True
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

                ' This runs only after the in-use check has passed.
                actProject.EleInstalacije.MarkAsReadOnly(iEviBroj)
                ' Opening a record for editing already counts as a change, so Spremi is
                ' highlighted and BeforeSelectionChange will store or prompt even if nothing is
                ' typed.
                If butSpremi.Enabled Then
                    DataChanged = True
                    butSpremi.BackColor = Color.SkyBlue
                End If

            End If
        Else
            MsgBox("Električna instalacija nije odabrana!", MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region "Spremi"

    ''' <summary>
    ''' Locks the same controls that butOdustani_Click locks, then stores. BeforeSelectionChange
    ''' also calls it with Nothing arguments when changes are to be kept.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtObjProstor.ReadOnly = True

        cmbDatObaIspitivanja.Enabled = False
        butDodIspitivanje.Enabled = False
        butObrIspitivanje.Enabled = False
        chbEleInstalacija.Enabled = False
        chbFunPregled.Enabled = False
        chbIndDodir.Enabled = False
        chbDirDodir.Enabled = False
        chbEleInsOtpIzolacije.Enabled = False
        chbIzjPotencijala.Enabled = False
        chbEleInsOtpIzolacije.Enabled = False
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

        ' SaveData stores nothing and returns False when the record number is not positive, but
        ' the controls are locked in either case.
        SaveData()
    End Sub

#End Region

#Region "Dodaj"

    ''' <summary>
    ''' A new clsEleInstalacija is added only when actInput is the electrical-installation path set
    ''' by frmEleInstalacija_Enter. For any other input, nothing is added, but the refresh,
    ''' selection and opening steps below still run.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iEviBroj As Integer
        Select Case actInput
            Case "//Sredstva_rada/Instalacije/EleInstalacija"
                With actProject.EleInstalacije
                    Dim o As New clsEleInstalacija
                    o.OrgJedinica = sOrgUnit
                    .AddItem(o)
                End With
            Case Else
        End Select

        'In ovu proceduru zbog inicijaliziranih podataka
        MainForm.FillItemsCombo()

        ' The new item is taken to be the last entry of the main form's list, e.g. with 5 entries
        ' index 4 is selected.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1

        MainForm.cmbDescriptions.SelectedIndex = iSelCombo

        'Postavljanje prvih koraka
        butPromijeni_Click(sender, e)

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' If no record number came through, the object field and test-adding controls are still
        ' opened.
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

        ' The new record is written at once, before any of its fields are stored. It is then
        ' marked changed so that leaving the form stores it or prompts.
        actProject.EleInstalacije.SaveChanges(iEviBroj)
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

#End Region

#Region "frmEleInstalacija_Enter"

    ''' <summary>
    ''' Remembers the previous actInput and switches it to this form's Tag, which butDodaj_Click's
    ''' Select Case tests. The organisation list is refilled on each entry, so entries added in
    ''' frmOvlUstIliTrgDrustvo appear once focus returns here.
    ''' </summary>
    Private Sub frmEleInstalacija_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        oldInput = actInput
        actInput = Tag
        'fill combo boxes for selection 
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub

#End Region

#Region "frmEleInstalacija_FormClosing"

    Private Sub frmEleInstalacija_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are stored or discarded, and this user's .ei file is deleted, before the
        ' form goes.
        BeforeSelectionChange()
    End Sub

#End Region

#Region "frmEleInstalacija_FormClosed"

    Private Sub frmEleInstalacija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the global reference means a later open creates a new instance instead of
        ' reusing a closed one.
        actFormEleInstalacija = Nothing
    End Sub

#End Region

#Region "SaveData"

    ''' <summary>
    ''' Copies the controls into the record and into the selected test only, writes the record back,
    ''' clears the dirty state, raises the change event and saves. On any error, On Error shows a
    ''' message and Resume Next continues with the statement after the failing one, so the later
    ''' steps still run.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo Proc_Err
        Dim obj As clsEleInstalacija
        Dim EviBroj As Integer
        Dim itmNumber As Integer
        Dim i As Integer

        itmNumber = Integer.TryParse(txtEviBroj.Text, EviBroj)
        If EviBroj <= 0 Then Return False

        ' The one-based number maps to a zero-based index, e.g. record 3 is at index 2.
        obj = actProject.EleInstalacije(EviBroj - 1)

        With obj

            .ObjProstor = txtObjProstor.Text

            i = cmbDatObaIspitivanja.SelectedIndex
            ' When no test is selected, i is -1 and only ObjProstor is stored. This relies on the
            ' combo items having the same order as Ispitivanja, which FillIspitivanjaComboBox
            ' keeps.
            If i >= 0 And i < .Ispitivanja.Count Then
                With obj.Ispitivanja(i)
                    .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    ' Checked is turned into its text and parsed back, so .Da ends up equal to
                    ' rbDa.Checked, and .Ne likewise below.
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                    .NazOrgKojaJeObaIspitivanje = cmbOvlUstIliTrgDrustvo.Text
                    .EleInstalacija.IspEleInstalacije = chbEleInstalacija.Checked
                    .EleInstalacija.DirDodir = chbDirDodir.Checked
                    .EleInstalacija.FunPregled = chbFunPregled.Checked
                    .EleInstalacija.IndDodir = chbIndDodir.Checked
                    .EleInstalacija.IspEleInstalacije = chbEleInstalacija.Checked
                    .EleInstalacija.IzjPotencijala = chbIzjPotencijala.Checked
                    .EleInstalacija.OtpIzolacije = chbEleInsOtpIzolacije.Checked
                    .RokIspitivanja = txtRokIspitivanja.Text
                    .BrojIDatIzdIspOIspitivanju = txtBrojIDatIzdIspOIspitivanju.Text
                    Boolean.TryParse(rbDa.Checked, .Da)
                    Boolean.TryParse(rbNe.Checked, .Ne)
                    .DatPonIspitivanja = txtDatPonIspitivanja.Text
                End With
            End If

        End With

        actProject.EleInstalacije(EviBroj - 1) = obj
        DataChanged = False

        ' Giving Spremi the same colour as Dodaj removes the unsaved-changes highlight.
        butSpremi.BackColor = butDodaj.BackColor
        ' The event is raised with the global selection index iSelEleInsItem, not with EviBroj -
        ' 1.
        actProject.EleInstalacije.RaiseEvent_ActiveDataChanged(iSelEleInsItem)
        actProject.EleInstalacije.SaveChanges(EviBroj)
        ' IsChanged is set project-wide after every store that reaches this point.
        IsChanged = True
        Return True
' Reached only through On Error, because Return True leaves the function before this label.
Proc_Err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function

#End Region

#Region "FillData"

    ''' <summary>
    ''' Settles pending edits first through BeforeSelectionChange, refreshes the organisation list
    ''' and loads the record at iSelEleInsItem. It then rebuilds the test list, which selects the
    ''' last test, and loads that test into the controls. The error handling works as in SaveData.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo Proc_Err
        Dim obj As clsEleInstalacija
        Dim i As Integer
        BeforeSelectionChange()

        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)

        ' A negative selection means no record. The function returns False and leaves the controls
        ' as they were.
        If iSelEleInsItem < 0 Then Return False
        obj = actProject.EleInstalacije(iSelEleInsItem)

        With obj
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtObjProstor.Text = .ObjProstor

            ' After the rebuild, the selected index is the last test, or -1 when there are none,
            ' in which case the test fields keep the cleared defaults.
            FillIspitivanjaComboBox()

            i = cmbDatObaIspitivanja.SelectedIndex
            If i >= 0 Then
                With obj.Ispitivanja(i)
                    txtRokIspitivanja.Text = .RokIspitivanja
                    cmbDatObaIspitivanja.Text = .DatObaIspitivanja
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
                With obj.Ispitivanja(i)
                    chbEleInstalacija.Checked = .EleInstalacija.IspEleInstalacije
                    chbFunPregled.Checked = .EleInstalacija.FunPregled
                    chbIndDodir.Checked = .EleInstalacija.IndDodir
                    chbDirDodir.Checked = .EleInstalacija.DirDodir
                    chbEleInsOtpIzolacije.Checked = .EleInstalacija.OtpIzolacije
                    chbIzjPotencijala.Checked = .EleInstalacija.IzjPotencijala
                    chbEleInsOtpIzolacije.Checked = .EleInstalacija.OtpIzolacije
                End With
            End If
        End With
        Return True

' Reached only through On Error, because Return True exits before this label.
Proc_Err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

#End Region

#Region "butAddOvlUstiTrgDrustvo_Click"

    ''' <summary>
    ''' Closes the two worker forms if they are open, resetting iSelData, and points actDBInput at
    ''' the organisation path. It then creates frmOvlUstIliTrgDrustvo as an MDI child only if none
    ''' exists, and brings it to the front on every click.
    ''' </summary>
    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"

        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            ' actDataBase.InterMode is off while the form is created and shown, and back on
            ' afterwards.
            actDataBase.InterMode = False

            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm

            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub


    Private Sub txtRokIspitivanja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRokIspitivanja.GotFocus

    End Sub

#End Region

#Region "BeforeSelectionChange"

    ''' <summary>
    ''' When there are unsaved edits, stores them at once if AutoStoreData is set, and otherwise
    ''' asks. "Yes" stores through butSpremi_Click, and "No" locks the form through
    ''' butOdustani_Click with a Nothing sender, which skips the reload; the reload would call
    ''' FillData, which calls back here. No value is assigned, so the function returns False.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        Dim Result As Object
        Dim sTestFileName As String

        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Result = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

                Select Case Result
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        'nema smisla nastavljati rad u formi sa staim vrijednostima podataka
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' This user's file is looked for in the same folder that butPromijeni_Click searches for
        ' .ei files.
        sTestFileName = sbExtract(FileName, "\", True)
        ' Dir$ returns an empty string when the file is absent, so Kill runs only on an existing
        ' file.
        If Dir$(sTestFileName & "\" & UserName & ".ei") <> "" Then
            Kill(sTestFileName & "\" & UserName & ".ei")
        End If
    End Function

#End Region

#Region "butDodIspitivanje_Click"

    ''' <summary>
    ''' Stores the currently shown test before the controls are reused, then asks for the new test's
    ''' date. The new test is appended to the record, the list is rebuilt and the new test is
    ''' selected, and the test controls are opened.
    ''' </summary>
    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        Dim oIspitivanje As clsIspitivanje
        Dim iEviBroj As Integer

        SaveData()
        oIspitivanje = New clsIspitivanje
        oIspitivanje.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")

        ' InputBox returns an empty string both on Cancel and on empty input, and in either case
        ' nothing is added.
        If oIspitivanje.DatObaIspitivanja = "" Then Exit Sub

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            actProject.EleInstalacije(iEviBroj - 1).Ispitivanja.Add(oIspitivanje)

            FillIspitivanjaComboBox()

            ' For example, a record with 2 tests now has 3 items, so index 2 is selected and the
            ' new, empty test is loaded by cmbIspitivanja_SelectedIndexChanged.
            cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
        End If

        butObrIspitivanje.Enabled = True
        chbEleInstalacija.Enabled = True
        chbFunPregled.Enabled = True
        chbIndDodir.Enabled = True
        chbDirDodir.Enabled = True
        chbEleInsOtpIzolacije.Enabled = True
        chbIzjPotencijala.Enabled = True
        chbEleInsOtpIzolacije.Enabled = True
        txtRokIspitivanja.ReadOnly = False
        txtRokIspitivanja.Cursor = Cursors.IBeam
        cmbOvlUstIliTrgDrustvo.Enabled = True
        ' This is set after the selection has loaded the test, so the combo shows this prompt text
        ' until an organisation is chosen.
        cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
        butAddOvlUstTrgDrustvo.Enabled = True
        txtBrojIDatIzdIspOIspitivanju.ReadOnly = False
        txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.IBeam
        rbDa.Enabled = True
        rbNe.Enabled = True
        txtDatPonIspitivanja.ReadOnly = False
        txtDatPonIspitivanja.Cursor = Cursors.IBeam

        chbEleInstalacija.Focus()

    End Sub

#End Region


#Region "butObrIspitivanje_Click"

    ''' <summary>
    ''' After confirmation, removes the selected test from the record in memory; no SaveChanges call
    ''' is made here. When the last test is removed, the test controls are locked again. The list is
    ''' rebuilt, and the rebuild selects whichever test is now last.
    ''' </summary>
    Private Sub butObrIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrIspitivanje.Click
        Dim Result As Object
        Dim i As Integer
        Dim iEviBroj As Integer

        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        If iEviBroj > 0 Then
            Result = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Result = MsgBoxResult.Yes Then
                i = cmbDatObaIspitivanja.SelectedIndex
                If i >= 0 Then
                    actProject.EleInstalacije(iEviBroj - 1).Ispitivanja.RemoveAt(i)
                    If actProject.EleInstalacije(iEviBroj - 1).Ispitivanja.Count = 0 Then
                        butObrIspitivanje.Enabled = False
                        chbEleInstalacija.Enabled = False
                        chbFunPregled.Enabled = False
                        chbIndDodir.Enabled = False
                        chbDirDodir.Enabled = False
                        chbEleInsOtpIzolacije.Enabled = False
                        chbIzjPotencijala.Enabled = False
                        chbEleInsOtpIzolacije.Enabled = False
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
                ' The rebuild also runs when nothing was selected to remove.
                FillIspitivanjaComboBox()
            End If
        End If
    End Sub

#End Region

#Region "cmbIspitivanja_SelectedIndexChanged"

    ''' <summary>
    ''' The controls hold only the selected test, so the shown one is stored before another can
    ''' be picked, as butDodIspitivanje_Click stores it before adding one.
    ''' </summary>
    Private Sub cmbDatObaIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.Enter
        If DataChanged Then SaveData()
    End Sub

    ''' <summary>
    ''' Loads ObjProstor and the selected test into the controls, which fires the change handler.
    ''' While the form is open for editing, merely switching tests therefore marks it dirty.
    ''' </summary>
    Private Sub cmbIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.SelectedIndexChanged
        Dim iEviBroj As Integer
        Dim i As Integer
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            With actProject.EleInstalacije(iEviBroj - 1)
                txtObjProstor.Text = .ObjProstor

                i = cmbDatObaIspitivanja.SelectedIndex
                If i >= 0 Then
                    With .Ispitivanja(i)
                        txtRokIspitivanja.Text = .RokIspitivanja
                        txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                        ' When neither Da nor Ne is set, the radio buttons keep their state;
                        ' FillIspitivanjaComboBox has just left rbDa checked.
                        If .Da Then
                            rbDa.Checked = True
                        ElseIf .Ne Then
                            rbNe.Checked = True
                        End If
                        txtDatPonIspitivanja.Text = .DatPonIspitivanja
                        cmbOvlUstIliTrgDrustvo.SelectedItem = .NazOrgKojaJeObaIspitivanje
                        ' The data flows from the control here: the test's date is taken from the
                        ' combo's text.
                        .DatObaIspitivanja = cmbDatObaIspitivanja.Text
                    End With
                    With .Ispitivanja(i)
                        chbEleInstalacija.Checked = .EleInstalacija.IspEleInstalacije
                        chbFunPregled.Checked = .EleInstalacija.FunPregled
                        chbIndDodir.Checked = .EleInstalacija.IndDodir
                        chbDirDodir.Checked = .EleInstalacija.DirDodir
                        chbEleInsOtpIzolacije.Checked = .EleInstalacija.OtpIzolacije
                        chbIzjPotencijala.Checked = .EleInstalacija.IzjPotencijala
                        chbEleInsOtpIzolacije.Checked = .EleInstalacija.OtpIzolacije
                    End With
                End If
            End With
        End If
    End Sub

#End Region

#Region "FillIspitivanjaComboBox"

    ''' <summary>
    ''' Clears the list, resets the test fields to defaults with rbDa checked, adds each test's date
    ''' in collection order and selects the last one. Keeping item order equal to Ispitivanja order
    ''' is what lets the other handlers use SelectedIndex directly as a test index.
    ''' </summary>
    Private Sub FillIspitivanjaComboBox()
        Dim oIspitivanje As clsIspitivanje
        Dim iEviBroj As Integer
        cmbDatObaIspitivanja.Items.Clear()
        cmbDatObaIspitivanja.Text = ""

        chbEleInstalacija.Checked = False
        chbFunPregled.Checked = False
        chbIndDodir.Checked = False
        chbDirDodir.Checked = False
        chbEleInsOtpIzolacije.Checked = False
        chbIzjPotencijala.Checked = False
        chbEleInsOtpIzolacije.Checked = False
        txtRokIspitivanja.Text = ""
        txtBrojIDatIzdIspOIspitivanju.Text = ""
        rbDa.Checked = True
        rbNe.Checked = False
        txtDatPonIspitivanja.Text = ""

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj > 0 Then
            For Each oIspitivanje In actProject.EleInstalacije(iEviBroj - 1).Ispitivanja
                cmbDatObaIspitivanja.Items.Add(oIspitivanje.DatObaIspitivanja)
            Next
        End If
        ' With no tests this sets the index to -1, leaving the cleared defaults. With 3 tests it
        ' selects index 2.
        cmbDatObaIspitivanja.SelectedIndex = cmbDatObaIspitivanja.Items.Count - 1
    End Sub

#End Region

#Region "Form_load"
    Private Sub frmEleInstalacija_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(sender)
    End Sub
#End Region

#Region "butOdustani_Click"
    ''' <summary>
    ''' A real sender means the button was clicked: DataChanged is cleared first, so that FillData's
    ''' BeforeSelectionChange does not prompt, and the stored values are reloaded. With a Nothing
    ''' sender, coming from BeforeSelectionChange, the form is only locked.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        If Not sender Is Nothing Then
            'vrati sve data kao sa db-a
            DataChanged = False
            FillData()
        End If

        txtObjProstor.ReadOnly = True

        cmbDatObaIspitivanja.Enabled = False
        butDodIspitivanje.Enabled = False
        butObrIspitivanje.Enabled = False
        chbEleInstalacija.Enabled = False
        chbFunPregled.Enabled = False
        chbIndDodir.Enabled = False
        chbDirDodir.Enabled = False
        chbEleInsOtpIzolacije.Enabled = False
        chbIzjPotencijala.Enabled = False
        chbEleInsOtpIzolacije.Enabled = False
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
        ' Cleared again because FillData writes into the controls while Spremi is still enabled,
        ' and the change handler then sets DataChanged.
        DataChanged = False
        ' The highlight is reset to the form's own colour here, whereas SaveData uses Dodaj's
        ' colour.
        butSpremi.BackColor = BackColor
    End Sub
#End Region

End Class
