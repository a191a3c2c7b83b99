''' <summary>
''' Windows Forms editor for one item in actProject.OstStrIUredaji and its list of test records
''' (PodOIspitivanju), which switches between a locked view state and an edit state. FillData loads
''' the item at iOstStrIUredajiItem into the controls. butPromijeni and butDodaj unlock the
''' controls, butSpremi locks them again and writes them back through SaveData, and butOdustani
''' reloads the stored values. Several methods find the item by parsing txtEviBroj and subtracting
''' one, so that box must hold the number of the item being shown. DataChanged tracks unsaved edits,
''' and BeforeSelectionChange runs before reloading or closing to save or discard them and to delete
''' this user's .osiu lock file beside FileName.
''' </summary>
Public Class frmOstStrIUredaji

    ''' <summary>
    ''' Set when an edit happens in edit mode. BeforeSelectionChange reads it to decide whether to
    ''' save or discard before the shown item is replaced or the form closes.
    ''' </summary>
    Private DataChanged As Boolean = False

    ''' <summary>
    ''' One handler for every editable field. When the change comes in interactive mode and the form
    ''' is in edit mode (butSpremi enabled), it flags unsaved data and colours the save button sky
    ''' blue as the unsaved-changes cue.
    ''' </summary>
    Private Sub txtStvEviBroj2_TextChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
            Handles txtTvoBroj2.TextChanged, _
                    txtInvBroj2.TextChanged, _
                    rbDa2.CheckedChanged, _
                    rbNe2.CheckedChanged, _
                    cmbNazOrgKojaJeObaIspitivanje2.SelectedIndexChanged, _
                    txtBrojIDatIzdIspOIspitivanju2.TextChanged, _
                    txtDatPonIspitivanja2.TextChanged, _
                    cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndexChanged, _
                    cmbNazStrUredaja2.SelectedIndexChanged, _
                    cmbProizvodac2.SelectedIndexChanged, _
                    cmbSmjStrUredaja2.SelectedIndexChanged

        ' Stored before the InterMode check, so the shared iSelData follows the worker combo even
        ' while controls are filled by code.
        iSelData = Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndex

        ' With InterMode off, changes made while controls are being filled are not counted as
        ' edits.
        If actProject.InterMode = False Then
            Exit Sub
        End If

        If butSpremi.Enabled = True Then
            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the shown item for editing unless CheckIsInUse reports it taken. On success
    ''' MarkAsReadOnly is called with the item number, and the form counts as changed right away.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iData As Integer
        Dim bIsNumeric As Boolean

        ' A non-numeric or empty evidence number leaves iData at 0, which falls through to the
        ' "not selected" message below.
        bIsNumeric = Integer.TryParse(txtEviBroj.Text, iData)

        If iData > 0 Then
            If actProject.OstStrIUredaji.CheckIsInUse(iData) = True Then
                Dim sIniPath As String
                Dim sLockDataFile As String
                Dim sComputerName As String
                Dim sbEviBroj As String
                Dim sUserName As String
                ' The owner comes from the first .osiu file Dir finds in FileName's folder. Its
                ' name is split at "_", and the second piece is split again at ".", giving the
                ' computer and user names shown in the message.
                sIniPath = CStr(sbExtract(FileName, "\", True))

                sLockDataFile = Dir(sIniPath & "\*.osiu")
                sComputerName = CStr(sbExtract(sLockDataFile, "_", True))
                sbEviBroj = CStr(sbExtract(sLockDataFile, "_", False))
                sUserName = CStr(sbExtract(sbEviBroj, ".", True))

                MsgBox("Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sComputerName, MsgBoxStyle.OkOnly)

                Exit Sub
            End If

            cmbNazStrUredaja2.Enabled = True
            cmbProizvodac2.Enabled = True
            txtTvoBroj2.ReadOnly = False
            txtInvBroj2.ReadOnly = False
            cmbSmjStrUredaja2.Enabled = True
            butAddOvlUstTrgDrustvo.Enabled = True
            butAddDatIspitivanja2.Enabled = True
            cmbOdaDatIspitivanja2.Enabled = True
            ' Test-record fields are unlocked only when a test date is selected; otherwise they
            ' stay locked until butAddDatIspitivanja2 adds one.
            If cmbOdaDatIspitivanja2.SelectedIndex >= 0 Then
                butDelDatIspitivanja2.Enabled = True
                txtBrojIDatIzdIspOIspitivanju2.ReadOnly = False
                txtBrojIDatIzdIspOIspitivanju2.ReadOnly = False
                cmbNazOrgKojaJeObaIspitivanje2.Enabled = True
                rbDa2.Enabled = True
                rbNe2.Enabled = True
                txtDatPonIspitivanja2.ReadOnly = False
                cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True
                butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True

                txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.IBeam
                txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.IBeam
                txtDatPonIspitivanja2.Cursor = Cursors.IBeam
            End If

            cmbNazStrUredaja2.Cursor = Cursors.IBeam
            cmbProizvodac2.Cursor = Cursors.IBeam
            txtTvoBroj2.Cursor = Cursors.IBeam
            txtInvBroj2.Cursor = Cursors.IBeam
            cmbSmjStrUredaja2.Cursor = Cursors.IBeam

            cmbNazStrUredaja2.Focus()

            ' Add and Change stay disabled while editing, so the only ways out are Save or Cancel.
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True

            Call actProject.OstStrIUredaji.MarkAsReadOnly(iData)

            If butSpremi.Enabled = True Then
                DataChanged = True
                Me.butSpremi.BackColor = Color.SkyBlue
            End If

        Else
            MsgBox("Stroj/uređaj nije odabran!", _
                   vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Relocks all fields and restores the view-mode buttons. It then records the three free-text
    ''' combo values in the shared lookup lists, which the Enter handler later fills from, and
    ''' writes the form into the item through SaveData.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        cmbNazStrUredaja2.Enabled = False
        cmbProizvodac2.Enabled = False
        txtTvoBroj2.ReadOnly = True
        txtInvBroj2.ReadOnly = True
        cmbSmjStrUredaja2.Enabled = False
        butAddOvlUstTrgDrustvo.Enabled = False
        cmbOdaDatIspitivanja2.Enabled = False
        butAddDatIspitivanja2.Enabled = False
        butDelDatIspitivanja2.Enabled = False
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
        cmbNazOrgKojaJeObaIspitivanje2.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        txtDatPonIspitivanja2.ReadOnly = True
        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False

        cmbNazStrUredaja2.Cursor = Cursors.No
        cmbProizvodac2.Cursor = Cursors.No
        txtTvoBroj2.Cursor = Cursors.No
        txtInvBroj2.Cursor = Cursors.No
        cmbSmjStrUredaja2.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.No
        txtDatPonIspitivanja2.Cursor = Cursors.No

        cmbNazStrUredaja2.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        actDataBase.NaziviStrUredaja.AddToDatabase(Me.cmbNazStrUredaja2.Text)
        actDataBase.ProizvodaciStrUredaja.AddToDatabase(Me.cmbProizvodac2.Text)
        actDataBase.SmjestajiStrUredaja.AddToDatabase(Me.cmbSmjStrUredaja2.Text)

        Call SaveData()
    End Sub

    ''' <summary>
    ''' Cancel: reloads the stored values and relocks the form.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click

        ' A Nothing sender marks the call from BeforeSelectionChange, and skipping FillData there
        ' keeps FillData from calling BeforeSelectionChange again. DataChanged is cleared before
        ' FillData so that FillData's own BeforeSelectionChange does not prompt a second time.
        If Nothing IsNot sender Then
            DataChanged = False
            FillData()
        End If

        cmbNazStrUredaja2.Enabled = False
        cmbProizvodac2.Enabled = False
        txtTvoBroj2.ReadOnly = True
        txtInvBroj2.ReadOnly = True
        cmbSmjStrUredaja2.Enabled = False
        butAddOvlUstTrgDrustvo.Enabled = False
        cmbOdaDatIspitivanja2.Enabled = False
        butAddDatIspitivanja2.Enabled = False
        butDelDatIspitivanja2.Enabled = False
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
        cmbNazOrgKojaJeObaIspitivanje2.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        txtDatPonIspitivanja2.ReadOnly = True
        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False

        cmbNazStrUredaja2.Cursor = Cursors.No
        cmbProizvodac2.Cursor = Cursors.No
        txtTvoBroj2.Cursor = Cursors.No
        txtInvBroj2.Cursor = Cursors.No
        cmbSmjStrUredaja2.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.No
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.No
        txtDatPonIspitivanja2.Cursor = Cursors.No

        cmbNazStrUredaja2.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        ' Resetting the save button to the form colour removes the unsaved-changes cue.
        DataChanged = False
        Me.butSpremi.BackColor = Me.BackColor
    End Sub

    ''' <summary>
    ''' Adds a new item only when the active input path is the other-machines list. The item is
    ''' numbered one past the current count, so three items give "4". The code then selects the last
    ''' entry of MainForm's combo and reuses butPromijeni_Click to enter edit mode.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iData As Integer
        Dim bIsNumeric As Boolean
        Dim sInput As String
        Dim NewItem As clsOstStrIUredaj

        sInput = modRALLETIA.actInput

        Select Case sInput
            Case "//Sredstva_rada/OstStrIUredaji"
                NewItem = New clsOstStrIUredaj
                NewItem.OrgJedinica = modRALLETIA.sOrgUnit
                NewItem.StvEviBroj = (actProject.OstStrIUredaji.Count + 1).ToString

                Call actProject.OstStrIUredaji.AddItem(NewItem)
        End Select

        MainForm.FillItemsCombo()
        modRALLETIA.iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        Call butPromijeni_Click(sender, e)

        ' iData is read after butPromijeni_Click, so it reflects whatever txtEviBroj holds once
        ' the main form selection has been applied. When it is still not positive, the basic
        ' fields are unlocked directly.
        bIsNumeric = Integer.TryParse(txtEviBroj.Text, iData)

        If iData <= 0 Then
            cmbNazStrUredaja2.Enabled = True
            cmbProizvodac2.Enabled = True
            txtTvoBroj2.ReadOnly = False
            txtInvBroj2.ReadOnly = False
            cmbSmjStrUredaja2.Enabled = True
            butAddDatIspitivanja2.Enabled = True
        End If

        butSpremi.Enabled = True

        cmbNazStrUredaja2.Focus()

        Call actProject.OstStrIUredaji.SaveChanges(iData)

        If butSpremi.Enabled = True Then
            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Refills all lookup combos each time the form gains focus, so entries added in the
    ''' organisation or worker forms show up without reopening it.
    ''' </summary>
    Private Sub frmOstStrIUredaji_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Call modRALLETIA.FillComboBox_OvlUstIliTrgDrustvo(Me.cmbNazOrgKojaJeObaIspitivanje2)
        Call modRALLETIA.FillComboBox_EviRadnici(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2)
        actDataBase.NaziviStrUredaja.FillComboBox_NazNaziviStrUredaja(Me.cmbNazStrUredaja2)
        actDataBase.ProizvodaciStrUredaja.FillComboBox_NazProizvodaciStrUredaja(Me.cmbProizvodac2)
        actDataBase.SmjestajiStrUredaja.FillComboBox_NazSmjestajiStrUredaja(Me.cmbSmjStrUredaja2)
    End Sub

    ''' <summary>
    ''' Closing goes through the same save-or-discard prompt and lock-file cleanup as a selection
    ''' change.
    ''' </summary>
    Private Sub frmOstStrIUredaji_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call BeforeSelectionChange()
    End Sub

    ''' <summary>
    ''' Clears the global reference, so code that tests it for Nothing treats the form as closed.
    ''' </summary>
    Private Sub frmOstStrIUredaji_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormOstStrIUredaji = Nothing
    End Sub

    ''' <summary>
    ''' Passes itself as the form to keep while the module hides the others.
    ''' </summary>
    Private Sub frmOstStrIUredaji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call modRALLETIA.HideOtherForms(sender)
    End Sub

    ''' <summary>
    ''' Copies control values into the item numbered in txtEviBroj and, when a test date is
    ''' selected, into that test record. Returns True only when it completes, and False when the
    ''' number is not positive or an error is shown.
    ''' </summary>
    Function SaveData() As Boolean
        On Error GoTo Error_Handler

        Dim iSel As Integer
        Dim iData As Integer
        Dim bIsNumeric As Boolean
        Dim OstStrIUredaj As clsOstStrIUredaj
        Dim OstStrIUreIspitivanje As clsOstStrIUreIspitivanje

        bIsNumeric = Integer.TryParse(Me.txtEviBroj.Text, iData)

        If iData <= 0 Then GoTo Error_Exit

        ' Evidence number N maps to list index N - 1; for example, 5 maps to index 4.
        OstStrIUredaj = actProject.OstStrIUredaji(iData - 1)

        With OstStrIUredaj
            .NazStrUredaja2 = Me.cmbNazStrUredaja2.Text
            .Proizvodac2 = Me.cmbProizvodac2.Text
            .TvoBroj2 = Me.txtTvoBroj2.Text
            .InvBroj2 = Me.txtInvBroj2.Text
            .SmjStrUredaja2 = Me.cmbSmjStrUredaja2.Text

            iSel = Me.cmbOdaDatIspitivanja2.SelectedIndex

            ' With no selected test (-1), only the item-level fields are written. An index at or
            ' past PodOIspitivanju.Count is also skipped.
            If iSel = -1 Then
            ElseIf iSel >= 0 And iSel < .PodOIspitivanju.Count Then
                OstStrIUreIspitivanje = .PodOIspitivanju.Item(iSel)
                With OstStrIUreIspitivanje
                    .Opis2 = Me.cmbOdaDatIspitivanja2.Text
                    .NazOrgKojaJeObaIspitivanje2 = Me.cmbNazOrgKojaJeObaIspitivanje2.Text
                    .BrojIDatIzdIspOIspitivanju2 = Me.txtBrojIDatIzdIspOIspitivanju2.Text
                    ' rbDa2.Checked is turned into the text True or False and parsed back. VB
                    ' copies the parsed value into the .Da2 property after the call returns.
                    Boolean.TryParse(rbDa2.Checked, .Da2)
                    Boolean.TryParse(rbNe2.Checked, .Ne2)
                    .DatPonIspitivanja2 = Me.txtDatPonIspitivanja2.Text
                    .PreIImeRadKojiJeUpiPodUEvidenciju2 = Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text
                End With
                .PodOIspitivanju.Item(iSel) = OstStrIUreIspitivanje
            End If
        End With

        actProject.OstStrIUredaji(iData - 1) = OstStrIUredaj

        ' DataChanged is cleared before the event and SaveChanges, so the save prompt does not
        ' fire for data that was just stored.
        DataChanged = False
        Me.butSpremi.BackColor = Me.butDodaj.BackColor
        ' The event uses iOstStrIUredajiItem while the write above used iData - 1, so the two are
        ' expected to point at the same item.
        Call actProject.OstStrIUredaji.RaiseEvent_ActiveDataChanged(iOstStrIUredajiItem)
        Call actProject.OstStrIUredaji.SaveChanges(iData)
        IsChanged = True

        SaveData = True
        Exit Function

Error_Exit:
        Exit Function

' Any runtime error shows its message titled with the method and form name, then leaves through
' Error_Exit with the result still False.
Error_Handler:
        MsgBox(Err.Description, vbCritical, "SaveData " & Me.Name.ToString)
        Resume Error_Exit
    End Function

    ''' <summary>
    ''' Shows the fields of the test picked in the date combo, taken from the item at
    ''' iOstStrIUredajiItem.
    ''' </summary>
    Private Sub cmbOdaDatIspitivanja2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOdaDatIspitivanja2.SelectedIndexChanged
        Dim OstStrIUredaj As clsOstStrIUredaj
        Dim iSel As Integer
        Dim OstStrIUreIspitivanje As clsOstStrIUreIspitivanje

        OstStrIUredaj = actProject.OstStrIUredaji(iOstStrIUredajiItem)
        With OstStrIUredaj
            iSel = Me.cmbOdaDatIspitivanja2.SelectedIndex

            If iSel >= 0 Then
                OstStrIUreIspitivanje = .PodOIspitivanju.Item(iSel)
                Me.cmbOdaDatIspitivanja2.Text = OstStrIUreIspitivanje.Opis2
                Me.txtBrojIDatIzdIspOIspitivanju2.Text = OstStrIUreIspitivanje.BrojIDatIzdIspOIspitivanju2
                Me.cmbNazOrgKojaJeObaIspitivanje2.Text = OstStrIUreIspitivanje.NazOrgKojaJeObaIspitivanje2
                Call modRALLETIA.FillComboBox_OvlUstIliTrgDrustvo(Me.cmbNazOrgKojaJeObaIspitivanje2)
                rbDa2.Checked = True
                rbNe2.Checked = OstStrIUreIspitivanje.Ne2
                If OstStrIUreIspitivanje.DatPonIspitivanja2 <> "" Then
                    txtDatPonIspitivanja2.Text = OstStrIUreIspitivanje.DatPonIspitivanja2
                Else
                    txtDatPonIspitivanja2.Text = ""
                End If
                Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = OstStrIUreIspitivanje.PreIImeRadKojiJeUpiPodUEvidenciju2
                ' A worker name that matches no list entry leaves SelectedIndex at -1, so the
                ' placeholder text is shown instead.
                If Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndex < 0 Then Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Upisani radnici..."
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads the item at iOstStrIUredajiItem into every control. A negative index leaves the
    ''' controls as they are and returns False.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo Error_Handler

        ' Runs first so that unsaved edits to the item shown before are saved or discarded, and
        ' its lock file removed, before the controls are overwritten.
        Call BeforeSelectionChange()

        Call modRALLETIA.FillComboBox_OvlUstIliTrgDrustvo(Me.cmbNazOrgKojaJeObaIspitivanje2)
        Call modRALLETIA.FillComboBox_EviRadnici(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2)

        Dim OstStrIUredaj As clsOstStrIUredaj
        Dim iSel As Integer
        Dim OstStrIUreIspitivanje As clsOstStrIUreIspitivanje

        If iOstStrIUredajiItem < 0 Then
            GoTo Error_Exit
        End If

        OstStrIUredaj = actProject.OstStrIUredaji(iOstStrIUredajiItem)

        With OstStrIUredaj
            ' txtEviBroj is written here, and the other methods later parse it back to find this
            ' item.
            Me.txtEviBroj.Text = Format(.EviBroj, IF3)
            Me.cmbNazStrUredaja2.Text = .NazStrUredaja2
            actDataBase.NaziviStrUredaja.FillComboBox_NazNaziviStrUredaja(Me.cmbNazStrUredaja2)
            Me.cmbProizvodac2.Text = .Proizvodac2
            actDataBase.ProizvodaciStrUredaja.FillComboBox_NazProizvodaciStrUredaja(Me.cmbProizvodac2)
            Me.txtTvoBroj2.Text = .TvoBroj2
            Me.txtInvBroj2.Text = .InvBroj2
            Me.cmbSmjStrUredaja2.Text = .SmjStrUredaja2
            actDataBase.SmjestajiStrUredaja.FillComboBox_NazSmjestajiStrUredaja(Me.cmbSmjStrUredaja2)
            ' FillOdaDatIspitivanjaCombo selects the last test, so iSel below is that test, or -1
            ' when there are none.
            Call Me.FillOdaDatIspitivanjaCombo()

            iSel = Me.cmbOdaDatIspitivanja2.SelectedIndex

            If iSel < 0 Then
            Else
                OstStrIUreIspitivanje = .PodOIspitivanju.Item(iSel)
                Me.cmbOdaDatIspitivanja2.Text = OstStrIUreIspitivanje.Opis2
                Me.cmbNazOrgKojaJeObaIspitivanje2.Text = OstStrIUreIspitivanje.NazOrgKojaJeObaIspitivanje2
                Call modRALLETIA.FillComboBox_OvlUstIliTrgDrustvo(Me.cmbNazOrgKojaJeObaIspitivanje2)
                Me.txtBrojIDatIzdIspOIspitivanju2.Text = OstStrIUreIspitivanje.BrojIDatIzdIspOIspitivanju2
                rbDa2.Checked = True
                rbNe2.Checked = OstStrIUreIspitivanje.Ne2
                Me.txtDatPonIspitivanja2.Text = OstStrIUreIspitivanje.DatPonIspitivanja2
                Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = OstStrIUreIspitivanje.PreIImeRadKojiJeUpiPodUEvidenciju2
                If Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndex < 0 Then Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Upisani radnici..."
            End If
        End With

        FillData = True
        Exit Function

Error_Exit:
        Exit Function

Error_Handler:
        MsgBox(Err.Description, vbCritical, "FillData " & Me.Name.ToString)
        Resume Error_Exit
    End Function

    ''' <summary>
    ''' Asks for a test date, appends a new test record to the shown item and unlocks the test
    ''' fields.
    ''' </summary>
    Private Sub butAddDatIspitivanja2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddDatIspitivanja2.Click
        Dim iData As Integer
        Dim bIsNumeric As Boolean
        Dim OstStrIUreIspitivanje As New clsOstStrIUreIspitivanje
        Dim dDatPonIspitivanja As Double
        Dim datDatPonIspitivanja As Date
        Dim OstStrIUredaj As clsOstStrIUredaj

        bIsNumeric = Integer.TryParse(txtEviBroj.Text, iData)

        With OstStrIUreIspitivanje
            .Opis2 = InputBox("Unesi datum ispitivanja")
            ' Cancel or empty input gives InputBox's empty string, and nothing is added.
            If .Opis2 = "" Then
                Exit Sub
            End If

            ' When the text parses as a date, the next test date is set 730 days later; for
            ' example, an OLE Automation value of 40000 becomes 40730. Otherwise
            ' DatPonIspitivanja2 stays unset.
            If Date.TryParse(.Opis2, datDatPonIspitivanja) Then
                dDatPonIspitivanja = datDatPonIspitivanja.ToOADate + 730
                .DatPonIspitivanja2 = Date.FromOADate(dDatPonIspitivanja)
            End If
        End With

        OstStrIUredaj = actProject.OstStrIUredaji(iData - 1)
        With OstStrIUredaj
            ' The test collection is created on first use.
            If .PodOIspitivanju Is Nothing Then .PodOIspitivanju = New clsOstStrIUreIspitivanja
            .PodOIspitivanju.Add(OstStrIUreIspitivanje)
        End With
        actProject.OstStrIUredaji(iData - 1) = OstStrIUredaj

        butDelDatIspitivanja2.Enabled = True
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = False
        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = False
        rbDa2.Enabled = True
        rbNe2.Enabled = True
        cmbNazOrgKojaJeObaIspitivanje2.Enabled = True
        txtDatPonIspitivanja2.ReadOnly = False
        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True
        butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.IBeam
        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.IBeam
        txtDatPonIspitivanja2.Cursor = Cursors.IBeam

        Me.cmbNazOrgKojaJeObaIspitivanje2.Focus()

        ' Refilling the combo selects its last entry, which is the test just added.
        Call FillOdaDatIspitivanjaCombo()
    End Sub

    ''' <summary>
    ''' Rebuilds the test-date combo from the item numbered in txtEviBroj and clears the detail
    ''' fields first.
    ''' </summary>
    Private Sub FillOdaDatIspitivanjaCombo()
        Dim iData As Integer
        Dim bIsNumeric As Boolean
        Dim OstStrIUreIspitivanje As clsOstStrIUreIspitivanje
        Dim OstStrIUredaj As clsOstStrIUredaj

        Me.cmbOdaDatIspitivanja2.Items.Clear()

        Me.cmbOdaDatIspitivanja2.Text = ""
        Me.cmbNazOrgKojaJeObaIspitivanje2.Text = ""
        Me.txtBrojIDatIzdIspOIspitivanju2.Text = ""
        rbDa2.Checked = True
        rbNe2.Checked = False
        Me.txtDatPonIspitivanja2.Text = ""
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Upisani radnici..."
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndex = -1

        bIsNumeric = Integer.TryParse(Me.txtEviBroj.Text, iData)
        OstStrIUredaj = actProject.OstStrIUredaji(iData - 1)
        ' When the collection is missing, nothing is selected and the detail fields stay blank.
        ' With an empty collection, Count - 1 is -1, which also selects nothing.
        If OstStrIUredaj.PodOIspitivanju IsNot Nothing Then
            For Each OstStrIUreIspitivanje In OstStrIUredaj.PodOIspitivanju
                Me.cmbOdaDatIspitivanja2.Items.Add(OstStrIUreIspitivanje.Opis2)
            Next

            ' Selecting the last date raises SelectedIndexChanged, which loads that test's details
            ' into the cleared fields.
            Me.cmbOdaDatIspitivanja2.SelectedIndex = Me.cmbOdaDatIspitivanja2.Items.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected test after a Yes/No confirmation.
    ''' </summary>
    Private Sub butDelDatIspitivanja2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelDatIspitivanja2.Click

        Dim OstStrIUredaj As clsOstStrIUredaj

        OstStrIUredaj = actProject.OstStrIUredaji(iOstStrIUredajiItem)
        With OstStrIUredaj
            Dim FileData As Object
            Dim iSel As Integer

            iSel = Me.cmbOdaDatIspitivanja2.SelectedIndex

            If iSel >= 0 Then
                FileData = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                If FileData = vbYes Then
                    .PodOIspitivanju.RemoveAt(iSel)
                    ' Once the last test is removed, the detail fields are locked, because no
                    ' record is left to edit.
                    If .PodOIspitivanju.Count = 0 Then
                        butDelDatIspitivanja2.Enabled = False
                        cmbNazOrgKojaJeObaIspitivanje2.Enabled = False
                        txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
                        txtBrojIDatIzdIspOIspitivanju2.Cursor = Cursors.No
                        rbDa2.Checked = True
                        rbDa2.Enabled = False
                        rbNe2.Enabled = False
                        txtDatPonIspitivanja2.ReadOnly = True
                        txtDatPonIspitivanja2.Cursor = Cursors.No
                        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
                        butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
                    End If
                    IsChanged = True
                    ' Refilling then selects the new last test, if one remains.
                    Call FillOdaDatIspitivanjaCombo()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the worker-records form, or brings it forward if it is already open. It first closes
    ''' the other worker form and sets actDBInput to the worker path.
    ''' </summary>
    Private Sub butAddPreIImeRadKojiJeUpiPodUEvidenciju2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Click
        If actFormOvlRadnik IsNot Nothing Then Call actFormOvlRadnik.Close()
        actDBInput = "//EviRadnici/EviRadnik"

        If actFormEviRadnik Is Nothing Then
            ' actDataBase.InterMode is off while the form is created and shown, then turned back
            ' on.
            actDataBase.InterMode = False

            actFormEviRadnik = New frmEviRadnik
            actFormEviRadnik.MdiParent = Me.MdiParent
            actFormEviRadnik.Show()

            actDataBase.InterMode = True
        End If

        actFormEviRadnik.BringToFront()
    End Sub

    ''' <summary>
    ''' Settles unsaved edits and removes this user's lock file. With AutoStoreData set it saves
    ''' without asking; otherwise Yes saves and No cancels, through the button handlers with a
    ''' Nothing sender. Nothing is assigned to the result, so it is always False.
    ''' </summary>
    Function BeforeSelectionChange() As Boolean
        Dim sIniPath As String
        Dim sFileData As String
        Dim FileData As Object

        If DataChanged = True Then
            If actProject.AutoStoreData = True Then
                butSpremi_Click(Nothing, Nothing)
            Else
                FileData = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case FileData
                    Case vbYes
                        Call butSpremi_Click(Nothing, Nothing)
                    Case vbNo
                        Call butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' The lock file is UserName with the .osiu extension in FileName's folder. Dir returns an
        ' empty string when no such file exists, so Kill runs only for a file that is there.
        sIniPath = CStr(sbExtract(FileName, "\", True))
        sFileData = Dir(sIniPath & "\" & UserName & ".osiu")
        If sFileData <> "" Then
            Call Kill(sIniPath & "\" & UserName & ".osiu")
        End If

    End Function

    ''' <summary>
    ''' Closes both worker forms if they are open, resetting iSelData for each one closed. It then
    ''' opens the organisation form, or brings it forward if it is already open, as an MDI child of
    ''' MainForm.
    ''' </summary>
    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click

        If actFormOvlRadnik IsNot Nothing Then
            Call actFormOvlRadnik.Close()
            iSelData = -1
        End If

        If actFormEviRadnik IsNot Nothing Then
            Call actFormEviRadnik.Close()
            iSelData = -1
        End If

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


End Class
