' Edits the four text fields of one record in actDataBase.OvlRadnici, chosen by iSelData for
' display and by the number in txtEviBroj for saving. Entering the form loads the record through
' FillData, which first calls BeforeSelectionChange to save pending edits or offer to save them.
' Promijeni unlocks the fields and leaves only Spremi enabled. Spremi locks them again and writes
' them back through SaveData. Dodaj appends a record and opens it for editing, while Obrisi
' removes the selected record and closes the form.
Option Explicit On

Public Class frmOvlRadnik

    ''' <summary>
    ''' Set only by text edits made while Spremi is enabled, and cleared after a save or a delete.
    ''' BeforeSelectionChange reads it to decide whether pending edits exist.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtIme_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIme.TextChanged, txtPrezime.TextChanged, txtFunkcija.TextChanged, txtStrSprema.TextChanged
        ' When InterMode is off, text changes, including those FillData makes, never mark the form
        ' as changed.
        If Not actDataBase.InterMode Then Exit Sub

        ' Only edits made in edit mode count as pending, and the blue button marks unsaved data.
        If butSpremi.Enabled Then DataChanged = True
        If butSpremi.Enabled Then butSpremi.BackColor = Color.SkyBlue
    End Sub

    Private Sub txtIme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIme.KeyDown, txtPrezime.KeyDown, txtFunkcija.KeyDown, txtStrSprema.KeyDown
        If e.KeyCode <> Keys.Return Then Exit Sub
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim i As Integer
        ' i stays 0 when the text is not a number, so an empty field counts as no selected record.
        Dim iveri As Integer = Int32.TryParse(txtEviBroj.Text, i)

        If i > 0 Then
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False
            txtFunkcija.ReadOnly = False
            txtStrSprema.ReadOnly = False
            txtIme.Cursor = Cursors.IBeam
            txtPrezime.Cursor = Cursors.IBeam
            txtFunkcija.Cursor = Cursors.IBeam
            txtStrSprema.Cursor = Cursors.IBeam
            txtIme.Focus()

            ' While editing, only Spremi is usable, so add and delete cannot run in the middle of
            ' an edit.
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butObrisi.Enabled = False
            butSpremi.Enabled = True
            If butSpremi.Enabled Then butSpremi.BackColor = Color.SkyBlue
        Else
            MsgBox("Radnik nije odabran!")
        End If
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtFunkcija.ReadOnly = True
        txtStrSprema.ReadOnly = True
        txtIme.Cursor = Cursors.No
        txtPrezime.Cursor = Cursors.No
        txtFunkcija.Cursor = Cursors.No
        txtStrSprema.Cursor = Cursors.No
        txtIme.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butObrisi.Enabled = True
        butSpremi.Enabled = False

        ' Runs after the controls are reset, so the form leaves edit mode even when SaveData
        ' returns False.
        SaveData()
    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        DodajOvlRadnika()
        ' Reuses the edit-mode switch, which relies on FillData having put the new record's number
        ' into txtEviBroj.
        butPromijeni_Click(sender, e)
    End Sub
    Sub DodajOvlRadnika()
        ' A record is appended only for this input path. Otherwise iSelData just moves to the last
        ' existing record.
        Select Case actDBInput
            Case "//OvlRadnici/OvlRadnik"
                With actDataBase.OvlRadnici
                    .AddItem(New clsRadnik)
                End With
        End Select
        ' FillData runs BeforeSelectionChange while txtEviBroj still shows the previous number, so
        ' pending edits are saved to the old record, not the new one.
        iSelData = actDataBase.OvlRadnici.Count - 1
        FillData()

        Dim i As Integer
        Dim iveri As Integer = Int32.TryParse(txtEviBroj.Text, i)

        txtIme.Text = ""
        txtPrezime.Text = ""
        txtFunkcija.Text = ""
        txtStrSprema.Text = ""

        ' With a positive number, the fields are unlocked afterwards by butPromijeni_Click
        ' instead.
        If i <= 0 Then
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False
            txtFunkcija.ReadOnly = False
            txtStrSprema.ReadOnly = False
        End If

        butSpremi.Enabled = True
        txtIme.Focus()
    End Sub

    Private Sub butObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butObrisi.Click
        ObrisiOvlRadnika()
        Me.Close()
    End Sub
    Sub ObrisiOvlRadnika()
        With actDataBase.OvlRadnici
            ' -1 means no selection, so nothing is removed.
            If iSelData < 0 Then Exit Sub
            .RemoveAt(iSelData)

            txtIme.Text = ""
            txtPrezime.Text = ""
            txtFunkcija.Text = ""
            txtStrSprema.Text = ""

            ' The selection is cleared before raising the event, so listeners receive -1.
            iSelData = -1
            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor
            actDataBase.OvlRadnici.RaiseEvent_ActiveDataChanged(iSelData)
            .Renumber()
            actDataBase.IsChanged = True
        End With
    End Sub

    Private Sub frmOvlRadnik_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The Tag holds the input path that DodajOvlRadnika compares against.
        actDBInput = CStr(Me.Tag)
        FillData()
    End Sub

    Private Sub frmOvlRadnik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmOvlRadnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared reference so a new instance can be opened later.
        actFormOvlRadnik = Nothing
    End Sub

    Private Sub frmOvlRadnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

#Region "Form public methods"
    Function SaveData() As Boolean
        On Error GoTo Err1

        Dim i As Integer
        Dim iveri As Integer = Int32.TryParse(txtEviBroj.Text, i)

        ' The number is 1-based: evidence number 3 is item index 2. The target comes from
        ' txtEviBroj, not from iSelData.
        If i <= 0 Then Return False
        With actDataBase.OvlRadnici.Item(i - 1)
            .Ime = txtIme.Text
            .Prezime = txtPrezime.Text
            .StrSprema = txtStrSprema.Text
            .Funkcija = txtFunkcija.Text
        End With
        actDataBase.OvlRadnici.Item(i - 1) = actDataBase.OvlRadnici.Item(i - 1)
        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        actDataBase.OvlRadnici.RaiseEvent_ActiveDataChanged(iSelData)
        actDataBase.IsChanged = True

        Return True
Err1:
        ' Any error is reported with the method and form name, and the function returns False.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function
    Overloads Function FillData() As Boolean
        On Error GoTo Err1

        BeforeSelectionChange()

        ' A negative index means nothing is selected, and the text boxes keep their current
        ' contents.
        If iSelData < 0 Then
            Return False
        End If

        ' An index past the end clears the selection but still returns True.
        If iSelData > actDataBase.OvlRadnici.Count - 1 Then
            iSelData = -1
            Return True
        End If

        With actDataBase.OvlRadnici(iSelData)
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtIme.Text = .Ime
            txtPrezime.Text = .Prezime
            txtStrSprema.Text = .StrSprema
            txtFunkcija.Text = .Funkcija
        End With

        Return True
Err1:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function
    Function BeforeSelectionChange() As Boolean
        ' With AutoStoreData the edits are saved silently. Otherwise answering Yes runs the whole
        ' Spremi handler, which also locks the fields and resets the buttons.
        If DataChanged Then
            If actDataBase.AutoStoreData Then
                SaveData()
            Else
                Select Case (MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
                    Case MsgBoxResult.Yes : butSpremi_Click(Nothing, Nothing)
                End Select
            End If
        End If
    End Function
#End Region

End Class
