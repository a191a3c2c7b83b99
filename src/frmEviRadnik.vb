''' <summary>
''' Edits the first and last name of one employee record in actDataBase.EviRadnici, chosen by the
''' shared index iSelData. FillData shows that record in the text boxes. Promijeni or Dodaj unlocks
''' the boxes and marks the form dirty. Spremi locks them again and calls SaveData, which writes the
''' names back to the item whose 1-based number appears in txtEviBroj. BeforeSelectionChange runs
''' before any reload and before closing, so pending edits are either saved automatically or offered
''' for saving.
''' </summary>
Public Class frmEviRadnik
    ''' <summary>
    ''' Dirty flag. Text edits made during edit mode set it, and so does entering edit mode.
    ''' SaveData and ObrisiEviRadnika clear it. BeforeSelectionChange reads it.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtIme_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIme.TextChanged, txtPrezime.TextChanged
        ' Edits count only in InterMode and only while Spremi is enabled, so text that FillData
        ' loads outside edit mode never marks the record dirty.
        If Not actDataBase.InterMode Then Exit Sub
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtIme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIme.KeyDown, txtPrezime.KeyDown
        If e.KeyCode = Keys.Return Then
        End If

    End Sub

    Private Sub butPromijeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim intReturn As Integer
        Dim iTag As Integer

        ' The parsed number goes into intReturn. Non-numeric text leaves it at 0, which shows the
        ' "not selected" message.
        iTag = Integer.TryParse(txtEviBroj.Text, intReturn)
        If intReturn > 0 Then
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False

            txtIme.Cursor = Cursors.IBeam
            txtPrezime.Cursor = Cursors.IBeam


            txtIme.Focus()
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butObrisi.Enabled = False
            butSpremi.Enabled = True
            ' This is always true right after enabling Spremi, so just entering edit mode already
            ' makes BeforeSelectionChange offer a save.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Radnik nije odabran!")
        End If
    End Sub


    Private Sub butSpremi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True

        txtIme.Cursor = Cursors.No
        txtPrezime.Cursor = Cursors.No

        txtIme.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butObrisi.Enabled = True
        butSpremi.Enabled = False
        ' The fields are locked before saving, so SaveData reads the final text.
        SaveData()

    End Sub

    Private Sub butDodaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        DodajEviRadnika()
        ' Reuses the edit handler, so the newly shown record is unlocked and marked dirty
        ' immediately.
        butPromijeni_Click(sender, e)
    End Sub

    Public Sub DodajEviRadnika()
        Dim intReturn As Integer
        ' A new item is added only when the form's tag path matches. Otherwise iSelData still
        ' moves to the last existing item.
        Select Case actDBInput
            Case Is = "//EviRadnici/EviRadnik"
                With actDataBase.EviRadnici
                    .AddItem(New clsRadnik)
                End With
        End Select
        ' The new item is last in the list, at index Count - 1. FillData then first runs
        ' BeforeSelectionChange for the previous record.
        iSelData = actDataBase.EviRadnici.Count - 1
        FillData()

        Integer.TryParse(txtEviBroj.Text, intReturn)
        ' Clears the "Radnik" placeholder that FillData shows for a record with both names empty.
        txtIme.Text = ""
        txtPrezime.Text = ""
        If intReturn <= 0 Then
            txtIme.ReadOnly = False
            txtPrezime.ReadOnly = False
        End If
        butSpremi.Enabled = True
        txtIme.Focus()
    End Sub


    Private Sub butObrisi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butObrisi.Click
        ObrisiEviRadnika()
        Me.Close()
    End Sub

    Public Sub ObrisiEviRadnika()
        Dim RadniciEviInfo = actDataBase.EviRadnici
        ' -1 means no record is selected.
        If iSelData < 0 Then
            Exit Sub
        Else
            RadniciEviInfo.RemoveAt(iSelData)
            txtIme.Text = ""
            txtPrezime.Text = ""
            iSelData = -1
            DataChanged = False
            butSpremi.BackColor = butDodaj.BackColor
            ' Listeners are told the selection is now -1, and Renumber runs only after the
            ' removal.
            actDataBase.EviRadnici.RaiseEvent_ActiveDataChanged(iSelData)
            RadniciEviInfo.Renumber()
            actDataBase.IsChanged = True
        End If
    End Sub

    Private Sub frmEviRadnik_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The tag supplies the path that DodajEviRadnika compares against.
        actDBInput = CStr(Me.Tag)
        FillData()
    End Sub

    Private Sub frmEviRadnik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub

    Private Sub frmEviRadnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormEviRadnik = Nothing
    End Sub

    Private Sub frmEviRadnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function SaveData() As Boolean
        On Error GoTo EH
        Dim RadniciEviInfo = actDataBase.EviRadnici
        Dim RadnikEviInfo As clsRadnik
        Dim intReturn As Integer
        Dim iTag As Integer

        ' The displayed number is 1-based. For example, "3" maps to list index 2.
        iTag = Integer.TryParse(txtEviBroj.Text, intReturn)

        If intReturn <= 0 Then
            Exit Function
        End If

        RadnikEviInfo = RadniciEviInfo.Item(intReturn - 1)
        With RadnikEviInfo
            .Ime = txtIme.Text
            .Prezime = txtPrezime.Text
        End With
        RadniciEviInfo.Item(intReturn - 1) = RadnikEviInfo 'Vraca info u bazu
        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        actDataBase.EviRadnici.RaiseEvent_ActiveDataChanged(iSelData)
        actDataBase.IsChanged = True

        Return True
' A successful save returns before this handler. After an error the message is shown and the
' function returns the default False.
EH:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
    End Function

    Public Function FillData() As Boolean
        On Error GoTo EH
        Dim RadniciEviInfo = actDataBase.EviRadnici
        Dim RadnikEviInfo As clsRadnik

        ' Pending edits for the current record are handled before it is replaced.
        BeforeSelectionChange()
        If iSelData < 0 Then Return False

        ' An index past the end is reset to -1, and the fields keep their old text.
        If iSelData > actDataBase.EviRadnici.Count - 1 Then
            iSelData = -1
            Return True
        End If

        RadnikEviInfo = RadniciEviInfo.Item(iSelData)
        With RadnikEviInfo
            txtEviBroj.Text = Format(.EviBroj, IF3)
            ' When both names are empty, the placeholder "Radnik" is shown in the first-name box.
            If .Ime = "" And .Prezime = "" Then
                txtIme.Text = "Radnik"
                txtPrezime.Text = ""
            Else
                txtIme.Text = .Ime
                txtPrezime.Text = .Prezime
            End If
        End With

        Return True
EH:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
    End Function

    Public Function BeforeSelectionChange() As Boolean
        If DataChanged Then
            Dim Mes As Object
            ' With AutoStoreData the edits are saved silently. Otherwise a Yes answer goes through
            ' butSpremi_Click, which also relocks the fields and re-enables the buttons before
            ' saving.
            If actDataBase.AutoStoreData Then
                SaveData()
            Else
                Mes = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                If Mes = MsgBoxResult.Yes Then
                    butSpremi_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Function

End Class
