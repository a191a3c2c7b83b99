''' <summary>
''' Lets the user view and edit the employer's company data (name, OIB, street and number, postal
''' code, place) kept on actProject, through a Change/Save/Cancel button cycle. Entering the form
''' copies actProject into the text boxes through FillData, and Save copies them back through
''' SaveData. DataChanged tracks unsaved edits and colours the Save button. BeforeSelectionChange
''' runs before each refill and on closing, and it either saves automatically or asks the user
''' whether to keep the edits.
''' </summary>
Public Class frmPodOPoslodavcu
    ''' <summary>
    ''' Set by typing or by pressing Change, and cleared by a save or a cancel. It is only read in
    ''' BeforeSelectionChange, to decide whether pending edits need handling.
    ''' </summary>
    Dim DataChanged As Boolean = False
Private Sub txtNazTvrtke_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazTvrtke.TextChanged, txtUliIBroj.TextChanged, txtPosBroj.TextChanged, txtMjesto.TextChanged, txtOIBTvrtke.TextChanged
    If actProject.InterMode = False Then Exit Sub
        ' Save is enabled only while editing, so text that FillData sets outside editing does not
        ' count as a change.
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub
    ' Poziva se kad se pritisne tipka Enter na text boxu
Private Sub txtNazTvrtke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazTvrtke.KeyDown, txtUliIBroj.KeyDown, txtPosBroj.KeyDown, txtMjesto.KeyDown, txtOIBTvrtke.KeyDown
        If e.KeyCode = Keys.Return Then

        End If
    End Sub
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        txtNazTvrtke.ReadOnly = False
        txtOIBTvrtke.ReadOnly = False
        txtUliIBroj.ReadOnly = False
        txtPosBroj.ReadOnly = False
        txtMjesto.ReadOnly = False
        txtNazTvrtke.Cursor = Cursors.IBeam
        txtOIBTvrtke.Cursor = Cursors.IBeam
        txtUliIBroj.Cursor = Cursors.IBeam
        txtPosBroj.Cursor = Cursors.IBeam
        txtMjesto.Cursor = Cursors.IBeam
        txtNazTvrtke.Focus()
        butPromijeni.Enabled = False
        butSpremi.Enabled = True
        butOdustani.Enabled = True

        ' The button was just enabled, so this always runs. Pressing Change alone therefore counts
        ' as a change, and leaving the form afterwards prompts even if nothing was typed.
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtNazTvrtke.ReadOnly = True
        txtOIBTvrtke.ReadOnly = True
        txtUliIBroj.ReadOnly = True
        txtPosBroj.ReadOnly = True
        txtMjesto.ReadOnly = True
        txtNazTvrtke.Cursor = Cursors.No
        txtOIBTvrtke.Cursor = Cursors.No
        txtUliIBroj.Cursor = Cursors.No
        txtPosBroj.Cursor = Cursors.No
        txtMjesto.Cursor = Cursors.No
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        ' The fields are locked before the values are copied, so after a save the form is back in
        ' view mode.
        SaveData()
    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' BeforeSelectionChange calls this with a Nothing sender, which skips the reload. That
        ' also keeps FillData from calling back into itself through BeforeSelectionChange.
        If sender IsNot Nothing Then
            DataChanged = False
            FillData()
        End If

        txtNazTvrtke.ReadOnly = True
        txtOIBTvrtke.ReadOnly = True
        txtUliIBroj.ReadOnly = True
        txtPosBroj.ReadOnly = True
        txtMjesto.ReadOnly = True
        txtNazTvrtke.Cursor = Cursors.No
        txtOIBTvrtke.Cursor = Cursors.No
        txtUliIBroj.Cursor = Cursors.No
        txtPosBroj.Cursor = Cursors.No
        txtMjesto.Cursor = Cursors.No

        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butPromijeni.Enabled = True
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub

    Private Sub frmPodOPoslodavcu_Enter( _
    ByVal sender As Object, ByVal e As System.EventArgs _
    ) Handles Me.Enter
        ' Remembers the previous actInput and makes this form's Tag the current one before the
        ' fields are reloaded.
        oldInput = actInput
        actInput = Me.Tag

        FillData()
    End Sub

    Private Sub frmPodOPoslodavcu_FormClosing( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs _
    ) Handles Me.FormClosing
        ' Gives unsaved edits a chance to be saved or discarded before the form closes.
        BeforeSelectionChange()
    End Sub
    Private Sub frmPodOPoslodavcu_FormClosed( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs _
    ) Handles Me.FormClosed

        ' Clears the shared reference so that it no longer points at the closed form.
        actFormPodOPoslodavcu = Nothing
    End Sub
    Private Sub frmPodOPoslodavcu_Load( _
    ByVal sender As Object, ByVal e As System.EventArgs _
    ) Handles Me.Load

        ' All another forms from the manipulation area should be hidden
        HideOtherForms(sender)
    End Sub

    Public Function SaveData() As Boolean
        ' Any error jumps to the message box and returns False. Success returns True before
        ' reaching the label.
        On Error GoTo err_
        With actProject
            .NazTvrtke = txtNazTvrtke.Text
            .OIBTvrtke = txtOIBTvrtke.Text
            .UliIBroj = txtUliIBroj.Text
            .PosBroj = txtPosBroj.Text
            .Mjesto = txtMjesto.Text
        End With

        DataChanged = False
        butSpremi.BackColor = Me.BackColor
        ' Raises the shared IsChanged flag once the new values are on actProject.
        IsChanged = True
        Return True
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function

    Public Function FillData() As Boolean
        On Error GoTo err_

        ' Any pending edits are settled first, because the lines below overwrite the text boxes.
        BeforeSelectionChange()
        With actProject
            txtNazTvrtke.Text = .NazTvrtke
            txtOIBTvrtke.Text = .OIBTvrtke
            txtUliIBroj.Text = .UliIBroj
            ' Mono's MaskedTextBox throws on Nothing, which a project without company data holds.
            txtPosBroj.Text = .PosBroj & ""
            txtMjesto.Text = .Mjesto
        End With

        Return True
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function

    Public Function BeforeSelectionChange() As Boolean
        Dim iRet
        If DataChanged Then

            ' Auto-store saves without asking, but SaveData does not lock the fields, so they stay
            ' editable.
            If actProject.AutoStoreData = True Then
                SaveData()
            Else
                iRet = MsgBox("Želite li pohraniti promjene?", _
                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo)

                ' Yes goes through the Save handler, which locks the fields and saves. No goes
                ' through Cancel with a Nothing sender, which locks the fields and clears
                ' DataChanged without reloading them.
                Select Case iRet
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)

                End Select
            End If

        End If
    End Function
End Class
