' Shows and edits one record of actDataBase.ZasSredstva at a time, the one at list position
' iSelData, in three text boxes that stay read-only until butPromijeni or butDodaj unlocks them.
' FillData copies the record into the boxes, edits set DataChanged, and SaveData writes the boxes
' back to the record whose EviBroj matches txtEviBroj. BeforeSelectionChange runs before each
' reload and on closing, so pending edits are first saved automatically, confirmed or discarded.
' Save and cancel both return the buttons to browse state.
Option Explicit On

Public Class frmSredstva
    ''' <summary>
    ''' Set by typing while in edit mode, cleared by save and cancel; BeforeSelectionChange acts
    ''' only while it is True.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtNaziv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.TextChanged, txtOpis.TextChanged, txtNapomena.TextChanged

        If Not (actProject.InterMode) Then Exit Sub
        ' butSpremi is enabled only in edit mode, so text set by FillData while browsing doesn't
        ' count as a change.
        If butSpremi.Enabled Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iEviBroj As Integer

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' TryParse leaves 0 on bad text, so an empty or non-numeric number is treated as no
        ' selection.
        If iEviBroj > 0 Then

            txtNaziv.ReadOnly = False
            txtOpis.ReadOnly = False
            txtNapomena.ReadOnly = False
            butSpremi.Enabled = True
            txtNaziv.Cursor = Cursors.IBeam
            txtOpis.Cursor = Cursors.IBeam
            txtNapomena.Cursor = Cursors.IBeam
            txtNaziv.Focus()

            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            butSpremi.Enabled = True
            butOdustani.Enabled = True

        Else
            MsgBox("Zaštitno sredstvo nije odabrano!", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click


        txtNaziv.ReadOnly = True
        txtOpis.ReadOnly = True
        txtNapomena.ReadOnly = True
        txtNaziv.Cursor = Cursors.No
        txtOpis.Cursor = Cursors.No
        txtNapomena.Cursor = Cursors.No
        txtNaziv.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        SaveData()

    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click


        ' Only a real click reloads the record; DataChanged is cleared first so the
        ' BeforeSelectionChange call inside FillData returns at once instead of asking again.
        If sender IsNot Nothing Then
            DataChanged = False
            FillData()
        End If

        txtNaziv.ReadOnly = True
        txtOpis.ReadOnly = True
        txtNapomena.ReadOnly = True
        txtNaziv.Cursor = Cursors.No
        txtOpis.Cursor = Cursors.No
        txtNapomena.Cursor = Cursors.No
        txtNaziv.Focus()

        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        DataChanged = False
        butSpremi.BackColor = Me.BackColor

    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        Dim iEviBroj As Integer

        actDBInput = "//ZasSredstva"

        ' FillItemsCombo selects the last item and so overwrites iSelCombo; the new item's place
        ' is kept here.
        Dim iNovi As Integer = DodajZasSredstvo()
        iSelCombo = iNovi
        iSelData = iSelCombo

        ' podesi combo box
        With MainForm
            .FillItemsCombo()
            .cmbDescriptions.SelectedIndex = iNovi
        End With

        ' Opens edit mode the same way a click on butPromijeni would, using the number the new
        ' selection put in txtEviBroj.
        butPromijeni_Click(sender, e)

        Integer.TryParse(txtEviBroj.Text, iEviBroj)
        ' If the number is 0 or less, butPromijeni_Click only showed its message, so the fields
        ' are unlocked here directly.
        If iEviBroj <= 0 Then
            txtNaziv.ReadOnly = False
            txtOpis.ReadOnly = False
            txtNapomena.ReadOnly = False

        End If
        butSpremi.Enabled = True

        txtNaziv.Focus()

    End Sub

    ''' <summary>
    ''' Returns AddItem's result, which the caller uses as the combo index; for any other actDBInput
    ''' the function returns 0.
    ''' </summary>
    Public Function DodajZasSredstvo() As Integer

        Select Case actDBInput

            Case "//ZasSredstva"
                With actDataBase.ZasSredstva
                    Return .AddItem(New clsZasSredstvo)
                End With

        End Select

    End Function

    Private Sub butObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ObrisiSredstvo()
    End Sub

    Public Sub ObrisiSredstvo()
        ' Removes by list position, not by EviBroj.
        actDataBase.ZasSredstva.RemoveAt(iSelData)
    End Sub

    Private Sub frmSredstva_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

    End Sub

    Private Sub frmSredstva_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Gives pending edits a chance to be saved or discarded before the form goes away.
        BeforeSelectionChange()


    End Sub

    Private Sub frmSredstva_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        actFormSredstva = Nothing

    End Sub

    Public Function SaveData() As Boolean

        On Error GoTo MsgBoxError

        Dim iEviBroj As Integer
        Dim struct As clsZasSredstvo

        If Not Integer.TryParse(txtEviBroj.Text, iEviBroj) Then Return False
        ' Returns False, the Boolean default, without saving.
        If iEviBroj <= 0 Then Exit Function

        ' The record is found by its EviBroj, as a delete leaves the numbers as they were.
        Dim iPos As Integer
        ' With records numbered 1, 2 and 4 and txtEviBroj "4", the loop stops at iPos 2; with no
        ' match iPos ends at Count, Item raises and the handler shows the error.
        For iPos = 0 To actDataBase.ZasSredstva.Count - 1
            If actDataBase.ZasSredstva.Item(iPos).EviBroj = iEviBroj Then Exit For
        Next
        struct = actDataBase.ZasSredstva.Item(iPos)


        With struct

            .Naziv = txtNaziv.Text
            .Opis = txtOpis.Text
            .Napomena = txtNapomena.Text

        End With

        actDataBase.ZasSredstva.Item(iPos) = struct
        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        ' Notifies listeners using the list position iSelData, not the iPos found above.
        actDataBase.ZasSredstva.RaiseEvent_ActiveDataChanged(iSelData)
        actDataBase.IsChanged = True

        Return True

MsgBoxError:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)


    End Function

    Public Function FillData() As Boolean

        On Error GoTo MsgBoxError
        Dim struct As clsZasSredstvo

        ' Valid positions run from 0 to Count - 1, e.g. 0, 1 and 2 for three records; anything
        ' else returns False.
        If iSelData < 0 Then Exit Function
        If iSelData > actDataBase.ZasSredstva.Count - 1 Then Exit Function
        ' Must come before the boxes are overwritten, or unsaved edits would be lost.
        BeforeSelectionChange()
        struct = actDataBase.ZasSredstva.Item(iSelData)

        With struct

            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtNaziv.Text = .Naziv
            txtOpis.Text = .Opis
            txtNapomena.Text = .Napomena

        End With


        Return True

MsgBoxError:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)

    End Function

    Public Function BeforeSelectionChange() As Boolean
        Dim ret

        If Not DataChanged Then Exit Function

        ' With AutoStoreData set, edits are saved silently and the fields stay in edit mode.
        If actDataBase.AutoStoreData Then
            SaveData()
            Exit Function
        End If

        ret = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        Select Case ret
            Case MsgBoxResult.Yes
                ' Passing Nothing as the sender makes butOdustani_Click skip reloading the record;
                ' both handlers also lock the fields again.
                butSpremi_Click(Nothing, Nothing)
            Case MsgBoxResult.No
                butOdustani_Click(Nothing, Nothing)
        End Select

    End Function

    Private Sub frmSredstva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The sender is this form, so every other form is hidden when it loads.
        HideOtherForms(CType(sender, Form))

    End Sub
End Class
