''' <summary>
''' Edits two lists of clsOsposobljavanje entries, PodOOsposobljenosti and PodOProZnanja, plus a few
''' text fields, on one worker record in actProject.Radnici. Each list has its own button set:
''' butPromijeni2/3 check CheckIsInUse, call MarkAsReadOnly, enable the controls and set
''' actProject.InterMode, so the change handlers flag DataChanged. butSpremi2/3 lock the controls
''' and call SaveData, which writes only the currently selected entry of each list back into the
''' record; butOdustani2/3 reload everything through FillData. Loading code turns InterMode off so
''' that its own Text and Checked writes are not taken as edits. BeforeSelectionChange runs on close
''' and before every reload: it saves or discards pending changes and deletes the user's .rad file.
''' Lookup forms for institutions and authorised workers open as MDI siblings, and TempDataChanged
''' carries DataChanged across a visit to them.
''' </summary>
Public Class frmPodOOspZaRadNaSigNacin

    ''' <summary>
    ''' Set True by the change handlers only while the matching save button is enabled, that is,
    ''' between a Promijeni click and Spremi or Odustani. It is cleared by SaveData, by both
    ''' Odustani handlers and when a lookup form is opened. BeforeSelectionChange and the list
    ''' combos' Enter handler read it to decide whether to save.
    ''' </summary>
    Private DataChanged As Boolean = False
    Private IsInterMode As Boolean = False
    ''' <summary>
    ''' Holds DataChanged while a lookup form opened by butAddOvlUstTrgDrustvo1 or
    ''' butAddOcjOspProJeOvlRadnik is in front. The form's Enter handler copies it back into
    ''' DataChanged. While it is True, BeforeSelectionChange keeps the .rad file.
    ''' </summary>
    Private TempDataChanged As Boolean = False

    ''' <summary>
    ''' Change handler for the general fields and the first list's radio buttons. It re-enables the
    ''' institution and worker lookups, then disables the institution lookup again when the employer
    ''' option is chosen, because an employer entry uses only the worker.
    ''' </summary>
    Private Sub cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazIBrojDokumenta1.TextChanged, rbOvlUstTrgDrustvo1.CheckedChanged, rbPoslodavac1.CheckedChanged, cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.TextChanged, cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.SelectedIndexChanged, cmbNazSadPoKomeJeObaOspRadIIzvObuka.TextChanged, cmbNazSadPoKomeJeObaOspRadIIzvObuka.SelectedIndexChanged
        ' FillData and the selection handlers set InterMode False before they write values, so
        ' loaded values neither toggle controls nor flag a change.
        If actProject.InterMode = False Then Exit Sub

        cmbOvlUstIliTrgDrustvo1.Enabled = True
        cmbOcjOspOvlRadnici.Enabled = True
        butAddOvlUstTrgDrustvo1.Enabled = True
        butAddOcjOspProJeOvlRadnik.Enabled = True
        If rbPoslodavac1.Checked = True Then
            cmbOvlUstIliTrgDrustvo1.Enabled = False
            butAddOvlUstTrgDrustvo1.Enabled = False
        End If

        ' butSpremi2 is enabled only in edit mode, so typing outside edit mode is not recorded as
        ' a change.
        If butSpremi2.Enabled = True Then
            DataChanged = True
            butSpremi2.BackColor = Color.SkyBlue
        End If

        actProject.InterMode = True

    End Sub

    Private Sub txtEK1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEK1.KeyDown, rbPoslodavac1.KeyDown, rbOvlUstTrgDrustvo1.KeyDown, cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.KeyDown, txtNazIBrojDokumenta1.KeyDown, cmbNazSadPoKomeJeObaOspRadIIzvObuka.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the first list's change handler, applied to the second list's controls. It keys
    ''' off butSpremi3 and also reacts to the Da/Ne radio buttons.
    ''' </summary>
    Private Sub txtNazIBrojDokumenta2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDa2.CheckedChanged, rbNe2.CheckedChanged, txtNazIBrojDokumenta2.TextChanged, rbOvlUstTrgDrustvo2.CheckedChanged, rbPoslodavac2.CheckedChanged
        If actProject.InterMode = False Then Exit Sub

        cmbOvlUstIliTrgDrustvo2.Enabled = True
        cmbProZnaOvlRadnici.Enabled = True
        butAddOvlUstTrgDrustvo2.Enabled = True
        butAddProZnaProJeOvlRadnik.Enabled = True
        If rbPoslodavac2.Checked = True Then
            cmbOvlUstIliTrgDrustvo2.Enabled = False
            butAddOvlUstTrgDrustvo2.Enabled = False
        End If

        If butSpremi3.Enabled = True Then
            DataChanged = True
            butSpremi3.BackColor = Color.SkyBlue
        End If

    End Sub

    Private Sub txtNazIBrojDokumenta2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbOvlUstTrgDrustvo2.KeyDown, rbPoslodavac2.KeyDown, rbNe2.KeyDown, rbDa2.KeyDown, txtNazIBrojDokumenta2.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' Puts the general fields and the first list into edit mode for the record whose number is
    ''' shown in txtEviBroj.
    ''' </summary>
    Private Sub butPromijeni2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni2.Click
        Dim Value As Integer
        Dim st As String = ""
        Dim stName As String = ""
        Dim stNode As String = ""
        Dim stUserName As String = ""
        Dim stTmp As String = ""

        ' TryParse leaves Value at 0 for empty or non-numeric text, so such input falls through to
        ' the "Radnik nije odabran" message.
        Integer.TryParse(txtEviBroj.Text, Value)
        If Value > 0 Then
            ' When another session holds the record, the message names the user and the computer.
            ' Both names are cut out of the first *.rad file name that Dir finds in the folder
            ' taken from FileName: the computer name is split at "_" and the user name at ".". If
            ' Dir finds nothing, both names are empty.
            If actProject.Radnici.CheckIsInUse(Value) = True Then

                'Form je trenutno zauzeta
                stName = sbExtract(FileName, "\", True)
                st = Dir(stName & "\" & "*.rad")
                stNode = sbExtract(st, "_", True)
                stTmp = sbExtract(st, "_", False)
                stUserName = sbExtract(stTmp, ".", True)
                MsgBox("Forma je trenutno zauzeta" & " od korisnika " & stUserName & " na računalu " & stNode)
                Exit Sub
            End If

            ' From here on, the change handlers treat control changes as user edits.
            actProject.InterMode = True

            cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Enabled = True
            cmbNazSadPoKomeJeObaOspRadIIzvObuka.Enabled = True
            butAddDatUpiOsposobljavanja.Enabled = True
            cmbOspZaRadNaSigNacin.Enabled = True
            ' The per-entry controls are unlocked only when a training entry is selected;
            ' otherwise there is nothing for them to write to.
            If cmbOspZaRadNaSigNacin.SelectedIndex >= 0 Then

                butDelDatUpiOsposobljavanja.Enabled = True
                rbPoslodavac1.Enabled = True
                rbOvlUstTrgDrustvo1.Enabled = True

                ' With the institution option, both the institution and the worker lookups are
                ' usable. With the employer option, only the worker lookup is.
                If rbOvlUstTrgDrustvo1.Checked = True Then
                    cmbOvlUstIliTrgDrustvo1.Enabled = True
                    butAddOvlUstTrgDrustvo1.Enabled = True

                    cmbOcjOspOvlRadnici.Enabled = True
                    butAddOcjOspProJeOvlRadnik.Enabled = True
                Else
                    cmbOvlUstIliTrgDrustvo1.Enabled = False
                    butAddOvlUstTrgDrustvo1.Enabled = False
                End If

                If rbPoslodavac1.Checked = True Then
                    cmbOcjOspOvlRadnici.Enabled = True
                    butAddOcjOspProJeOvlRadnik.Enabled = True
                Else
                End If

                txtNazIBrojDokumenta1.ReadOnly = False
                txtNazIBrojDokumenta1.Cursor = Cursors.IBeam

            End If

            cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Cursor = Cursors.IBeam
            cmbNazSadPoKomeJeObaOspRadIIzvObuka.Cursor = Cursors.IBeam

            cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Focus()

            butPromijeni2.Enabled = False
            butSpremi2.Enabled = True
            butOdustani2.Enabled = True

            ' Marks the record through actProject.Radnici. The matching SaveChanges(Value) call
            ' comes from SaveData or the Odustani handlers.
            actProject.Radnici.MarkAsReadOnly(Value)


            ' butSpremi2 was enabled just above, so this always sets DataChanged. Entering edit
            ' mode alone is therefore enough to trigger the save prompt or auto-save in
            ' BeforeSelectionChange.
            If butSpremi2.Enabled = True Then
                DataChanged = True
                butSpremi2.BackColor = Color.SkyBlue
            End If


        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Edit mode for the second list. It uses the same busy check and lock as butPromijeni2_Click
    ''' but leaves the general text combos untouched.
    ''' </summary>
    Private Sub butPromijeni3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni3.Click
        Dim Value As Integer
        Dim st As String = ""
        Dim stName As String = ""
        Dim stNode As String = ""
        Dim stUserName As String = ""
        Dim stTmp As String = ""

        Integer.TryParse(txtEviBroj.Text, Value)

        If Value > 0 Then
            If actProject.Radnici.CheckIsInUse(Value) = True Then

                'Form je trenutno zauzeta
                stName = sbExtract(FileName, "\", True)
                st = Dir(stName & "\" & "*.rad")
                stNode = sbExtract(st, "_", True)
                stTmp = sbExtract(st, "_", False)
                stUserName = sbExtract(stTmp, ".", True)
                MsgBox("Forma je trenutno zauzeta" & " od korisnika " & stUserName & " na računalu " & stNode)
                Exit Sub
            End If

            actProject.InterMode = True

            butAddDatObaProZnanja.Enabled = True
            cmbProZnaZasNaRadu.Enabled = True
            ' As in the first list, the per-entry controls and the Da/Ne buttons unlock only when
            ' an entry is selected.
            If cmbProZnaZasNaRadu.SelectedIndex >= 0 Then

                butDelDatObaProZnanja.Enabled = True
                rbPoslodavac2.Enabled = True
                rbOvlUstTrgDrustvo2.Enabled = True

                If rbOvlUstTrgDrustvo2.Checked = True Then
                    cmbOvlUstIliTrgDrustvo2.Enabled = True
                    butAddOvlUstTrgDrustvo2.Enabled = True

                    cmbProZnaOvlRadnici.Enabled = True
                    butAddProZnaProJeOvlRadnik.Enabled = True
                Else
                    ' With the employer option, the institution combo shows its placeholder text
                    ' instead of a stale name.
                    cmbOvlUstIliTrgDrustvo2.Text = "Upisane ovl. ust. / trg. društva..."
                    cmbOvlUstIliTrgDrustvo2.Enabled = False
                    butAddOvlUstTrgDrustvo2.Enabled = False
                End If

                If rbPoslodavac2.Checked = True Then
                    cmbProZnaOvlRadnici.Enabled = True
                    butAddProZnaProJeOvlRadnik.Enabled = True
                Else
                End If
                rbDa2.Enabled = True
                rbNe2.Enabled = True
                txtNazIBrojDokumenta2.ReadOnly = False
                txtNazIBrojDokumenta2.Cursor = Cursors.IBeam

            End If


            butPromijeni3.Enabled = False
            butSpremi3.Enabled = True
            butOdustani3.Enabled = True

            actProject.Radnici.MarkAsReadOnly(Value)


            ' Always true here, so entering this edit mode also marks the form as changed.
            If butSpremi3.Enabled = True Then
                DataChanged = True
                butSpremi3.BackColor = Color.SkyBlue
            End If


        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If


    End Sub

    ''' <summary>
    ''' Also called with Nothing arguments from BeforeSelectionChange. The controls are disabled
    ''' first, but SaveData still reads their Text and Checked values.
    ''' </summary>
    Private Sub butSpremi2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi2.Click
        cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Enabled = False
        cmbNazSadPoKomeJeObaOspRadIIzvObuka.Enabled = False
        butAddDatUpiOsposobljavanja.Enabled = False
        butDelDatUpiOsposobljavanja.Enabled = False
        cmbOspZaRadNaSigNacin.Enabled = False
        rbPoslodavac1.Enabled = False
        rbOvlUstTrgDrustvo1.Enabled = False
        cmbOvlUstIliTrgDrustvo1.Enabled = False
        butAddOvlUstTrgDrustvo1.Enabled = False
        cmbOcjOspOvlRadnici.Enabled = False
        butAddOcjOspProJeOvlRadnik.Enabled = False
        txtNazIBrojDokumenta1.ReadOnly = True
        txtNazIBrojDokumenta1.Cursor = Cursors.No
        butPromijeni2.Enabled = True
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False

        ' The free text typed into the two general combos is offered to the shared lookup lists,
        ' so it appears in the drop-downs next time they are filled.
        actDataBase.PodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.AddToDatabase(cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Text)
        actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka.AddToDatabase(cmbNazSadPoKomeJeObaOspRadIIzvObuka.Text)

        SaveData()
    End Sub

    ''' <summary>
    ''' Saves the second list. Unlike butSpremi2_Click it adds nothing to the lookup lists. SaveData
    ''' still writes both lists and the general fields.
    ''' </summary>
    Private Sub butSpremi3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi3.Click
        butDelDatObaProZnanja.Enabled = False
        butAddDatObaProZnanja.Enabled = False
        cmbProZnaZasNaRadu.Enabled = False
        rbPoslodavac2.Enabled = False
        rbOvlUstTrgDrustvo2.Enabled = False
        cmbOvlUstIliTrgDrustvo2.Enabled = False
        butAddOvlUstTrgDrustvo2.Enabled = False
        cmbProZnaOvlRadnici.Enabled = False
        butAddProZnaProJeOvlRadnik.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        txtNazIBrojDokumenta2.ReadOnly = True
        txtNazIBrojDokumenta2.Cursor = Cursors.No
        butPromijeni3.Enabled = True
        butSpremi3.Enabled = False
        butOdustani3.Enabled = False

        SaveData()
    End Sub

    ''' <summary>
    ''' A real click passes a sender, so DataChanged is cleared and FillData reloads the stored
    ''' values. Clearing the flag first stops FillData's own BeforeSelectionChange from prompting
    ''' again. When BeforeSelectionChange calls this with Nothing, the reload is skipped, because
    ''' FillData calls BeforeSelectionChange and would otherwise loop back here.
    ''' </summary>
    Private Sub butOdustani2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani2.Click
        'Uzmi originalni sadržaj podatka
        Dim Value As Integer
        If Not sender Is Nothing Then DataChanged = False : FillData()

        Integer.TryParse(txtEviBroj.Text, Value)
        ' Calls the same SaveChanges(Value) that SaveData ends with, and is skipped when no valid
        ' number is shown.
        If Value > 0 Then actProject.Radnici.SaveChanges(Value)

        cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Enabled = False
        cmbNazSadPoKomeJeObaOspRadIIzvObuka.Enabled = False
        butAddDatUpiOsposobljavanja.Enabled = False
        butDelDatUpiOsposobljavanja.Enabled = False
        cmbOspZaRadNaSigNacin.Enabled = False
        rbPoslodavac1.Enabled = False
        rbOvlUstTrgDrustvo1.Enabled = False
        cmbOvlUstIliTrgDrustvo1.Enabled = False
        butAddOvlUstTrgDrustvo1.Enabled = False
        cmbOcjOspOvlRadnici.Enabled = False
        butAddOcjOspProJeOvlRadnik.Enabled = False
        txtNazIBrojDokumenta1.ReadOnly = True
        txtNazIBrojDokumenta1.Cursor = Cursors.No
        butPromijeni2.Enabled = True
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        ' Restores the save button's normal color by copying it from the cancel button.
        butSpremi2.BackColor = butOdustani2.BackColor
        DataChanged = False

    End Sub

    ''' <summary>
    ''' Cancel for the second list. On a real click FillData reloads both lists, so unsaved values
    ''' in the first list are replaced as well.
    ''' </summary>
    Private Sub butOdustani3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani3.Click
        'Uzmi originalni sadržaj podatka
        Dim Value As Integer

        If Not sender Is Nothing Then DataChanged = False : FillData()

        Integer.TryParse(txtEviBroj.Text, Value)
        If Value > 0 Then actProject.Radnici.SaveChanges(Value)

        butDelDatObaProZnanja.Enabled = False
        butAddDatObaProZnanja.Enabled = False
        cmbProZnaZasNaRadu.Enabled = False
        rbPoslodavac2.Enabled = False
        rbOvlUstTrgDrustvo2.Enabled = False
        cmbOvlUstIliTrgDrustvo2.Enabled = False
        butAddOvlUstTrgDrustvo2.Enabled = False
        cmbProZnaOvlRadnici.Enabled = False
        butAddProZnaProJeOvlRadnik.Enabled = False
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        txtNazIBrojDokumenta2.ReadOnly = True
        txtNazIBrojDokumenta2.Cursor = Cursors.No
        butPromijeni3.Enabled = True
        butSpremi3.Enabled = False
        butOdustani3.Enabled = False
        butSpremi3.BackColor = butOdustani3.BackColor
        DataChanged = False

    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active, including on return from a lookup form. The four
    ''' lookup combos and the two general combos are refilled so that entries added elsewhere
    ''' appear.
    ''' </summary>
    Private Sub frmPodOOspZaRadNaSigNacin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        'Kada postane aktivna zapamti prethodni unos
        oldInput = actInput
        actInput = Me.Tag

        FillComboBox_OvlRadnici(cmbOcjOspOvlRadnici)
        FillComboBox_OvlRadnici(cmbProZnaOvlRadnici)
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo1)
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo2)
        actDataBase.PodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.FillComboBox_NazPodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja(Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja)
        actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka.FillComboBox_NazNaznakeSadPoKomeJeObaOspRadIIzvObuka(Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka)

        ' Puts back the change flag that the lookup button had set aside, then clears the holder
        ' so that a later Enter does not restore it twice.
        If TempDataChanged = True Then DataChanged = True
        TempDataChanged = False
    End Sub

    ''' <summary>
    ''' Closing goes through the same save-or-discard step and lock-file removal as a record switch.
    ''' </summary>
    Private Sub frmPodOOspZaRadNaSigNacin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub

    Private Sub frmPodOOspZaRadNaSigNacin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so that code opening this form can tell it is gone and
        ' create a new instance.
        actFormPodOOspZaRadNaSigNacin = Nothing
    End Sub

    Private Sub frmPodOOspZaRadNaSigNacin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(sender)

    End Sub

    ''' <summary>
    ''' Writes the general fields and the selected entry of each list into the record, stores the
    ''' record back and calls SaveChanges. It returns True on success. It returns False when no
    ''' valid number is shown or when a runtime error jumps to Kraj.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo Kraj

        Dim i As Integer

        Dim Value As Integer
        Integer.TryParse(txtEviBroj.Text, Value)
        ' Leaving early keeps DataChanged and the highlight, so the pending change is still
        ' reported later.
        If Value <= 0 Then Exit Function

        Dim RN As clsRadnik
        Dim RNSel As Integer

        ' The record is found by number: evidence number 5 gives Item(4). This assumes that a
        ' record with number N sits at index N-1 in actProject.Radnici.
        RN = actProject.Radnici.Item(Value - 1)

        With RN
            '004--------------------------------------------
            .StvEviBroj = txtEK1.Text
            '043----------------------------------------------------------------------------------
            .PodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja = Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Text
            '044-------------------------------------------------------------------------------------------------------------
            .NazSadPoKomeJeObaOspRadIIzvObuka = Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Text

            ' Only the entry now selected in the combo is written. Edits to other entries are kept
            ' only if they were saved before the selection changed; the Enter handler exists for
            ' that reason.
            RNSel = cmbOspZaRadNaSigNacin.SelectedIndex
            Dim PodOOsp As clsOsposobljavanje
            'Update current
            If Not .PodOOsposobljenosti Is Nothing Then
                ' Guards against index -1 (nothing selected) and an index past the end of the
                ' list.
                If RNSel > -1 And RNSel < .PodOOsposobljenosti.Count Then
                    PodOOsp = .PodOOsposobljenosti.Item(RNSel)
                    '---------------------------------------------
                    PodOOsp.Opis = Me.cmbOspZaRadNaSigNacin.Text
                    '045-------------------------------------------
                    Boolean.TryParse(Me.rbPoslodavac1.Checked, PodOOsp.Poslodavac1)
                    Boolean.TryParse(Me.rbOvlUstTrgDrustvo1.Checked, PodOOsp.OvlUstTrgDrustvo1)
                    Dim O As String
                    Dim J As Integer
                    Dim Found As Boolean
                    ' The position of the typed text among the combo items is used as the index
                    ' into actDataBase.OvlUstITrgDrustva. If the text matches the third item, J is
                    ' 2 and OvlUstITrgDrustva(2) is stored. The combo items must therefore be in
                    ' the same order as that list. If the text matches no item, the entry's
                    ' institution is left as it was.
                    If Me.cmbOvlUstIliTrgDrustvo1.Items.Count > 0 Then
                        Found = False
                        J = -1
                        For Each O In Me.cmbOvlUstIliTrgDrustvo1.Items
                            J = J + 1
                            If O = Me.cmbOvlUstIliTrgDrustvo1.Text Then
                                If J >= 0 And actDataBase.OvlUstITrgDrustva.Count > 0 Then
                                    PodOOsp.OvlUstIliTrgDrustvo = actDataBase.OvlUstITrgDrustva(J)
                                End If
                                Found = True
                                Exit For
                            End If
                        Next
                    End If

                    '-046
                    If Me.cmbOcjOspOvlRadnici.Items.Count > 0 Then
                        Found = False
                        J = -1
                        For Each O In Me.cmbOcjOspOvlRadnici.Items
                            J = J + 1
                            If O = Me.cmbOcjOspOvlRadnici.Text Then
                                If J >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                                    PodOOsp.ProOvlRadnik = actDataBase.OvlRadnici(J)
                                End If
                                Found = True
                                Exit For
                            End If
                        Next
                    End If

                    '-047-----------------------------------------------------------------------
                    PodOOsp.NazIBrojDokumenta1 = Me.txtNazIBrojDokumenta1.Text

                    '--------------------------------------------------------------------------
                    .PodOOsposobljenosti.Item(RNSel) = PodOOsp
                End If
            End If


            ' Second list, handled like the first: only its selected entry is written, and
            ' position matching is used for both lookups.
            RNSel = cmbProZnaZasNaRadu.SelectedIndex

            Dim PodZa As clsOsposobljavanje

            If Not .PodOProZnanja Is Nothing Then
                If RNSel > -1 And RNSel < .PodOProZnanja.Count Then
                    PodZa = .PodOProZnanja.Item(RNSel)
                    '-----------------------------------------------------------------------
                    PodZa.Opis = Me.cmbProZnaZasNaRadu.Text

                    '--------------------------------------------------------------------------
                    Boolean.TryParse(Me.rbPoslodavac2.Checked, PodZa.Poslodavac2)
                    Boolean.TryParse(Me.rbOvlUstTrgDrustvo2.Checked, PodZa.OvlUstTrgDrustvo2)
                    Dim O As String
                    Dim J As Integer
                    Dim Found As Boolean
                    If Me.cmbOvlUstIliTrgDrustvo2.Items.Count > 0 Then
                        Found = False
                        J = -1
                        For Each O In Me.cmbOvlUstIliTrgDrustvo2.Items
                            J = J + 1
                            If O = Me.cmbOvlUstIliTrgDrustvo2.Text Then
                                If J >= 0 And actDataBase.OvlUstITrgDrustva.Count > 0 Then
                                    PodZa.OvlUstIliTrgDrustvo = actDataBase.OvlUstITrgDrustva(J)
                                End If
                                Found = True
                                Exit For
                            End If
                        Next
                    End If

                    '-046
                    If Me.cmbProZnaOvlRadnici.Items.Count > 0 Then
                        Found = False
                        J = -1
                        For Each O In Me.cmbProZnaOvlRadnici.Items
                            J = J + 1
                            If O = Me.cmbProZnaOvlRadnici.Text Then
                                If J >= 0 And actDataBase.OvlRadnici.Count > 0 Then
                                    PodZa.ProOvlRadnik = actDataBase.OvlRadnici(J)
                                End If
                                Found = True
                                Exit For
                            End If
                        Next
                    End If

                    ' Both Da and Ne are stored from their radio buttons, again through the
                    ' Boolean-to-text round trip.
                    Boolean.TryParse(Me.rbDa2.Checked, PodZa.Da)
                    Boolean.TryParse(Me.rbNe2.Checked, PodZa.Ne)

                    PodZa.NazIBrojDokumenta2 = Me.txtNazIBrojDokumenta2.Text

                    .PodOProZnanja.Item(RNSel) = PodZa
                End If
            End If

        End With
        ' Stores the modified record at the same index it was read from.
        actProject.Radnici.Item(Value - 1) = RN

        ' Clears both highlights, because a single call saves both lists.
        DataChanged = False
        butSpremi2.BackColor = Me.BackColor
        butSpremi3.BackColor = Me.BackColor

        'Assign to data base 
        actProject.Radnici.RaiseEvent_ActiveDataChanged(iSelItem)
        actProject.Radnici.SaveChanges(Value)

        ' Sets the project-wide IsChanged flag.
        IsChanged = True

        Return True
' With On Error GoTo, any failure above lands here. The message box names the failing method, and
' the function ends without Return True, so it returns False.
Kraj:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
    End Function

    ''' <summary>
    ''' The controls hold only the selected training and check, so the shown ones are stored
    ''' before another can be picked.
    ''' </summary>
    Private Sub cmbOspZaRadNaSigNacin_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOspZaRadNaSigNacin.Enter, cmbProZnaZasNaRadu.Enter
        If DataChanged Then SaveData()
    End Sub

    ''' <summary>
    ''' Loads the selected first-list entry into the detail controls.
    ''' </summary>
    Private Sub cmbOspZaRadNaSigNacin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOspZaRadNaSigNacin.SelectedIndexChanged
        Dim RN As clsRadnik
        Dim RNSel As Integer
        Dim OSP As clsOsposobljavanje

        ' InterMode is set False first so the Text and Checked writes below do not mark the form
        ' changed. Its earlier value is restored after loading, so the tab-one change handlers
        ' keep working in edit mode.
        Dim OldInterMode As Boolean = actProject.InterMode
        actProject.InterMode = False
        If iSelItem < 0 Then Exit Sub
        RN = actProject.Radnici.Item(iSelItem)
        With RN
            RNSel = cmbOspZaRadNaSigNacin.SelectedIndex
            cmbOvlUstIliTrgDrustvo1.Enabled = True
            cmbOcjOspOvlRadnici.Enabled = True
            butAddOvlUstTrgDrustvo1.Enabled = True
            butAddOcjOspProJeOvlRadnik.Enabled = True
            ' A negative index means nothing is selected, and the detail controls keep their
            ' current values.
            If RNSel >= 0 Then
                OSP = .PodOOsposobljenosti.Item(RNSel)
                Me.cmbOspZaRadNaSigNacin.Text = OSP.Opis

                ' For an employer entry, the institution combo is emptied and disabled and only
                ' the worker is shown. Otherwise both the institution and the worker are shown.
                If OSP.Poslodavac1 = True Then
                    Me.rbPoslodavac1.Checked = True
                    cmbOcjOspOvlRadnici.Text = OSP.ProOvlRadnik.Ime & " " & OSP.ProOvlRadnik.Prezime
                    cmbOvlUstIliTrgDrustvo1.Text = ""
                    cmbOvlUstIliTrgDrustvo1.Enabled = False
                    butAddOvlUstTrgDrustvo1.Enabled = False
                Else
                    Me.rbOvlUstTrgDrustvo1.Checked = True
                    cmbOvlUstIliTrgDrustvo1.Text = OSP.OvlUstIliTrgDrustvo.Naziv
                    cmbOcjOspOvlRadnici.Text = OSP.ProOvlRadnik.Ime & " " & OSP.ProOvlRadnik.Prezime
                End If

                txtNazIBrojDokumenta1.Text = OSP.NazIBrojDokumenta1
            End If
        End With

        ' While in edit mode, picking another entry counts as a change, so the entry just loaded
        ' is saved on the next save or prompt.
        If butSpremi2.Enabled = True Then
            DataChanged = True
            butSpremi2.BackColor = Color.SkyBlue
        End If
        actProject.InterMode = OldInterMode

    End Sub

    ''' <summary>
    ''' Loads the selected second-list entry. Unlike the first list's handler, it exits before
    ''' touching InterMode when no record is selected, and at the end it sets InterMode True instead
    ''' of restoring the earlier value.
    ''' </summary>
    Private Sub cmbProZnaZasNaRadu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProZnaZasNaRadu.SelectedIndexChanged
        Dim RN As clsRadnik
        Dim RNSel As Integer
        Dim OSP As clsOsposobljavanje

        If iSelItem < 0 Then Exit Sub
        ' Izbjegni višestruko dohvaćanje podataka
        actProject.InterMode = False
        RN = actProject.Radnici.Item(iSelItem)
        With RN
            RNSel = cmbProZnaZasNaRadu.SelectedIndex
            If RNSel >= 0 Then
                OSP = .PodOProZnanja.Item(RNSel)
                cmbProZnaZasNaRadu.Text = OSP.Opis

                cmbOvlUstIliTrgDrustvo2.Enabled = True
                cmbProZnaOvlRadnici.Enabled = True
                butAddProZnaProJeOvlRadnik.Enabled = True
                butAddOvlUstTrgDrustvo2.Enabled = True

                If OSP.Poslodavac2 = True Then
                    Me.rbPoslodavac2.Checked = True
                    cmbProZnaOvlRadnici.Text = OSP.ProOvlRadnik.Ime & " " & OSP.ProOvlRadnik.Prezime
                    cmbOvlUstIliTrgDrustvo2.Text = ""
                    cmbOvlUstIliTrgDrustvo2.Enabled = False
                    butAddOvlUstTrgDrustvo2.Enabled = False
                Else
                    Me.rbOvlUstTrgDrustvo2.Checked = True
                    cmbOvlUstIliTrgDrustvo2.Text = OSP.OvlUstIliTrgDrustvo.Naziv
                    cmbProZnaOvlRadnici.Text = OSP.ProOvlRadnik.Ime & " " & OSP.ProOvlRadnik.Prezime
                End If

                ' rbDa2 is checked first and rbNe2 then takes the stored Ne value; the stored Da
                ' field is not read here.
                Me.rbDa2.Checked = True
                Me.rbNe2.Checked = OSP.Ne

                txtNazIBrojDokumenta2.Text = OSP.NazIBrojDokumenta2
            End If
        End With
        ' Set True unconditionally. Afterwards, edits count as changes only if the section's save
        ' button is enabled.
        actProject.InterMode = True

    End Sub

    ''' <summary>
    ''' Refreshes every control from the record selected by iSelItem. BeforeSelectionChange runs
    ''' first so that pending edits are saved or discarded before the controls are overwritten.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo Kraj

        BeforeSelectionChange()

        ' Kept False for the whole load so that the Text and Checked writes below do not flag
        ' changes. It is switched back to True at the end.
        actProject.InterMode = False

        FillComboBox_OvlRadnici(cmbOcjOspOvlRadnici)
        FillComboBox_OvlRadnici(cmbProZnaOvlRadnici)
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo1)
        FillComboBox_OvlUstIliTrgDrustvo(cmbOvlUstIliTrgDrustvo2)

        If iSelItem < 0 Then Exit Function

        Dim RN As clsRadnik = actProject.Radnici.Item(iSelItem)

        Dim i As Integer
        Dim j As Integer
        Dim ipos As clsOsposobljavanje


        With RN
            ' txtEviBroj is filled first because SaveData, the Fill…Combo helpers and the add
            ' handlers all parse it to find the record.
            txtEviBroj.Text = Format(.EviBroj, IF3)
            '004--------------------------------------------
            txtEK1.Text = (.StvEviBroj)
            '043----------------------------------------------------------------------------------
            actDataBase.PodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.FillComboBox_NazPodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja(Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja)
            cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Text = .PodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja
            '044-------------------------------------------------------------------------------------------------------------
            actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka.FillComboBox_NazNaznakeSadPoKomeJeObaOspRadIIzvObuka(Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka)
            cmbNazSadPoKomeJeObaOspRadIIzvObuka.Text = .NazSadPoKomeJeObaOspRadIIzvObuka

            ' The helper selects the last entry, which raises the selection handler. The lines
            ' below then load that same entry again.
            FillOspZaRadNaSigNacinCombo()
            i = cmbOspZaRadNaSigNacin.SelectedIndex
            If i >= 0 Then
                ipos = .PodOOsposobljenosti.Item(i)
                cmbOspZaRadNaSigNacin.Text = ipos.Opis

                If ipos.Poslodavac1 = True Then
                    rbPoslodavac1.Checked = True
                    cmbOcjOspOvlRadnici.Text = ipos.ProOvlRadnik.Ime & " " & ipos.ProOvlRadnik.Prezime
                Else
                    rbOvlUstTrgDrustvo1.Checked = True
                    cmbOvlUstIliTrgDrustvo1.Text = ipos.OvlUstIliTrgDrustvo.Naziv
                    cmbOcjOspOvlRadnici.Text = ipos.ProOvlRadnik.Ime & " " & ipos.ProOvlRadnik.Prezime
                End If

                txtNazIBrojDokumenta1.Text = ipos.NazIBrojDokumenta1

            Else
                cmbOspZaRadNaSigNacin.Text = ""
                cmbOvlUstIliTrgDrustvo1.Text = ""
                cmbOcjOspOvlRadnici.Text = ""
                txtNazIBrojDokumenta1.Text = ""
            End If

            FillProZnaZasNaRaduCombo()
            j = cmbProZnaZasNaRadu.SelectedIndex
            If j >= 0 Then
                Dim raz As clsOsposobljavanje
                raz = .PodOProZnanja.Item(j)
                cmbProZnaZasNaRadu.Text = raz.Opis
                ' The radio buttons are first set from the stored flags. The Poslodavac2 test
                ' below then sets them again, and its result is what the form ends up showing.
                rbPoslodavac2.Checked = raz.Poslodavac2
                rbOvlUstTrgDrustvo2.Checked = raz.OvlUstTrgDrustvo2
                If rbOvlUstTrgDrustvo2.Checked = True Then
                    cmbOvlUstIliTrgDrustvo2.Text = raz.OvlUstIliTrgDrustvo.Naziv
                    cmbProZnaOvlRadnici.Text = raz.ProOvlRadnik.Ime & " " & raz.ProOvlRadnik.Prezime
                End If

                If raz.Poslodavac2 = True Then
                    Me.rbPoslodavac2.Checked = True
                    cmbProZnaOvlRadnici.Text = raz.ProOvlRadnik.Ime & " " & raz.ProOvlRadnik.Prezime
                Else
                    Me.rbOvlUstTrgDrustvo2.Checked = True
                    cmbOvlUstIliTrgDrustvo2.Text = raz.OvlUstIliTrgDrustvo.Naziv
                    cmbProZnaOvlRadnici.Text = raz.ProOvlRadnik.Ime & " " & raz.ProOvlRadnik.Prezime
                End If

                Me.rbDa2.Checked = True
                Me.rbNe2.Checked = raz.Ne

                txtNazIBrojDokumenta2.Text = raz.NazIBrojDokumenta2
            Else
                cmbProZnaOvlRadnici.Text = ""
                cmbOvlUstIliTrgDrustvo2.Text = ""
                cmbProZnaZasNaRadu.Text = ""
                txtNazIBrojDokumenta2.Text = ""
            End If

        End With

        ' Loading is done, so later control changes count as user edits again.
        actProject.InterMode = True

        Return True
' Resume Next continues with the statement after the one that failed. A bad entry therefore shows
' a message per error and the rest of the form still loads.
Kraj:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Resume Next
    End Function

    ''' <summary>
    ''' Adds a new dated entry to the first list of the record shown in txtEviBroj.
    ''' </summary>
    Private Sub butAddDatUpiOsposobljavanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddDatUpiOsposobljavanja.Click
        Dim RN As clsRadnik
        Dim OSP As New clsOsposobljavanje
        Dim Value As Integer
        Integer.TryParse(txtEviBroj.Text, Value)

        With OSP
            .Opis = InputBox("Unesi datum osposobljavanja")

            ' InputBox returns an empty string when the dialog is cancelled or left blank, and no
            ' entry is added in that case.
            If .Opis = "" Then Exit Sub

        End With
        ' The shown entries are stored first, because refilling the combo below loads the new one.
        If DataChanged Then SaveData()
        RN = actProject.Radnici.Item(Value - 1)

        With RN

            ' The list is created on first use, so a record without trainings can still receive
            ' one.
            If .PodOOsposobljenosti Is Nothing Then .PodOOsposobljenosti = New clsOsposobljavanja

            .PodOOsposobljenosti.Add(OSP)

        End With

        actProject.Radnici.Item(Value - 1) = RN

        Me.butDelDatUpiOsposobljavanja.Enabled = True
        rbPoslodavac1.Enabled = True
        rbOvlUstTrgDrustvo1.Enabled = True
        txtNazIBrojDokumenta1.ReadOnly = False
        txtNazIBrojDokumenta1.Cursor = Cursors.IBeam
        ' Refilling selects the last item, which is the new entry, and the selection handler loads
        ' it into the detail controls.
        FillOspZaRadNaSigNacinCombo()

    End Sub

    ''' <summary>
    ''' Adds a new dated entry to the second list. The record is changed in place through the
    ''' reference returned by Item.
    ''' </summary>
    Private Sub butAddDatObaProZnanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddDatObaProZnanja.Click
        Dim RN As clsRadnik
        Dim OSP As New clsOsposobljavanje
        Dim Value As Integer
        Integer.TryParse(txtEviBroj.Text, Value)

        With OSP
            .Opis = InputBox("Datum obavljene provjere znanja:")

            If .Opis = "" Then Exit Sub

        End With
        ' The shown entries are stored first, because refilling the combo below loads the new one.
        If DataChanged Then SaveData()
        RN = actProject.Radnici.Item(Value - 1)

        With RN

            If .PodOProZnanja Is Nothing Then .PodOProZnanja = New clsOsposobljavanja

            .PodOProZnanja.Add(OSP)

        End With

        Me.butDelDatObaProZnanja.Enabled = True
        Me.rbPoslodavac2.Enabled = True
        Me.rbOvlUstTrgDrustvo2.Enabled = True
        Me.rbDa2.Enabled = True
        Me.rbNe2.Enabled = True
        Me.txtNazIBrojDokumenta2.ReadOnly = False
        txtNazIBrojDokumenta2.Cursor = Cursors.IBeam

        ' Refilling selects the new entry, which is last in the list.
        FillProZnaZasNaRaduCombo()
    End Sub

    ''' <summary>
    ''' Rebuilds the first list's combo from the record, one item per entry in list order, so combo
    ''' index i matches PodOOsposobljenosti index i.
    ''' </summary>
    Private Sub FillOspZaRadNaSigNacinCombo()
        Dim OSP As clsOsposobljavanje
        Dim Value As Integer
        cmbOspZaRadNaSigNacin.Items.Clear()
        Dim iSelRadnik As Integer = -(Integer.TryParse(txtEviBroj.Text, Value))
        Dim RN As clsRadnik
        RN = actProject.Radnici.Item(Value - 1)
        If Not RN Is Nothing Then
            If Not RN.PodOOsposobljenosti Is Nothing Then

                For Each OSP In RN.PodOOsposobljenosti
                    cmbOspZaRadNaSigNacin.Items.Add(OSP.Opis)

                Next
                ' Selects the last entry; with no entries, Count - 1 is -1, which leaves nothing
                ' selected. Setting the index raises SelectedIndexChanged, which loads the entry.
                cmbOspZaRadNaSigNacin.SelectedIndex = cmbOspZaRadNaSigNacin.Items.Count - 1

            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the second list's combo. Unlike the first helper, it does not check RN for Nothing.
    ''' </summary>
    Private Sub FillProZnaZasNaRaduCombo()
        Dim OSP As clsOsposobljavanje
        Dim Value As Integer
        Dim RN As clsRadnik
        cmbProZnaZasNaRadu.Items.Clear()
        Integer.TryParse(txtEviBroj.Text, Value)
        RN = actProject.Radnici.Item(Value - 1)
        If Not RN.PodOProZnanja Is Nothing Then
            For Each OSP In RN.PodOProZnanja
                ' Comparing a String with Nothing is also true for an empty string, so entries
                ' with empty Opis are left out. The combo index matches the PodOProZnanja index
                ' only when no such entry comes before the selected one.
                If Not (OSP.Opis = Nothing) Then cmbProZnaZasNaRadu.Items.Add(OSP.Opis)

            Next
            cmbProZnaZasNaRadu.SelectedIndex = cmbProZnaZasNaRadu.Items.Count - 1

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected first-list entry from the record at iSelItem after a Yes/No
    ''' confirmation.
    ''' </summary>
    Private Sub butDelDatUpiOsposobljavanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelDatUpiOsposobljavanja.Click
        Dim RN As clsRadnik
        Dim RNSel As Integer
        RN = actProject.Radnici.Item(iSelItem)

        RNSel = cmbOspZaRadNaSigNacin.SelectedIndex
        If RNSel >= 0 Then
            Dim Rez As Object
            Rez = MsgBox("Želite li obrisati osposobljavanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Rez = MsgBoxResult.Yes Then
                RN.PodOOsposobljenosti.RemoveAt(RNSel)
                ' When the last entry is removed, the detail controls are locked and show
                ' placeholder text, since there is nothing left to edit.
                If RN.PodOOsposobljenosti.Count = 0 Then
                    Me.butDelDatUpiOsposobljavanja.Enabled = False
                    rbPoslodavac1.Enabled = False
                    rbOvlUstTrgDrustvo1.Enabled = False
                    cmbOvlUstIliTrgDrustvo1.Text = "Upisane ovl. ust. / trg. društva..."
                    cmbOvlUstIliTrgDrustvo1.Enabled = False
                    butAddOvlUstTrgDrustvo1.Enabled = False
                    cmbOcjOspOvlRadnici.Text = "Upisani ovlašteni radnici..."
                    cmbOcjOspOvlRadnici.Enabled = False
                    butAddOcjOspProJeOvlRadnik.Enabled = False
                    txtNazIBrojDokumenta1.ReadOnly = True
                    txtNazIBrojDokumenta1.Cursor = Cursors.No
                End If
                ' Marks the project as changed and refills the combo, which selects the new last
                ' entry or none.
                IsChanged = True
                FillOspZaRadNaSigNacinCombo()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same as the first-list delete, applied to PodOProZnanja and the Da/Ne buttons.
    ''' </summary>
    Private Sub butDelDatObaProZnanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelDatObaProZnanja.Click
        Dim RN As clsRadnik
        Dim RNSel As Integer
        RN = actProject.Radnici.Item(iSelItem)

        RNSel = cmbProZnaZasNaRadu.SelectedIndex
        If RNSel >= 0 Then
            Dim Rez As Object
            Rez = MsgBox("Želite li obrisati obavljenu provjeru znanja?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Rez = MsgBoxResult.Yes Then
                RN.PodOProZnanja.RemoveAt(RNSel)
                If RN.PodOProZnanja.Count = 0 Then
                    Me.butDelDatObaProZnanja.Enabled = False
                    Me.rbPoslodavac2.Enabled = False
                    Me.rbOvlUstTrgDrustvo2.Enabled = False
                    Me.cmbOvlUstIliTrgDrustvo2.Text = "Upisane ovl. ust. / trg. društvo..."
                    Me.cmbOvlUstIliTrgDrustvo2.Enabled = False
                    Me.butAddOvlUstTrgDrustvo2.Enabled = False
                    Me.cmbProZnaOvlRadnici.Text = "Upisani ovlašteni radnici..."
                    Me.cmbProZnaOvlRadnici.Enabled = False
                    Me.butAddProZnaProJeOvlRadnik.Enabled = False
                    Me.rbDa2.Enabled = False
                    Me.rbNe2.Enabled = False
                    txtNazIBrojDokumenta2.ReadOnly = True
                    txtNazIBrojDokumenta2.Cursor = Cursors.No
                End If
                IsChanged = True
                FillProZnaZasNaRaduCombo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens, or brings forward, the institution lookup form. The change flag is set aside first
    ''' and cleared so that it is not acted on while the other form is in front; this form's Enter
    ''' handler restores it.
    ''' </summary>
    Private Sub butAddOvlUstTrgDrustvo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo1.Click
        TempDataChanged = DataChanged
        DataChanged = False

        ' Only one lookup form is kept open at a time. iSelData is reset to -1 whenever another
        ' lookup form is closed.
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1

        End If

        ' actDBInput is set to an XPath-style path, so the lookup form works on the institution
        ' entries.
        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"

        ' A new instance is created only if none exists, with actDataBase.InterMode held False
        ' while it is built and shown.
        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            actDataBase.InterMode = False

            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo


            actFormOvlUstIliTrgDrustvo.MdiParent = Me.MdiParent
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlUstIliTrgDrustvo.BringToFront()
    End Sub

    ''' <summary>
    ''' iSelData follows the selection even during loading. The change flag is set only for user
    ''' edits made in edit mode.
    ''' </summary>
    Private Sub cmbOvlUstIliTrgDrustvo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOvlUstIliTrgDrustvo1.SelectedIndexChanged
        iSelData = cmbOvlUstIliTrgDrustvo1.SelectedIndex

        If actProject.InterMode = False Then Exit Sub
        If Me.butSpremi2.Enabled = True Then
            DataChanged = True
            Me.butSpremi2.BackColor = Color.SkyBlue
        End If

    End Sub

    ''' <summary>
    ''' Same as butAddOvlUstTrgDrustvo1_Click for the second list, but DataChanged is not set aside
    ''' first.
    ''' </summary>
    Private Sub butAddOvlUstTrgDrustvo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo2.Click
        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If

        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"

        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo

            actFormOvlUstIliTrgDrustvo.MdiParent = Me.MdiParent
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlUstIliTrgDrustvo.BringToFront()

    End Sub

    Private Sub cmbOvlUstIliTrgDrustvo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOvlUstIliTrgDrustvo2.SelectedIndexChanged
        iSelData = cmbOvlUstIliTrgDrustvo2.SelectedIndex

        If actProject.InterMode = False Then Exit Sub
        If Me.butSpremi3.Enabled = True Then
            DataChanged = True
            Me.butSpremi3.BackColor = Color.SkyBlue
        End If

    End Sub

    ''' <summary>
    ''' Opens, or brings forward, the authorised-worker lookup form. DataChanged is set aside in
    ''' TempDataChanged, as for the institution lookup.
    ''' </summary>
    Private Sub butAddOcjOspProJeOvlRadnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOcjOspProJeOvlRadnik.Click
        TempDataChanged = DataChanged
        DataChanged = False

        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If
        If Not actFormOvlUstIliTrgDrustvo Is Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If

        ' Points actDBInput at the authorised-worker entries for the lookup form.
        actDBInput = "//OvlRadnici/OvlRadnik"

        If actFormOvlRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik

            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True

        End If
        actFormOvlRadnik.BringToFront()
    End Sub

    Private Sub cmbOcjOspOvlRadnici_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOcjOspOvlRadnici.SelectedIndexChanged
        iSelData = cmbOcjOspOvlRadnici.SelectedIndex

        If actProject.InterMode = False Then Exit Sub
        If Me.butSpremi2.Enabled = True Then
            DataChanged = True
            Me.butSpremi2.BackColor = Color.SkyBlue
        End If

    End Sub

    ''' <summary>
    ''' Second-list variant; it does not set DataChanged aside.
    ''' </summary>
    Private Sub butAddProZnaProJeOvlRadnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddProZnaProJeOvlRadnik.Click
        If Not actFormEviRadnik Is Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If
        If Not actFormOvlUstIliTrgDrustvo Is Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If

        actDBInput = "//OvlRadnici/OvlRadnik"

        If actFormOvlRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlRadnik = New frmOvlRadnik

            actFormOvlRadnik.MdiParent = Me.MdiParent
            actFormOvlRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormOvlRadnik.BringToFront()
    End Sub

    Private Sub cmbProZnaOvlRadnici_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProZnaOvlRadnici.SelectedIndexChanged
        iSelData = cmbProZnaOvlRadnici.SelectedIndex

        If actProject.InterMode = False Then Exit Sub
        If Me.butSpremi3.Enabled = True Then
            DataChanged = True
            Me.butSpremi3.BackColor = Color.SkyBlue
        End If

    End Sub

    ''' <summary>
    ''' Called before the displayed record is replaced and when the form closes. If anything
    ''' changed, both sections are saved, either automatically under AutoStoreData or after a Yes
    ''' answer; a No answer cancels both. Each Spremi call runs SaveData once, so a save writes the
    ''' record twice.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        Dim Rez As Object
        If DataChanged = True Then
            If actProject.AutoStoreData = True Then
                butSpremi2_Click(Nothing, Nothing)
                butSpremi3_Click(Nothing, Nothing)
            Else
                Rez = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case Rez
                    Case MsgBoxResult.Yes
                        Call butSpremi2_Click(Nothing, Nothing)
                        Call butSpremi3_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' A Nothing sender makes the Odustani handlers skip FillData. FillData is
                        ' itself a caller of this method, so this avoids recursion.
                        Call butOdustani2_Click(Nothing, Nothing)
                        Call butOdustani3_Click(Nothing, Nothing)
                End Select
            End If
        End If


        ' The user's own .rad file sits in the folder taken from FileName. That is the same folder
        ' butPromijeni2_Click and butPromijeni3_Click search when reporting who holds the form.
        Dim st As String = sbExtract(FileName, "\", True)


        ' The file is removed only if it exists and no lookup visit is pending. While
        ' TempDataChanged is True, the file stays in place.
        If Dir(st & "\" & UserName & ".rad") <> "" And TempDataChanged = False Then
            Kill(st & "\" & UserName & ".rad")

        End If
    End Function


End Class
