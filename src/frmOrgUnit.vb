Public Class frmOrgUnit
    'RaiseEvent Change by TextBox
    ' mora krecati vezan za event na Changed
    Private Sub txtOrgJedinica_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrgJedinica.TextChanged, txtNapomena.TextChanged
        If actProject.InterMode = False Then Exit Sub 'ne event nije u Init
        ' mora krecati vezan za event na Changed
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub
    'RaiseEvent Change by TextBox

    'radi promijene
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        txtOrgJedinica.ReadOnly = False
        txtOpisPoslova.ReadOnly = False
        txtKorStrIUredaji.ReadOnly = False
        txtNapomena.ReadOnly = False

        txtOrgJedinica.Cursor = Cursors.IBeam
        txtOpisPoslova.Cursor = Cursors.IBeam
        txtKorStrIUredaji.Cursor = Cursors.IBeam
        txtNapomena.Cursor = Cursors.IBeam

        txtOrgJedinica.Focus()

        butPromijeni.Enabled = False : butSpremi.Enabled = True : butOdustani.Enabled = True

        'Trebaju li se setirati promijene
        'radi promijene

        'RaiseEvent Change by SelectionChange,ButtonClick prilikom promijene
        If butSpremi.Enabled = True Then
            ' mora se oznaciti jer se event Change podize na PREMA, PotrosackaJedinica_Leave i txt_GotFocus
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

        'RaiseEvent Change by SelectionChange,ButtonClick prilikom promijene
    End Sub
    'radi spremanja baze
    Private Sub butSpremi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butSpremi.Click
        txtOrgJedinica.ReadOnly = True
        txtOpisPoslova.ReadOnly = True
        txtKorStrIUredaji.ReadOnly = True
        txtNapomena.ReadOnly = True

        txtOrgJedinica.Cursor = Cursors.No
        txtOpisPoslova.Cursor = Cursors.No
        txtKorStrIUredaji.Cursor = Cursors.No
        txtNapomena.Cursor = Cursors.No

        butPromijeni.Enabled = True : butSpremi.Enabled = False : butOdustani.Enabled = False

        ' The buttons are reset before saving, so a failed save still leaves the form in view
        ' mode.
        SaveData()
        MainForm.FillExplorer()
    End Sub
    'radi odustajanja
    Private Sub butOdustani_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butOdustani.Click
        ' A user click reloads the stored text first. The calls from BeforeSelectionChange pass
        ' Nothing, which skips the reload and keeps FillData, BeforeSelectionChange and this
        ' handler from calling each other in a loop.
        DataChanged = False
        If sender IsNot Nothing Then FillData()
        butSpremi.Enabled = False : butOdustani.Enabled = False : butPromijeni.Enabled = True

        DataChanged = False
        butSpremi.BackColor = Me.BackColor 'siva boja btn-u
        'ovdje nema sPlace jer nema nikakvih evolucija
    End Sub
    Private Sub frmOrgUnit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
    End Sub
    Private Sub frmOrgUnit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close is never cancelled here; answering No drops the changes.
        Call BeforeSelectionChange()
    End Sub
    Private Sub frmOrgUnit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormOrgUnit = Nothing
    End Sub
    Private Sub frmOrgUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        HideOtherForms(sender)
    End Sub
    Dim DataChanged As Boolean = False

    'procedura pohranjuje podatke u bazu
    Public Function SaveData() As Boolean
        ' On any error the message is shown and the function returns False.
        On Error GoTo rutError

        Dim objOrgUnit As clsOrgUnit
        With actProject
            For Each objOrgUnit In actProject.Report

                ' Only the first unit whose name equals sOrgUnit is updated.
                If objOrgUnit.Name = sOrgUnit Then
                    objOrgUnit.Name = txtOrgJedinica.Text
                    objOrgUnit.OpisPoslova = txtOpisPoslova.Text
                    objOrgUnit.KorStrIUredaji = txtKorStrIUredaji.Text
                    objOrgUnit.Napomena = txtNapomena.Text

                    DataChanged = False
                    butSpremi.BackColor = Me.BackColor

                    IsChanged = True
                    SaveProjectData()
                    Return True
                End If

            Next
        End With
        Return False
rutError:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
    End Function

    'procedura za dohvat podataka
    Public Function FillData() As Boolean
        On Error GoTo rutError

        Call BeforeSelectionChange() ' ako smo btn ODUSTANI odavde se zove neka ne nudi da smo PROMIJENILI podatke

        Dim objOrgUnit As clsOrgUnit

        With actProject
            For Each objOrgUnit In actProject.Report
                If objOrgUnit.Name = sOrgUnit Then
                    txtOrgJedinica.Text = objOrgUnit.Name
                    txtOpisPoslova.Text = objOrgUnit.OpisPoslova
                    txtKorStrIUredaji.Text = objOrgUnit.KorStrIUredaji
                    txtNapomena.Text = objOrgUnit.Napomena

                    Return True
                End If
            Next
        End With
        Return False
rutError:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
    End Function

    Public Function BeforeSelectionChange() As Boolean 'logicna varijabla, ne provjerava se povrat
        'dolazis iz Select_Node: pohranio si sOldOrgUnit
        'ovdje cu podatke ako ih ima pohraniti prije nego sto parent popuni nove podatke
        'NE PUNI PODATKE

        If DataChanged Then
            Dim rVal As Object
            ' With AutoStoreData set, changes are saved without asking.
            If actProject.AutoStoreData Then
                'nema pitanja
                SaveData()
            Else
                rVal = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                Select Case rVal
                    Case MsgBoxResult.Yes
                        ' The save goes through the button handler so the boxes go back to
                        ' read-only and the explorer is refreshed.
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' No discards the flag without reloading the boxes.
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If
    End Function
End Class
