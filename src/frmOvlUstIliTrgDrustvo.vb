''' <summary>
''' A form for editing one entry at a time of actDataBase.OvlUstITrgDrustva, chosen by the shared
''' index iSelData. FillData copies the selected entry's number and name into txtEviBroj and
''' txtNaziv. SaveData writes the name back to the item whose number is in txtEviBroj.
''' BeforeSelectionChange runs before every fill and when the form closes, so pending edits are
''' saved automatically or after a Yes/No prompt. The Dodaj, Promijeni and Obrisi buttons switch
''' txtNaziv between read-only and editable and enable butSpremi.
''' </summary>
Public Class frmOvlUstIliTrgDrustvo
    ''' <summary>
    ''' Set by typing or by entering edit mode, and cleared by SaveData and ObrisiOvlUst.
    ''' BeforeSelectionChange reads it to decide whether to save or prompt.
    ''' </summary>
    Private DataChanged As Boolean = False
    Private Sub txtNaziv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNaziv.TextChanged
        ' Typing counts as a change only when InterMode is on and butSpremi is enabled. Text that
        ' FillData sets outside edit mode is therefore not flagged.
        If Not actDataBase.InterMode Then Exit Sub
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Me.PromijeniOvlUst()
    End Sub
    Public Sub PromijeniOvlUst()
        Dim vEviBroj As Integer
        ' Needs a positive number in txtEviBroj. An empty, non-numeric or zero value shows the
        ' message instead.
        If Integer.TryParse(txtEviBroj.Text, vEviBroj) AndAlso vEviBroj > 0 Then
            txtNaziv.ReadOnly = False
            txtNaziv.Cursor = Cursors.IBeam
            txtNaziv.Focus()
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butObrisi.Enabled = False
            butSpremi.Enabled = True
            ' This is always true right after the line above, so entering edit mode marks the
            ' entry as changed even before any typing.
            If butSpremi.Enabled = True Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Ovlaštena ustanova nije odabrana ili ne postoji. Odaberite postojeću ili dodajte novu ovlaštenu ustanovu.")
        End If
    End Sub
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtNaziv.ReadOnly = True
        txtNaziv.Cursor = Cursors.No
        txtNaziv.Focus()
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butObrisi.Enabled = True
        butSpremi.Enabled = False
        SaveData()
    End Sub
    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Me.DodajOvlUst()
        ' Puts the new entry straight into edit mode. This relies on FillData having placed the
        ' new entry's number in txtEviBroj.
        butPromijeni_Click(sender, e)
    End Sub
    Public Sub DodajOvlUst()
        Dim iEviBroj As Integer
        Select Case actDBInput
            Case "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"
                With actDataBase.OvlUstITrgDrustva
                    .AddItem(New clsOvlUstIliTrgDrustvo)
                End With
        End Select
        ' Selects the appended item by index. For example, with three items after the add,
        ' iSelData becomes 2.
        iSelData = actDataBase.OvlUstITrgDrustva.Count - 1
        ' FillData runs BeforeSelectionChange first, so unsaved edits to the previous entry are
        ' handled before the new one is shown.
        FillData()
        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' Clears the "Ustanova-N" placeholder that FillData shows for a blank name.
        txtNaziv.Text = ""
        If iEviBroj <= 0 Then
            txtNaziv.ReadOnly = False
            txtNaziv.Cursor = Cursors.IBeam
        End If
        butSpremi.Enabled = True
        txtNaziv.Focus()
    End Sub
    Private Sub butObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrisi.Click
        Me.ObrisiOvlUst()
        Me.Close()
    End Sub
    Public Sub ObrisiOvlUst()
        With actDataBase.OvlUstITrgDrustva
            ' Does nothing when no entry is selected.
            If iSelData < 0 Then Exit Sub
            .RemoveAt(iSelData)
            txtNaziv.Text = ""
            iSelData = -1
            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor
            ' Reports -1 to listeners so no entry counts as selected, then renumbers the remaining
            ' items.
            actDataBase.OvlUstITrgDrustva.RaiseEvent_ActiveDataChanged(iSelData)
            .Renumber()
            actDataBase.IsChanged = True
        End With
    End Sub
    Private Sub frmOvlUstIliTrgDrustvo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        actDBInput = CStr(Me.Tag)
        FillData()
    End Sub
    Private Sub frmOvlUstIliTrgDrustvo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub
    Private Sub frmOvlUstIliTrgDrustvo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormOvlUstIliTrgDrustvo = Nothing
    End Sub

    Private Sub frmOvlUstIliTrgDrustvo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Public Function SaveData() As Boolean
        On Error GoTo Err_Renamed
        Dim iEviBroj As Integer
        Dim OvlUst As clsOvlUstIliTrgDrustvo
        ' For non-numeric input, the function returns its default False without saving.
        If Integer.TryParse(txtEviBroj.Text, iEviBroj) = False Then Exit Function

        If iEviBroj < 0 Then Exit Function
        ' Entry numbers start at 1 and item indexes at 0. For example, EviBroj 3 maps to Item(2).
        OvlUst = actDataBase.OvlUstITrgDrustva.Item(iEviBroj - 1)
        With OvlUst
            .Naziv = txtNaziv.Text
        End With
        actDataBase.OvlUstITrgDrustva.Item(iEviBroj - 1) = OvlUst
        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        actDataBase.OvlUstITrgDrustva.RaiseEvent_ActiveDataChanged(iSelData)
        actDataBase.IsChanged = True
        Return True
' Reached only through On Error, because Return True comes first.
Err_Renamed:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function
    Public Function FillData() As Boolean
        On Error GoTo Err_Renamed
        BeforeSelectionChange()
        ' A negative selection returns False and leaves the boxes untouched. An index past the end
        ' is reset to -1 and returns True.
        If iSelData < 0 Then
            Exit Function
        ElseIf iSelData > actDataBase.OvlUstITrgDrustva.Count - 1 Then
            iSelData = -1
            Return True
        End If
        With actDataBase.OvlUstITrgDrustva.Item(iSelData)
            txtEviBroj.Text = Format(.EviBroj, IF3)
            ' A blank name is shown as "Ustanova-" plus the number, for example "Ustanova-4". A
            ' later save stores that text as the name.
            If .Naziv = "" Then
                txtNaziv.Text = "Ustanova-" & .EviBroj.ToString
            Else
                txtNaziv.Text = .Naziv
            End If
        End With
        Return True
Err_Renamed:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function
    Public Function BeforeSelectionChange() As Boolean
        If DataChanged Then
            ' With AutoStoreData on, changes are saved without asking.
            If actDataBase.AutoStoreData Then
                SaveData()
                Exit Function
            End If
            Dim Response
            Response = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            Select Case Response
                Case vbYes
                    ' Yes saves through the save-button handler, which also leaves edit mode. No
                    ' keeps DataChanged set, so the question comes back at the next selection
                    ' change or when the form closes.
                    butSpremi_Click(Nothing, Nothing)
                Case vbNo
            End Select
        End If
    End Function
End Class
