' Loads one record of actProject.ZapOOspZapisnici, chosen by the shared index iSelZapOOspItem,
' into the form's text boxes, radio buttons, check boxes and authorised-worker combo boxes.
' FillData first calls BeforeSelectionChange, which saves or discards unsaved edits through the
' form's three save or cancel handlers and may delete a per-user temporary file. The load button
' opens the worker picker after moving the DataChanged flag into TempDataChanged.
Partial Public Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

    'fill with data
    Public Function FillData() As Boolean
        ' Any runtime error in the body jumps to Err_FillData, which shows the error with the form
        ' name in the caption and returns False.
        On Error GoTo Err_FillData
        BeforeSelectionChange()
        Dim rdwZOOSP As clsZapOOsp

        ' Valid indexes run from 0 to Count - 1; with 3 records, for example, -1 or 3 ends the
        ' function with False before any control changes.
        If iSelZapOOspItem < 0 Then
            Exit Function
        End If
        If iSelZapOOspItem > actProject.ZapOOspZapisnici.Count - 1 Then Exit Function
        ' InterMode is held False while the controls are loaded and set back to True only after
        ' every field has been copied.
        actProject.InterMode = False

        ' The four lists are refilled before their Text is set below, so those assignments can
        ' match an existing item.
        FillComboBox_OvlRadnici(cmbStrZasNaRadu)
        FillComboBox_OvlRadnici(cmbTeoProObaJe)
        FillComboBox_OvlRadnici(cmbPraProObaJeNepRukovoditelj)
        FillComboBox_OvlRadnici(cmbStrZasNaRaduOvlZaOsposobljavanje)
        Dim tempOprTelje As Integer
        Integer.TryParse(txtEviBroj.Text, tempOprTelje)

        rdwZOOSP = actProject.ZapOOspZapisnici.Item(iSelZapOOspItem)

        With rdwZOOSP
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtIme.Text = .Ime
            txtPrezime.Text = .Prezime
            txtOceIme.Text = .OceIme

            txtNazRadMjePoslova.Text = .NazRadMjePoslova

            rbJe.Checked = .Je
            rbNije.Checked = .Nije

            ' Setting Text selects the item equal to "Ime Prezime" if the list has one; with no
            ' match SelectedIndex stays -1 and the prompt text replaces it.
            cmbStrZasNaRadu.Text = rdwZOOSP.StrZasNaRadu.Ime & " " & rdwZOOSP.StrZasNaRadu.Prezime
            If cmbStrZasNaRadu.SelectedIndex < 0 Then
                cmbStrZasNaRadu.Text = "Upisani ovlašteni radnici..."
            End If

            chkbOpaOdNeoOprISreRada.Checked = .chkbOpaOdNeoOprISreRada
            chkbMehOpaPriTraIOdPada.Checked = .chkbMehOpaPriTraIOdPada
            chkbOpaOdEleStruje.Checked = .chkbOpaOdEleStruje
            chkbOpaOdPraTeParaIPlinova.Checked = .chkbOpaOdPraTeParaIPlinova
            chkbOpaPriRukOpaRadTvarima.Checked = .chkbOpaPriRukOpaRadTvarima
            chkbOpaOdBukeIIliVibracija.Checked = .chkbOpaOdBukeIIliVibracija
            chkbOpaOdNeoMikUvjeta.Checked = .chkbOpaOdNeoMikUvjeta
            chkbOpaOdNepRasBliIOdsjaja.Checked = .chkbOpaOdNepRasBliIOdsjaja
            chkbOpaOdSteZracenja.Checked = .chkbOpaOdSteZracenja
            chkbOpaOdPozIEksplozije.Checked = .chkbOpaOdPozIEksplozije
            chkbBioOpaRizZaraze.Checked = .chkbBioOpaRizZaraze
            chkbTezTjeRadIRadUNefPolTijela.Checked = .chkbTezTjeRadIRadUNefPolTijela

            txtSadPitanja.Text = .SadPitanja

            rbDa.Checked = .Da
            rbNe.Checked = .Ne

            txtDatObaTeoProvjere.Text = .DatObaTeoProvjere

            cmbTeoProObaJe.Text = rdwZOOSP.TeoProObaJe.Ime & " " & rdwZOOSP.TeoProObaJe.Prezime
            If cmbTeoProObaJe.SelectedIndex < 0 Then
                cmbTeoProObaJe.Text = "Upisani ovlašteni radnici..."
            End If

            cmbFunkcija.Text = rdwZOOSP.Funkcija

            rbDa1.Checked = .Da1
            rbNe1.Checked = .Ne1
            rbNeprimjenjivo1.Checked = .Neprimjenjivo1

            rbDa2.Checked = .Da2
            rbNe2.Checked = .Ne2
            rbNeprimjenjivo2.Checked = .Neprimjenjivo2

            rbDa3.Checked = .Da3
            rbNe3.Checked = .Ne3
            rbNeprimjenjivo3.Checked = .Neprimjenjivo3

            rbDa4.Checked = .Da4
            rbNe4.Checked = .Ne4
            rbNeprimjenjivo4.Checked = .Neprimjenjivo4

            rbDa5.Checked = .Da5
            rbNe5.Checked = .Ne5
            rbNeprimjenjivo5.Checked = .Neprimjenjivo5

            rbDa6.Checked = .Da6
            rbNe6.Checked = .Ne6
            rbNeprimjenjivo6.Checked = .Neprimjenjivo6

            rbDa7.Checked = .Da7
            rbNe7.Checked = .Ne7
            rbNeprimjenjivo7.Checked = .Neprimjenjivo7

            rbDa8.Checked = .Da8
            rbNe8.Checked = .Ne8
            rbNeprimjenjivo8.Checked = .Neprimjenjivo8

            txtDatObaPraProvjere.Text = .DatObaPraProvjere

            cmbPraProObaJeNepRukovoditelj.Text = rdwZOOSP.PraProObaJeNepRukovoditelj.Ime & " " & rdwZOOSP.PraProObaJeNepRukovoditelj.Prezime
            If cmbPraProObaJeNepRukovoditelj.SelectedIndex < 0 Then
                cmbPraProObaJeNepRukovoditelj.Text = "Upisani ovlašteni radnici..."
            End If

            cmbStrZasNaRaduOvlZaOsposobljavanje.Text = rdwZOOSP.StrZasNaRaduOvlZaOsposobljavanje.Ime & " " & rdwZOOSP.StrZasNaRaduOvlZaOsposobljavanje.Prezime
            If cmbStrZasNaRaduOvlZaOsposobljavanje.SelectedIndex < 0 Then
                cmbStrZasNaRaduOvlZaOsposobljavanje.Text = "Upisani ovlašteni radnici..."
            End If

        End With

        actProject.InterMode = True
        Return True

' Reached only through the error jump, since the successful path returns True just above.
Err_FillData:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function
    'process before record/form leaved
    Public Function BeforeSelectionChange() As Boolean
        'check wheter document record had been changed, if it is then ask user
        If DataChanged Then
            ' With AutoStoreData set, all three save handlers run without asking; otherwise Yes
            ' runs the same saves and No runs all three cancel handlers.
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
                butSpremi2_Click(Nothing, Nothing)
                butSpremi3_Click(Nothing, Nothing)
            Else
                Dim Msg, Style, Response
                Msg = "Želite li pohraniti promjene?"    ' Define message.
                Style = vbYesNo + vbQuestion    ' Define buttons.
                ' Display message.
                Response = MsgBox(Msg, Style)
                If Response = vbYes Then    ' User chose Yes.
                    butSpremi_Click(Nothing, Nothing)    ' Perform some action.
                    butSpremi2_Click(Nothing, Nothing)    ' Perform some action.
                    butSpremi3_Click(Nothing, Nothing)    ' Perform some action.

                ElseIf Response = vbNo Then    ' User chose No.
                    butOdustani_Click(Nothing, Nothing)    ' Perform some action.
                    butOdustani2_Click(Nothing, Nothing)    ' Perform some action.
                    butOdustani3_Click(Nothing, Nothing)    ' Perform some action.
                End If
            End If
        End If

        ' The temporary file sits in the directory sbExtract takes from FileName; Dir returns an
        ' empty string when it is absent, and the file is deleted only while TempDataChanged is
        ' False.
        Dim TempDir As String = sbExtract(FileName, "\", True)
        If (Dir(TempDir & "\" & UserName & ".zopozrnsn") <> "") And (TempDataChanged = False) Then
            Kill(TempDir & "\" & UserName & ".zopozrnsn")
        End If
    End Function


    Private Sub butUcitaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUcitaj.Click
        Dim frmUpiRadUpuRaz As frmZapOProOspUpiRad
        frmUpiRadUpuRaz = New frmZapOProOspUpiRad
        ' TempDataChanged keeps the current flag for the temporary-file check in
        ' BeforeSelectionChange, and clearing DataChanged stops that method from prompting for
        ' edits made so far.
        TempDataChanged = DataChanged
        DataChanged = False
        frmUpiRadUpuRaz.FillDataComboBox(actProject.Radnici)
        frmUpiRadUpuRaz.MdiParent = MainForm
        ' Show is non-modal, so this handler returns at once; the picker writes into the selected
        ' record when its add button is clicked.
        frmUpiRadUpuRaz.Show()

    End Sub
End Class
