''' <summary>
''' Edits gas installation records held in actProject.PliInstalacije and the list of tests
''' (Ispitivanja) belonging to each one. A record is found from the number in txtEviBroj, where
''' number n maps to Item(n - 1). The controls stay locked until butPromijeni_Click or
''' butDodaj_Click opens the record; after that, change events set DataChanged and colour butSpremi.
''' butSpremi_Click locks the controls again and calls SaveData, while butOdustani_Click locks them
''' and reloads the record through FillData. Only the test selected in cmbDatObaIspitivanja appears
''' in the test fields, so SaveData writes back only that test. BeforeSelectionChange runs before
''' another record is loaded and when the form closes: it stores or drops pending edits and deletes
''' this user's .pi file beside FileName.
''' </summary>
Public Class frmPliInstalacija

    ''' <summary>
    ''' Set when an edit is made while butSpremi is enabled, and cleared by SaveData and
    ''' butOdustani_Click. BeforeSelectionChange and cmbDatObaIspitivanja_Enter read it to decide
    ''' whether to save.
    ''' </summary>
    Dim DataChanged As Boolean = False

    Private Sub txtObjProstor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVrsPlina.TextChanged, txtObjProstor.TextChanged, txtBrojIDatIzdIspOIspitivanju.TextChanged, rbNe.CheckedChanged, rbDa.CheckedChanged, txtRokIspitivanja.TextChanged, cmbOvlUstIliTrgDrustvo.SelectedIndexChanged
        ' The organization combo's index is copied to the shared iSelData on every event, before
        ' the InterMode check, so it stays current even while the form is being filled.
        iSelData = Me.cmbOvlUstIliTrgDrustvo.SelectedIndex

        ' While the project's InterMode is False, a change is not counted as an edit.
        If actProject.InterMode = False Then Return

        ' Only changes made while the record is open for editing, which is when butSpremi is
        ' enabled, mark the form as changed.
        If Me.butSpremi.Enabled Then
            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub txtObjProstor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjProstor.KeyDown, txtRokIspitivanja.KeyDown, txtBrojIDatIzdIspOIspitivanju.KeyDown, rbNe.KeyDown, rbDa.KeyDown, cmbOvlUstIliTrgDrustvo.KeyDown
        If e.KeyCode = Keys.Enter Then

        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iId As Integer, sFilePath As String, sIp As String, sName As String

        ' A text that does not parse leaves iId at 0, which leads to the not-selected message
        ' below.
        Integer.TryParse(Me.txtEviBroj.Text, iId)

        If iId > 0 Then
            ' When the record is in use, the message shows parts of the first .pi file in the
            ' folder of FileName. The name is split by sbExtract at the underscore to give the
            ' machine, and the rest is cut at the dot to give the user.
            If actProject.PliInstalacije.CheckIsInUse(iId) Then
                sFilePath = sbExtract(FileName, "\", True)
                sName = Dir(sFilePath & "\*.pi")
                sIp = sbExtract(sName, "_", True)
                sName = sbExtract(sName, "_", False)
                sName = sbExtract(sName, ".", True)
                MsgBox("Forma je trenutno zauzeta od korisnika " & sName & " na računalu " & sIp)
                Return
            Else
                Me.txtObjProstor.ReadOnly = False
                Me.txtVrsPlina.ReadOnly = False
                Me.cmbDatObaIspitivanja.Enabled = True
                Me.butDodIspitivanje.Enabled = True
                ' The test fields are unlocked only when a test is selected; with none, only the
                ' record's own fields and the add-test button become editable.
                If Me.cmbDatObaIspitivanja.SelectedIndex >= 0 Then
                    Me.butObrIspitivanje.Enabled = True
                    Me.txtRokIspitivanja.ReadOnly = False
                    Me.cmbOvlUstIliTrgDrustvo.Enabled = True
                    Me.butAddOvlUstTrgDrustvo.Enabled = True
                    Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = False
                    Me.rbDa.Enabled = True
                    Me.rbNe.Enabled = True
                    Me.txtDatPonIspitivanja.ReadOnly = False
                    Me.txtRokIspitivanja.Cursor = Cursors.IBeam
                    Me.txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.IBeam
                    Me.txtDatPonIspitivanja.Cursor = Cursors.IBeam
                End If
                Me.txtObjProstor.Cursor = Cursors.IBeam
                Me.txtVrsPlina.Cursor = Cursors.IBeam
                Me.txtObjProstor.Focus()
                Me.butDodaj.Enabled = False
                Me.butPromijeni.Enabled = False
                Me.butSpremi.Enabled = True
                Me.butOdustani.Enabled = True
                actProject.PliInstalacije.MarkAsReadOnly(iId)

                ' The form counts as changed as soon as editing begins, so leaving without saving
                ' goes through the prompt in BeforeSelectionChange.
                If Me.butSpremi.Enabled Then
                    DataChanged = True
                    Me.butSpremi.BackColor = Color.SkyBlue
                End If
            End If
        Else
            MsgBox("Plinska instalacija nije odabrana!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        Me.txtObjProstor.ReadOnly = True
        Me.txtVrsPlina.ReadOnly = True
        Me.cmbDatObaIspitivanja.Enabled = False
        Me.butDodIspitivanje.Enabled = False
        Me.butObrIspitivanje.Enabled = False
        Me.txtRokIspitivanja.ReadOnly = True
        Me.cmbOvlUstIliTrgDrustvo.Enabled = False
        Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
        Me.rbDa.Enabled = False
        Me.rbNe.Enabled = False
        Me.txtDatPonIspitivanja.ReadOnly = True
        Me.txtObjProstor.Cursor = Cursors.No
        Me.txtVrsPlina.Cursor = Cursors.No
        Me.txtRokIspitivanja.Cursor = Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
        Me.txtDatPonIspitivanja.Cursor = Cursors.No
        Me.butAddOvlUstTrgDrustvo.Enabled = False
        Me.txtObjProstor.Focus()
        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False
        ' The controls are locked before SaveData runs; locking them does not alter the values
        ' SaveData reads from them.
        Me.SaveData()
    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iId As Integer, oPliIns As clsPliInstalacija
        ' A new record is added only when actInput, set from the form's Tag on Enter, is the gas
        ' installation path; otherwise the steps below work on whichever record ends up selected.
        Select Case actInput
            Case "//Sredstva_rada/Instalacije/PliInstalacija"
                With actProject.PliInstalacije
                    oPliIns = New clsPliInstalacija
                    oPliIns.OrgJedinica = sOrgUnit
                    .AddItem(oPliIns)
                End With
        End Select
        MainForm.FillItemsCombo()
        ' The last entry of MainForm.cmbDescriptions is selected before butPromijeni_Click and the
        ' parse below, so both read txtEviBroj after that selection.
        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo
        ' Reuses the edit button's logic, including its in-use check and message.
        Me.butPromijeni_Click(sender, e)
        Integer.TryParse(Me.txtEviBroj.Text, iId)
        ' With no valid number, butPromijeni_Click only showed its message, so the record fields
        ' and the add-test button are opened here directly.
        If iId <= 0 Then
            Me.txtObjProstor.ReadOnly = False
            Me.txtVrsPlina.ReadOnly = False
            Me.cmbDatObaIspitivanja.Enabled = True
            Me.butDodIspitivanje.Enabled = True
        End If
        ' A new record that another user holds stays as butPromijeni_Click left it, neither opened
        ' for editing nor stored.
        If iId > 0 And Me.butPromijeni.Enabled Then Exit Sub
        Me.butSpremi.Enabled = True
        Me.txtObjProstor.Focus()
        ' The new record is passed to SaveChanges straight away, before any field is typed in.
        actProject.PliInstalacije.SaveChanges(iId)

        If Me.butSpremi.Enabled Then
            DataChanged = True
            Me.butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub frmPliInstalacija_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The previous input path is kept in oldInput before the form's Tag becomes active;
        ' butDodaj_Click later matches actInput against a path.
        oldInput = actInput
        actInput = CStr(Me.Tag)
        ' The organization list is refilled each time focus enters the form, so entries added
        ' through butAddOvlUstTrgDrustvo_Click appear.
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)
    End Sub

    Private Sub frmPliInstalacija_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing goes through the same save prompt and .pi file removal as a change of selection.
        BeforeSelectionChange()
    End Sub

    Private Sub frmPliInstalacija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the shared reference lets the next request create a new instance, as
        ' butAddOvlUstTrgDrustvo_Click does for its own form.
        actFormPliInstalacija = Nothing
    End Sub

    Function SaveData() As Boolean
        Dim oPliIns As clsPliInstalacija, iId As Integer, oIsp As clsIspitivanje
        Dim iIsp As Integer
        ' With Resume Next in the handler, an error shows a message and execution continues at the
        ' statement after the one that failed.
        On Error GoTo err_

        If Integer.TryParse(Me.txtEviBroj.Text, iId) AndAlso iId > 0 Then
            ' Record number n is stored at index n - 1; for example, txtEviBroj "4" reads and
            ' writes Item(3).
            oPliIns = actProject.PliInstalacije.Item(iId - 1)
            With oPliIns
                .ObjProstor = Me.txtObjProstor.Text
                .VrsPlina = Me.txtVrsPlina.Text

                iIsp = Me.cmbDatObaIspitivanja.SelectedIndex
                ' The fields of a test are written only when the combo's index lies inside the
                ' record's list. With no test selected (-1), only the two record fields are
                ' stored.
                If iIsp >= 0 And iIsp < .Ispitivanja.Count Then
                    oIsp = oPliIns.Ispitivanja(iIsp)
                    With oIsp
                        .DatObaIspitivanja = Me.cmbDatObaIspitivanja.Text
                        .BrojIDatIzdIspOIspitivanju = Me.txtBrojIDatIzdIspOIspitivanju.Text
                        ' Checked is turned into text and parsed back, and the parsed value is
                        ' written into .Da.
                        Boolean.TryParse(Me.rbDa.Checked, .Da)
                        Boolean.TryParse(Me.rbNe.Checked, .Ne)
                        .DatPonIspitivanja = Me.txtDatPonIspitivanja.Text
                        .NazOrgKojaJeObaIspitivanje = Me.cmbOvlUstIliTrgDrustvo.Text
                        .RokIspitivanja = Me.txtRokIspitivanja.Text
                        .BrojIDatIzdIspOIspitivanju = Me.txtBrojIDatIzdIspOIspitivanju.Text
                        Boolean.TryParse(Me.rbDa.Checked, .Da)
                        Boolean.TryParse(Me.rbNe.Checked, .Ne)
                        .DatPonIspitivanja = Me.txtDatPonIspitivanja.Text
                        .NazOrgKojaJeObaIspitivanje = Me.cmbOvlUstIliTrgDrustvo.Text
                    End With
                End If
            End With
            actProject.PliInstalacije.Item(iId - 1) = oPliIns
            ' The flag and the button highlight are cleared once the values are in the record, so
            ' BeforeSelectionChange will not offer to save them again.
            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor
            actProject.PliInstalacije.RaiseEvent_ActiveDataChanged(iSelPliInsItem)
            actProject.PliInstalacije.SaveChanges(iId)
            ' IsChanged is a shared flag that is set on each successful save.
            IsChanged = True
            Return True
        Else
            Return False
        End If
        Exit Function

err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Resume Next
    End Function

    Function FillData() As Boolean
        Dim oPliIns As clsPliInstalacija, iIsp As Integer, oIsp As clsIspitivanje
        On Error GoTo err_
        ' Pending edits of the record still on screen are stored or dropped before its fields are
        ' overwritten.
        BeforeSelectionChange()
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo)

        If iSelPliInsItem >= 0 Then
            oPliIns = actProject.PliInstalacije.Item(iSelPliInsItem)
            With oPliIns
                ' The record's EviBroj goes into txtEviBroj, which the other methods parse to find
                ' the record again.
                Me.txtEviBroj.Text = Format(.EviBroj, IF3)
                Me.txtObjProstor.Text = .ObjProstor
                Me.txtVrsPlina.Text = .VrsPlina

                ' Filling the test combo selects the last test, which also raises
                ' cmbIspitivanja_SelectedIndexChanged; the block below then sets the same fields
                ' again from that test.
                FillIspitivanjaComboBox()


                iIsp = Me.cmbDatObaIspitivanja.SelectedIndex
                If iIsp >= 0 Then
                    oIsp = oPliIns.Ispitivanja(iIsp)
                    With oIsp
                        Me.txtRokIspitivanja.Text = .RokIspitivanja
                        If .DatObaIspitivanja <> "" Then
                            Me.cmbDatObaIspitivanja.Text = .DatObaIspitivanja
                        Else
                            Me.cmbDatObaIspitivanja.Text = ""
                        End If
                        Me.txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                        Me.rbDa.Checked = True
                        Me.rbNe.Checked = .Ne
                        If .DatPonIspitivanja <> "" Then
                            Me.txtDatPonIspitivanja.Text = .DatPonIspitivanja
                        Else
                            Me.txtDatPonIspitivanja.Text = ""
                        End If
                        Me.cmbOvlUstIliTrgDrustvo.Text = .NazOrgKojaJeObaIspitivanje

                    End With
                End If
            End With
            Return True
        Else
            Return False
        End If
        Exit Function
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        ' Any open form for either kind of worker is closed first, and the shared selection
        ' iSelData is reset to -1.
        If actFormOvlRadnik Is Nothing = False Then actFormOvlRadnik.Close() : iSelData = -1
        If actFormEviRadnik Is Nothing = False Then actFormEviRadnik.Close() : iSelData = -1
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"
        ' A single instance is kept in actFormOvlUstIliTrgDrustvo, so a later click brings the
        ' existing form to the front instead of creating another.
        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            ' The database's InterMode is switched off while the organization form is created and
            ' shown, and switched back on afterwards.
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo()
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub

    Private Sub txtRokIspitivanja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRokIspitivanja.GotFocus
    End Sub

    Public Function BeforeSelectionChange() As Boolean
        Dim sDir As String, rslt As Object
        ' With AutoStoreData set, pending edits are saved without asking. Otherwise Yes saves, and
        ' No cancels through butOdustani_Click with a Nothing sender, which locks the controls but
        ' skips the reload by FillData.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                rslt = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                Select Case rslt

                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)

                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)

                End Select
            End If
        End If

        ' The .pi file named after UserName in the folder of FileName is deleted on every call,
        ' whether or not anything was saved; Dir returns an empty string when the file is absent.
        sDir = sbExtract(FileName, "\", True)
        If Dir(sDir & "\" & UserName & ".pi") <> "" Then Kill(sDir & "\" & UserName & ".pi")
    End Function

    Private Sub butDodIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodIspitivanje.Click
        Dim oIs As clsIspitivanje, iId As Integer
        ' The test on screen is stored first, since the controls are about to switch to the new
        ' test.
        Me.SaveData()
        oIs = New clsIspitivanje
        oIs.DatObaIspitivanja = InputBox("Unesi datum ispitivanja")
        ' InputBox returns an empty string on Cancel or blank input, and in that case nothing is
        ' added.
        If oIs.DatObaIspitivanja = "" Then Return
        Integer.TryParse(Me.txtEviBroj.Text, iId)
        If iId > 0 Then
            actProject.PliInstalacije.Item(iId - 1).Ispitivanja.Add(oIs)
            Me.FillIspitivanjaComboBox()
            ' The new test is appended to the list, so after the refill it is the last combo item
            ' and becomes selected.
            Me.cmbDatObaIspitivanja.SelectedIndex = Me.cmbDatObaIspitivanja.Items.Count - 1
        End If
        ' The test fields are opened for the new entry, and the organization combo shows a prompt
        ' text instead of a selection.
        Me.butObrIspitivanje.Enabled = True
        Me.txtRokIspitivanja.ReadOnly = False
        Me.txtRokIspitivanja.Cursor = Cursors.IBeam
        Me.cmbOvlUstIliTrgDrustvo.Enabled = True
        Me.cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
        Me.butAddOvlUstTrgDrustvo.Enabled = True
        Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = False
        Me.txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.IBeam
        Me.rbDa.Enabled = True
        Me.rbNe.Enabled = True
        Me.txtDatPonIspitivanja.ReadOnly = False
        Me.txtDatPonIspitivanja.Cursor = Cursors.IBeam
        Me.txtRokIspitivanja.Focus()
    End Sub

    Private Sub butObrIspitivanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrIspitivanje.Click
        Dim iId As Integer, rslt As Object, iIsp As Integer
        Integer.TryParse(Me.txtEviBroj.Text, iId)
        If iId > 0 Then
            rslt = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            If rslt = MsgBoxResult.Yes Then
                iIsp = Me.cmbDatObaIspitivanja.SelectedIndex
                If iIsp >= 0 Then
                    ' The combo lists tests in the record's order, so its index is also the index
                    ' into Ispitivanja.
                    actProject.PliInstalacije.Item(iId - 1).Ispitivanja.RemoveAt(iIsp)
                    ' When the last test is removed, the test fields are locked again, matching
                    ' the state with nothing selected.
                    If actProject.PliInstalacije.Item(iId - 1).Ispitivanja.Count = 0 Then
                        Me.butObrIspitivanje.Enabled = False
                        Me.txtRokIspitivanja.ReadOnly = True
                        Me.txtRokIspitivanja.Cursor = Cursors.No
                        Me.cmbOvlUstIliTrgDrustvo.Enabled = False
                        Me.butAddOvlUstTrgDrustvo.Enabled = False
                        Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
                        Me.txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
                        Me.rbDa.Enabled = False
                        Me.rbNe.Enabled = False
                        Me.txtDatPonIspitivanja.ReadOnly = True
                        Me.txtDatPonIspitivanja.Cursor = Cursors.No
                    End If
                End If
                ' Refilling clears the test fields and selects the new last test, if one remains.
                Me.FillIspitivanjaComboBox()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The controls hold only the selected test, so the shown one is stored before another can
    ''' be picked, as butDodIspitivanje_Click stores it before adding one.
    ''' </summary>
    Private Sub cmbDatObaIspitivanja_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.Enter
        If DataChanged Then Me.SaveData()
    End Sub

    Private Sub cmbIspitivanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatObaIspitivanja.SelectedIndexChanged
        Dim iId As Integer, oPliIns As clsPliInstalacija
        Dim iIsp As Integer, oIsp As clsIspitivanje
        Integer.TryParse(Me.txtEviBroj.Text, iId)
        If iId > 0 Then
            oPliIns = actProject.PliInstalacije.Item(iId - 1)
            With oPliIns
                Me.txtObjProstor.Text = .ObjProstor
                iIsp = Me.cmbDatObaIspitivanja.SelectedIndex
                If iIsp >= 0 Then
                    ' Loads the chosen test into the controls. When neither Da nor Ne is set, the
                    ' radio buttons keep their current state.
                    oIsp = oPliIns.Ispitivanja(iIsp)
                    With oIsp
                        Me.txtRokIspitivanja.Text = .RokIspitivanja
                        Me.txtBrojIDatIzdIspOIspitivanju.Text = .BrojIDatIzdIspOIspitivanju
                        If .Da Then
                            Me.rbDa.Checked = True
                        ElseIf .Ne Then
                            Me.rbNe.Checked = True
                        End If
                        Me.txtDatPonIspitivanja.Text = .DatPonIspitivanja
                        Me.cmbOvlUstIliTrgDrustvo.SelectedItem = .NazOrgKojaJeObaIspitivanje
                        ' The combo's text is written back into the test's date field.
                        .DatObaIspitivanja = Me.cmbDatObaIspitivanja.Text
                    End With
                End If
            End With
        End If
    End Sub

    Private Sub FillIspitivanjaComboBox()
        Dim oIsp As clsIspitivanje, iPliId As Integer
        ' Clearing the items also resets the test fields, and the radio buttons go back to Da, so
        ' nothing from the previous record stays visible.
        Me.cmbDatObaIspitivanja.Items.Clear()
        Me.cmbDatObaIspitivanja.Text = ""
        Me.txtRokIspitivanja.Text = ""
        Me.txtBrojIDatIzdIspOIspitivanju.Text = ""
        Me.rbDa.Checked = True
        Me.rbNe.Checked = False
        Me.txtDatPonIspitivanja.Text = ""

        Integer.TryParse(txtEviBroj.Text, iPliId)
        If iPliId > 0 Then
            For Each oIsp In actProject.PliInstalacije.Item(iPliId - 1).Ispitivanja
                Me.cmbDatObaIspitivanja.Items.Add(oIsp.DatObaIspitivanja)
            Next
        End If
        ' Selecting the last index picks the newest test; with an empty list the index is -1 and
        ' nothing is selected.
        Me.cmbDatObaIspitivanja.SelectedIndex = Me.cmbDatObaIspitivanja.Items.Count - 1
    End Sub

    Private Sub frmPliInstalacija_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(sender)
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' A real click (non-Nothing sender) discards edits by reloading the record. DataChanged is
        ' cleared first so that the BeforeSelectionChange call inside FillData does not prompt
        ' again.
        If sender Is Nothing = False Then DataChanged = False : FillData()
        Me.txtObjProstor.ReadOnly = True
        Me.txtVrsPlina.ReadOnly = True
        Me.cmbDatObaIspitivanja.Enabled = False
        Me.butDodIspitivanje.Enabled = False
        Me.butObrIspitivanje.Enabled = False
        Me.txtRokIspitivanja.ReadOnly = True
        Me.cmbOvlUstIliTrgDrustvo.Enabled = False
        Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
        Me.rbDa.Enabled = False
        Me.rbNe.Enabled = False
        Me.txtDatPonIspitivanja.ReadOnly = True
        Me.txtObjProstor.Cursor = Cursors.No
        Me.txtVrsPlina.Cursor = Cursors.No
        Me.txtRokIspitivanja.Cursor = Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju.Cursor = Cursors.No
        Me.txtDatPonIspitivanja.Cursor = Cursors.No
        Me.butAddOvlUstTrgDrustvo.Enabled = False
        Me.txtObjProstor.Focus()
        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False
        DataChanged = False
        ' The button takes the form's own back colour, ending the highlight set while editing.
        Me.butSpremi.BackColor = BackColor
    End Sub
End Class
