' Edit-mode handling for a form split into three sections, each with its own save button. Change
' handlers for each section's inputs mark the form dirty (DataChanged) and tint that section's
' save button sky blue, but only while actProject.InterMode is True and that save button is
' enabled. The hazard checkbox handler also switches the questions box and its yes/no buttons
' between editable and locked. The two edit buttons read the record number from txtEviBroj and
' stop if actProject.ZapOOspZapisnici reports the record in use. Otherwise they unlock their
' section's controls and call MarkAsReadOnly with that number.
Imports System.IO

Partial Public Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared change handler for the first section's name, workplace and Je/Nije inputs; with
    ''' InterMode False it returns without touching DataChanged or the button colour.
    ''' </summary>
    Private Sub txtIme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazRadMjePoslova.TextChanged, txtIme.TextChanged, txtOceIme.TextChanged, txtPrezime.TextChanged, rbNije.CheckedChanged, rbJe.CheckedChanged

        If actProject.InterMode = False Then Return
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub txtIme_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazRadMjePoslova.KeyDown, txtIme.KeyDown, txtOceIme.KeyDown, txtPrezime.KeyDown, rbNije.KeyDown, rbJe.KeyDown

        If (e.KeyCode = Keys.Enter) = True Then
        End If


    End Sub

    Private Sub txtDatObaTeoProvjere_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbOpaOdNeoOprISreRada.CheckedChanged, txtSadPitanja.TextChanged, chkbTezTjeRadIRadUNefPolTijela.CheckedChanged, chkbBioOpaRizZaraze.CheckedChanged, chkbOpaOdPozIEksplozije.CheckedChanged, chkbOpaOdSteZracenja.CheckedChanged, chkbOpaOdNepRasBliIOdsjaja.CheckedChanged, chkbOpaOdNeoMikUvjeta.CheckedChanged, chkbOpaOdBukeIIliVibracija.CheckedChanged, chkbOpaPriRukOpaRadTvarima.CheckedChanged, chkbOpaOdPraTeParaIPlinova.CheckedChanged, chkbOpaOdEleStruje.CheckedChanged, chkbMehOpaPriTraIOdPada.CheckedChanged, rbNe.CheckedChanged, rbDa.CheckedChanged, txtDatObaTeoProvjere.TextChanged

        ' This toggling runs while butPromijeni2 is disabled, as it is once butPromijeni2_Click
        ' has put the second section into edit mode, and it runs before and regardless of the
        ' InterMode check below.
        If butPromijeni2.Enabled = False Then
            ' Any one of the twelve hazard checkboxes being ticked is enough to open the questions
            ' box and enable Da/Ne.
            If chkbOpaOdNeoOprISreRada.Checked = True Or chkbMehOpaPriTraIOdPada.Checked = True Or chkbOpaOdEleStruje.Checked = True Or chkbOpaOdPraTeParaIPlinova.Checked = True Or chkbOpaPriRukOpaRadTvarima.Checked = True Or chkbOpaOdBukeIIliVibracija.Checked = True Or chkbOpaOdNeoMikUvjeta.Checked = True Or chkbOpaOdNepRasBliIOdsjaja.Checked = True Or chkbOpaOdSteZracenja.Checked = True Or chkbOpaOdPozIEksplozije.Checked = True Or chkbBioOpaRizZaraze.Checked = True Or chkbTezTjeRadIRadUNefPolTijela.Checked = True Then
                txtSadPitanja.ReadOnly = False
                txtSadPitanja.BackColor = Color.White
                txtSadPitanja.Cursor = Cursors.IBeam
                rbDa.Enabled = True
                rbNe.Enabled = True
            Else
                ' Clearing the text raises txtSadPitanja.TextChanged, which re-enters this
                ' handler; the re-entry takes this same branch, and setting an already empty text
                ' raises no further event, so the recursion stops after one level.
                txtSadPitanja.Text = ""
                txtSadPitanja.ReadOnly = True
                txtSadPitanja.BackColor = Color.OldLace
                txtSadPitanja.Cursor = Cursors.No
                rbDa.Enabled = False
                rbNe.Enabled = False
            End If

        End If


        ' Dirty marking for the second section; the readonly toggling above has already happened
        ' even when this returns early.
        If actProject.InterMode = False Then Return
        If butSpremi2.Enabled = True Then
            DataChanged = True
            butSpremi2.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub txtDatObaTeoProvjere_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkbOpaOdNeoOprISreRada.KeyDown, txtSadPitanja.KeyDown, chkbTezTjeRadIRadUNefPolTijela.KeyDown, chkbBioOpaRizZaraze.KeyDown, chkbOpaOdPozIEksplozije.KeyDown, chkbOpaOdSteZracenja.KeyDown, chkbOpaOdNepRasBliIOdsjaja.KeyDown, chkbOpaOdNeoMikUvjeta.KeyDown, chkbOpaOdBukeIIliVibracija.KeyDown, chkbOpaPriRukOpaRadTvarima.KeyDown, chkbOpaOdPraTeParaIPlinova.KeyDown, chkbOpaOdEleStruje.KeyDown, chkbMehOpaPriTraIOdPada.KeyDown, rbNe.KeyDown, rbDa.KeyDown, txtDatObaTeoProvjere.KeyDown

        If (e.KeyCode = Keys.Enter) = True Then
        End If

    End Sub


    ''' <summary>
    ''' Change handler for the third section's eight Da/Ne/Neprimjenjivo groups and the practical
    ''' check date. A click inside a group raises CheckedChanged on both the button being cleared
    ''' and the one being set, so this runs twice, setting the same flags each time.
    ''' </summary>
    Private Sub txtDatObaPraProvjere_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeprimjenjivo5.CheckedChanged, rbNe5.CheckedChanged, rbDa5.CheckedChanged, rbNeprimjenjivo4.CheckedChanged, rbNe4.CheckedChanged, rbDa4.CheckedChanged, rbNeprimjenjivo3.CheckedChanged, rbNe3.CheckedChanged, rbDa3.CheckedChanged, rbNeprimjenjivo2.CheckedChanged, rbNe2.CheckedChanged, rbDa2.CheckedChanged, rbNeprimjenjivo1.CheckedChanged, rbNe1.CheckedChanged, rbDa1.CheckedChanged, rbNeprimjenjivo8.CheckedChanged, rbNe8.CheckedChanged, rbDa8.CheckedChanged, rbNeprimjenjivo7.CheckedChanged, rbNe7.CheckedChanged, rbDa7.CheckedChanged, rbNeprimjenjivo6.CheckedChanged, rbNe6.CheckedChanged, rbDa6.CheckedChanged, txtDatObaPraProvjere.TextChanged

        If actProject.InterMode = False Then Return
        If butSpremi3.Enabled = True Then
            DataChanged = True
            butSpremi3.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub txtDatObaPraProvjere_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbNeprimjenjivo5.KeyDown, rbNe5.KeyDown, rbDa5.KeyDown, rbNeprimjenjivo4.KeyDown, rbNe4.KeyDown, rbDa4.KeyDown, rbNeprimjenjivo3.KeyDown, rbNe3.KeyDown, rbDa3.KeyDown, rbNeprimjenjivo2.KeyDown, rbNe2.KeyDown, rbDa2.KeyDown, rbNeprimjenjivo1.KeyDown, rbNe1.KeyDown, rbDa1.KeyDown, rbNeprimjenjivo8.KeyDown, rbNe8.KeyDown, rbDa8.KeyDown, rbNeprimjenjivo7.KeyDown, rbNe7.KeyDown, rbDa7.KeyDown, rbNeprimjenjivo6.KeyDown, rbNe6.KeyDown, rbDa6.KeyDown, txtDatObaPraProvjere.KeyDown

        If (e.KeyCode = Keys.Enter) = True Then
        End If

    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim RetVal As Integer
        BeforeSelectionChange()
        ' On a parse failure TryParse leaves RetVal at 0. For example, "12" gives 12 and
        ' continues, while "", "abc" or "-3" fail the > 0 test and show "Zapisnik nije odabran!".
        Dim Parsed As Integer = CInt(Integer.TryParse(txtEviBroj.Text, RetVal))


        If RetVal > 0 Then

            ' If the record is reported in use, nothing is unlocked and InterMode stays as it was.
            If actProject.ZapOOspZapisnici.CheckIsInUse(RetVal) = True Then
                Dim path As String = sbExtract(FileName, "\", True)
                ' Dir returns the first file in that folder matching *.zopozrnsn, or an empty
                ' string if none matches. Its name is split on "_" and "." to get the computer and
                ' user shown in the message.
                Dim file As String = Dir(path + "\*.zopozrnsn", FileAttribute.Normal)
                Dim comp As String = sbExtract(file, "_", True)
                Dim user0 As String = sbExtract(file, "_", False)
                Dim user As String = sbExtract(user0, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & user & " na računalu " & comp)
                Return

            End If

            ' From here on, the first section's change handlers stop returning early and start
            ' flagging edits.
            actProject.InterMode = True

            ' Only save, cancel and load stay usable; add and this edit button are disabled while
            ' editing.
            butSpremi.Enabled = True
            butOdustani.Enabled = True
            butDodaj.Enabled = False
            butUcitaj.Enabled = True
            butPromijeni.Enabled = False

            With Me

                txtIme.ReadOnly = False
                txtPrezime.ReadOnly = False
                txtOceIme.ReadOnly = False
                txtNazRadMjePoslova.ReadOnly = False
                rbJe.Enabled = True
                rbNije.Enabled = True
                cmbStrZasNaRadu.Enabled = True
                butAddStrZasNaRadu.Enabled = True

                txtIme.Cursor = Cursors.IBeam
                txtPrezime.Cursor = Cursors.IBeam
                txtOceIme.Cursor = Cursors.IBeam
                txtNazRadMjePoslova.Cursor = Cursors.IBeam
            End With

            txtIme.Focus()

            ' Called only after the checks above pass, so a record reported in use is never passed
            ' here.
            actProject.ZapOOspZapisnici.MarkAsReadOnly(RetVal)


            ' butSpremi was enabled just above, so entering edit mode marks the form dirty at
            ' once, even before any field changes.
            If butSpremi.Enabled = True Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If

        Else
            MsgBox("Zapisnik nije odabran!")

        End If
    End Sub

    ''' <summary>
    ''' Edit button for the second section; it follows the same steps as butPromijeni_Click but does
    ''' not set actProject.InterMode. The dirty marking in txtDatObaTeoProvjere_TextChanged
    ''' therefore depends on InterMode already being True.
    ''' </summary>
    Private Sub butPromijeni2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni2.Click
        Dim RetVal As Integer
        BeforeSelectionChange()
        Dim Parsed As Integer = CInt(Integer.TryParse(txtEviBroj.Text, RetVal))

        If RetVal > 0 Then

            If actProject.ZapOOspZapisnici.CheckIsInUse(RetVal) = True Then
                Dim path As String = sbExtract(FileName, "\", True)
                Dim file As String = Dir(path + "\*.zopozrnsn", FileAttribute.Normal)
                Dim comp As String = sbExtract(file, "_", True)
                Dim user0 As String = sbExtract(file, "_", False)
                Dim user As String = sbExtract(user0, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & user & " na računalu " & comp)
                Return

            End If

            chkbOpaOdNeoOprISreRada.Enabled = True
            chkbMehOpaPriTraIOdPada.Enabled = True
            chkbOpaOdEleStruje.Enabled = True
            chkbOpaOdPraTeParaIPlinova.Enabled = True
            chkbOpaPriRukOpaRadTvarima.Enabled = True
            chkbOpaOdBukeIIliVibracija.Enabled = True
            chkbOpaOdNeoMikUvjeta.Enabled = True
            chkbOpaOdSteZracenja.Enabled = True
            chkbOpaOdNepRasBliIOdsjaja.Enabled = True
            chkbOpaOdPozIEksplozije.Enabled = True
            chkbBioOpaRizZaraze.Enabled = True
            chkbTezTjeRadIRadUNefPolTijela.Enabled = True
            ' This only opens the questions box when a hazard is already ticked; it never locks
            ' it. Locking on untick is left to txtDatObaTeoProvjere_TextChanged once butPromijeni2
            ' is disabled below.
            If chkbOpaOdNeoOprISreRada.Checked = True Or chkbMehOpaPriTraIOdPada.Checked = True Or chkbOpaOdEleStruje.Checked = True Or chkbOpaOdPraTeParaIPlinova.Checked = True Or chkbOpaPriRukOpaRadTvarima.Checked = True Or chkbOpaOdBukeIIliVibracija.Checked = True Or chkbOpaOdNeoMikUvjeta.Checked = True Or chkbOpaOdNepRasBliIOdsjaja.Checked = True Or chkbOpaOdSteZracenja.Checked = True Or chkbOpaOdPozIEksplozije.Checked = True Or chkbBioOpaRizZaraze.Checked = True Or chkbTezTjeRadIRadUNefPolTijela.Checked = True Then
                txtSadPitanja.ReadOnly = False
                txtSadPitanja.BackColor = Color.White
                txtSadPitanja.Cursor = Cursors.IBeam
                rbDa.Enabled = True
                rbNe.Enabled = True
            End If
            txtDatObaTeoProvjere.ReadOnly = False
            cmbTeoProObaJe.Enabled = True
            cmbFunkcija.Enabled = True
            butAddTeoProObaJe.Enabled = True
            txtDatObaTeoProvjere.Cursor = Cursors.IBeam


            butSpremi2.Enabled = True
            butOdustani2.Enabled = True
            ' Disabling this button turns on the checkbox-driven toggling of txtSadPitanja, rbDa
            ' and rbNe in txtDatObaTeoProvjere_TextChanged.
            butPromijeni2.Enabled = False

            actProject.ZapOOspZapisnici.MarkAsReadOnly(RetVal)

            ' butSpremi2 was enabled just above, so the second section is flagged dirty as soon as
            ' editing starts.
            If butSpremi2.Enabled = True Then
                DataChanged = True
                butSpremi2.BackColor = Color.SkyBlue
            End If

        Else
            MsgBox("Zapisnik nije odabran!")

        End If
    End Sub


End Class
