' Switches two sections of the form between locked viewing and editing for the record whose number
' is in txtEviBroj, and tracks unsaved edits. The first section holds the text fields and radio
' buttons: butPromijeni unlocks it, and butSpremi locks it again and saves. The second section
' holds the checkboxes and kilogram boxes, handled the same way by butPromijeni2 and butSpremi2.
' Both unlock paths stop when actProject.UpuRA1i.CheckIsInUse reports the record and otherwise
' call MarkAsReadOnly on it; both lock paths end in SaveData. Change handlers set DataChanged and
' tint the matching save button only while actProject.InterMode is on and that button is enabled.
Partial Public Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared change handler for every first-section field and radio button. It only marks the form
    ''' dirty, so changes made while InterMode is off or butSpremi is disabled leave DataChanged
    ''' untouched. Loading a record into locked fields therefore does not count as an edit.
    ''' </summary>
    Private Sub txtBroj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.TextChanged, txtTocka.TextChanged, txtPosSuPreClanku.TextChanged, _
        txtJMBG.TextChanged, txtPreRada.TextChanged, txtStrAlaAparati.TextChanged, txtKraOpisPoslova.TextChanged, _
        txtTocki.TextChanged, txtPreClanku.TextChanged, txtPosZdrPreJeUcinjen.TextChanged, _
        rbIzvanredni.CheckedChanged, rbPeriodski.CheckedChanged, rbPrethodni.CheckedChanged, _
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.TextChanged, txtUkuRadStaz.TextChanged, _
        txtPosZaKojeSeUtvZdrSposobnost.TextChanged, txtSkoSprema.TextChanged, txtDatIMjeRodenja.TextChanged, _
        txtZanimanje.TextChanged, txtImeOcaMajke.TextChanged, txtPreIIme.TextChanged, txtDatum.TextChanged, _
        txtBroj.TextChanged, txtPosSuPreDrugimPropisima.TextChanged
        ' InterMode is switched on by butPromijeni_Click. Both conditions must hold, so a change
        ' in a locked section does nothing.
        If modRALLETIA.actProject.InterMode Then
            If butSpremi.Enabled Then
                DataChanged = True
                ' The SkyBlue colour is the visible sign of unsaved first-section data; it comes
                ' from the same condition that sets DataChanged.
                butSpremi.BackColor = Color.SkyBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared KeyDown handler for the same first-section controls; only the Return key is tested.
    ''' </summary>
    Private Sub txtBroj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.KeyDown, txtTocka.KeyDown, txtPosSuPreClanku.KeyDown, _
        txtJMBG.KeyDown, txtPreRada.KeyDown, txtStrAlaAparati.KeyDown, txtKraOpisPoslova.KeyDown, _
        txtTocki.KeyDown, txtPreClanku.KeyDown, txtPosZdrPreJeUcinjen.KeyDown, _
        rbIzvanredni.KeyDown, rbPeriodski.KeyDown, rbPrethodni.KeyDown, _
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.KeyDown, txtUkuRadStaz.KeyDown, _
        txtPosZaKojeSeUtvZdrSposobnost.KeyDown, txtSkoSprema.KeyDown, txtDatIMjeRodenja.KeyDown, _
        txtZanimanje.KeyDown, txtImeOcaMajke.KeyDown, txtPreIIme.KeyDown, txtDatum.KeyDown, _
        txtBroj.KeyDown, txtPosSuPreDrugimPropisima.KeyDown
        If e.KeyCode = Keys.Return Then
        End If
    End Sub

    ''' <summary>
    ''' Shared change handler for every second-section checkbox and text box. It first keeps each
    ''' kilogram box in step with its checkbox, then marks the data dirty the same way as the
    ''' first-section handler but through butSpremi2.
    ''' </summary>
    Private Sub txtKemTvari_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        chkbJasGovor.CheckedChanged, chkbRasBoja.CheckedChanged, chkbVidNaBlizinu.CheckedChanged, _
        chkbVidNaDaljinu.CheckedChanged, chkbDobSluh.CheckedChanged, txtKGGurTereta.TextChanged, _
        txtKGPreTereta.TextChanged, txtKGDizTereta.TextChanged, chkbCucanje.CheckedChanged, _
        chkbUspStepenicama.CheckedChanged, chkbDizTereta.CheckedChanged, chkbPreTereta.CheckedChanged, _
        chkbGurTereta.CheckedChanged, chkbUspLjestvama.CheckedChanged, chkbKlecanje.CheckedChanged, _
        chkbUPokretu.CheckedChanged, chkbBalansiranje.CheckedChanged, chkbZakTrupa.CheckedChanged, _
        chkbRadSjedeci.CheckedChanged, chkbKombinirano.CheckedChanged, chkbPodvlacenje.CheckedChanged, _
        chkbUceSagibanje.CheckedChanged, chkbRadStojeci.CheckedChanged, chkbMonotonija.CheckedChanged, _
        chkbRitOdreden.CheckedChanged, chkbBrziTemRada.CheckedChanged, chkbRadiNaTraci.CheckedChanged, _
        chkbRadiSaStrankama.CheckedChanged, chkbRadiSGrupom.CheckedChanged, chkbRadiSam.CheckedChanged, _
        chkbTerRad.CheckedChanged, chkbNocRad.CheckedChanged, chkbUSmjenama.CheckedChanged, _
        chkbUMokrom.CheckedChanged, chkbPodVodom.CheckedChanged, chkbUVodi.CheckedChanged, _
        chkbUJami.CheckedChanged, chkbNaVisini.CheckedChanged, chkbNaOtvorenom.CheckedChanged, _
        chkbUZatvorenom.CheckedChanged, chkbNeiZracenja.CheckedChanged, chkbIonZracenja.CheckedChanged, _
        chkbPovIzlOzljedama.CheckedChanged, chkbPovAtmTlak.CheckedChanged, chkbVibPoda.CheckedChanged, _
        chkbVibStrIliAlata.CheckedChanged, chkbBuka.CheckedChanged, chkbNisTemperatura.CheckedChanged, _
        chkbVisVlaznost.CheckedChanged, chkbVisTemperatura.CheckedChanged, chkbPrasina.CheckedChanged, _
        txtBioStetnosti.TextChanged, txtKemTvari.TextChanged
        ' butPromijeni2 is disabled only between butPromijeni2_Click and butSpremi2_Click, so the
        ' kilogram boxes follow their checkboxes only while the second section is being edited.
        If Not butPromijeni2.Enabled Then
            If chkbDizTereta.Checked Then
                ' A checked box makes its kilogram field editable and shows the text cursor.
                txtKGDizTereta.ReadOnly = False
                txtKGDizTereta.Cursor = Cursors.IBeam
            Else
                ' Unchecking discards the weight, so a stored record never keeps a kilogram value
                ' without its checkbox. When the box held text, clearing it raises this same
                ' handler again through its TextChanged event; that second pass finds the text
                ' already empty.
                txtKGDizTereta.Text = ""
                txtKGDizTereta.ReadOnly = True
                txtKGDizTereta.Cursor = Cursors.No
            End If
            If chkbPreTereta.Checked Then
                txtKGPreTereta.ReadOnly = False
                txtKGPreTereta.Cursor = Cursors.IBeam
            Else
                txtKGPreTereta.Text = ""
                txtKGPreTereta.ReadOnly = True
                txtKGPreTereta.Cursor = Cursors.No
            End If
            ' Same rule as the two blocks above, for chkbGurTereta and txtKGGurTereta.
            If chkbGurTereta.Checked Then
                txtKGGurTereta.ReadOnly = False
                txtKGGurTereta.Cursor = Cursors.IBeam
            Else
                txtKGGurTereta.Text = ""
                txtKGGurTereta.ReadOnly = True
                txtKGGurTereta.Cursor = Cursors.No
            End If
        End If
        ' butPromijeni2_Click does not set InterMode, so second-section edits count as changes
        ' only if InterMode is already on.
        If modRALLETIA.actProject.InterMode Then
            If butSpremi2.Enabled Then
                DataChanged = True
                butSpremi2.BackColor = Color.SkyBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared KeyDown handler for the second-section controls; only the Return key is tested.
    ''' </summary>
    Private Sub chkbUZatvorenom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        chkbJasGovor.KeyDown, chkbRasBoja.KeyDown, chkbVidNaBlizinu.KeyDown, chkbVidNaDaljinu.KeyDown, _
        chkbDobSluh.KeyDown, txtKGGurTereta.KeyDown, txtKGPreTereta.KeyDown, txtKGDizTereta.KeyDown, _
        chkbCucanje.KeyDown, chkbUspStepenicama.KeyDown, chkbDizTereta.KeyDown, chkbPreTereta.KeyDown, _
        chkbGurTereta.KeyDown, chkbUspLjestvama.KeyDown, chkbKlecanje.KeyDown, chkbUPokretu.KeyDown, _
        chkbBalansiranje.KeyDown, chkbZakTrupa.KeyDown, chkbRadSjedeci.KeyDown, chkbKombinirano.KeyDown, _
        chkbPodvlacenje.KeyDown, chkbUceSagibanje.KeyDown, chkbRadStojeci.KeyDown, chkbMonotonija.KeyDown, _
        chkbRitOdreden.KeyDown, chkbBrziTemRada.KeyDown, chkbRadiNaTraci.KeyDown, chkbRadiSaStrankama.KeyDown, _
        chkbRadiSGrupom.KeyDown, chkbRadiSam.KeyDown, chkbTerRad.KeyDown, chkbNocRad.KeyDown, _
        chkbUSmjenama.KeyDown, chkbUMokrom.KeyDown, chkbPodVodom.KeyDown, chkbUVodi.KeyDown, _
        chkbUJami.KeyDown, chkbNaVisini.KeyDown, chkbNaOtvorenom.KeyDown, chkbUZatvorenom.KeyDown, _
        chkbNeiZracenja.KeyDown, chkbIonZracenja.KeyDown, chkbPovIzlOzljedama.KeyDown, chkbPovAtmTlak.KeyDown, _
        chkbVibPoda.KeyDown, chkbVibStrIliAlata.KeyDown, chkbBuka.KeyDown, chkbNisTemperatura.KeyDown, _
        chkbVisVlaznost.KeyDown, chkbVisTemperatura.KeyDown, chkbPrasina.KeyDown, txtBioStetnosti.KeyDown, _
        txtKemTvari.KeyDown
        If e.KeyCode = Keys.Return Then
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the first section for the record numbered in txtEviBroj. It is also called from
    ''' butDodaj_Click with that button's sender, so BeforeSelectionChange runs on both paths.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iBroj, iRezultat As Integer
        Dim sPath, sUser, sComputer, sFile, sRest As String
        ' Passing Nothing as sender skips BeforeSelectionChange and goes straight to the record
        ' checks.
        If sender IsNot Nothing Then BeforeSelectionChange()
        ' When parsing fails, TryParse leaves iBroj at 0. For example, "abc", "0" or "-3" all fall
        ' to the message in the Else branch, while "12" edits record 12.
        iRezultat = CInt(Integer.TryParse(txtEviBroj.Text, iBroj))
        If iBroj > 0 Then
            ' A record reported in use is left locked. The form shows who holds it and returns
            ' before any control or InterMode changes.
            If modRALLETIA.actProject.UpuRA1i.CheckIsInUse(iBroj) Then
                ' The user and computer in the message come from the name of the first *.RA-1 file
                ' in the folder of modRALLETIA.FileName. The name is split at "_" and then at ".".
                ' If no such file exists, Dir returns an empty string and both names in the
                ' message are blank.
                sPath = CStr(modStrings.sbExtract(modRALLETIA.FileName, "\", True))
                sFile = Dir(sPath & "\*.RA-1", FileAttribute.Normal)
                sComputer = CStr(modStrings.sbExtract(sFile, "_", True))
                sRest = CStr(modStrings.sbExtract(sFile, "_", False))
                sUser = CStr(modStrings.sbExtract(sRest, ".", True))
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sComputer, MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' Turning InterMode on is what lets the change handlers start setting DataChanged.
            modRALLETIA.actProject.InterMode = True
            butSpremi.Enabled = True
            butOdustani.Enabled = True
            butDodaj.Enabled = False
            butPromijeni.Enabled = False
            ' Edit mode toggles butDodaj and butPromijeni off and butSpremi, butOdustani and
            ' butUcitaj on; butSpremi_Click reverses this.
            butUcitaj.Enabled = True
            With Me
                .txtBroj.ReadOnly = False
                .txtDatum.ReadOnly = False
                .txtPreIIme.ReadOnly = False
                .txtImeOcaMajke.ReadOnly = False
                .txtJMBG.ReadOnly = False
                .txtDatIMjeRodenja.ReadOnly = False
                .txtZanimanje.ReadOnly = False
                .txtSkoSprema.ReadOnly = False
                .txtPosZaKojeSeUtvZdrSposobnost.ReadOnly = False
                .txtPosSuPreDrugimPropisima.ReadOnly = False
                .txtPosSuPreClanku.ReadOnly = False
                .txtTocka.ReadOnly = False
                .Label24.Enabled = True
                .Label25.Enabled = True
                .txtPosSuPreClanku.Cursor = Cursors.IBeam
                .txtTocka.Cursor = Cursors.IBeam
                ' In edit mode Label16, txtTocki and Label17 are shown and Label30 is hidden.
                .Label16.Visible = True
                .txtTocki.Visible = True
                .Label17.Visible = True
                .Label30.Visible = False
                .txtUkuRadStaz.ReadOnly = False
                .txtRadStazNaPosZaKojeSeUtvZdrSposobnost.ReadOnly = False
                .rbPrethodni.Enabled = True
                .rbPeriodski.Enabled = True
                .rbIzvanredni.Enabled = True
                .txtPosZdrPreJeUcinjen.ReadOnly = False
                .txtPreClanku.ReadOnly = False
                .txtTocki.ReadOnly = False
                .txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.ReadOnly = False
                .txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.ReadOnly = False
                .txtKraOpisPoslova.ReadOnly = False
                .txtStrAlaAparati.ReadOnly = False
                .txtPreRada.ReadOnly = False
                .chbPosPreClanku.Enabled = True
                .chbPosPreDruZakonima.Enabled = True
                .chbPosPreMirOsiguranju.Enabled = True
                .txtBroj.Cursor = Cursors.IBeam
                .txtDatum.Cursor = Cursors.IBeam
                .txtPreIIme.Cursor = Cursors.IBeam
                .txtImeOcaMajke.Cursor = Cursors.IBeam
                .txtJMBG.Cursor = Cursors.IBeam
                .txtDatIMjeRodenja.Cursor = Cursors.IBeam
                .txtZanimanje.Cursor = Cursors.IBeam
                .txtSkoSprema.Cursor = Cursors.IBeam
                .txtPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.IBeam
                .txtPosSuPreDrugimPropisima.Cursor = Cursors.IBeam
                .txtUkuRadStaz.Cursor = Cursors.IBeam
                .txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.IBeam
                .txtPosZdrPreJeUcinjen.Cursor = Cursors.IBeam
                .txtPreClanku.Cursor = Cursors.IBeam
                .txtTocki.Cursor = Cursors.IBeam
                .txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Cursor = Cursors.IBeam
                .txtKraOpisPoslova.Cursor = Cursors.IBeam
                .txtStrAlaAparati.Cursor = Cursors.IBeam
                .txtPreRada.Cursor = Cursors.IBeam
            End With
            ' The record is passed to MarkAsReadOnly only after the checks above, so a refused or
            ' unselected record is never passed to it.
            modRALLETIA.actProject.UpuRA1i.MarkAsReadOnly(iBroj)
            ' butSpremi was enabled a few lines earlier, so entering edit mode marks the data
            ' dirty and tints the save button before anything is typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Obrazac nije odabran!", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the second section for the record in txtEviBroj. The parsing, the in-use check and
    ''' the message text are the same as in butPromijeni_Click; InterMode is not touched here.
    ''' </summary>
    Private Sub butPromijeni2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPromijeni2.Click
        Dim iBroj, iRezultat As Integer
        Dim sPath, sUser, sComputer, sFile, sRest As String
        If sender IsNot Nothing Then BeforeSelectionChange()
        iRezultat = CInt(Integer.TryParse(txtEviBroj.Text, iBroj))
        If iBroj > 0 Then
            If modRALLETIA.actProject.UpuRA1i.CheckIsInUse(iBroj) Then
                sPath = CStr(modStrings.sbExtract(modRALLETIA.FileName, "\", True))
                sFile = Dir(sPath & "\*.RA-1", FileAttribute.Normal)
                sComputer = CStr(modStrings.sbExtract(sFile, "_", True))
                sRest = CStr(modStrings.sbExtract(sFile, "_", False))
                sUser = CStr(modStrings.sbExtract(sRest, ".", True))
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sComputer, MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' Enabling the checkboxes does not change their Checked state, so the change handler
            ' is not raised by these lines.
            chkbUZatvorenom.Enabled = True
            chkbNaOtvorenom.Enabled = True
            chkbNaVisini.Enabled = True
            chkbUJami.Enabled = True
            chkbUVodi.Enabled = True
            chkbPodVodom.Enabled = True
            chkbUMokrom.Enabled = True
            chkbUSmjenama.Enabled = True
            chkbNocRad.Enabled = True
            chkbTerRad.Enabled = True
            chkbRadiSam.Enabled = True
            chkbRadiSGrupom.Enabled = True
            chkbRadiSaStrankama.Enabled = True
            chkbRadiNaTraci.Enabled = True
            chkbBrziTemRada.Enabled = True
            chkbRitOdreden.Enabled = True
            chkbMonotonija.Enabled = True
            chkbRadStojeci.Enabled = True
            chkbUceSagibanje.Enabled = True
            chkbPodvlacenje.Enabled = True
            chkbRadSjedeci.Enabled = True
            chkbZakTrupa.Enabled = True
            chkbBalansiranje.Enabled = True
            chkbUPokretu.Enabled = True
            chkbKlecanje.Enabled = True
            chkbUspLjestvama.Enabled = True
            chkbKombinirano.Enabled = True
            chkbCucanje.Enabled = True
            chkbUspStepenicama.Enabled = True
            chkbDizTereta.Enabled = True
            ' Each kilogram box opens only when its checkbox is already checked. Unchecked ones
            ' stay read-only until the user checks them and the change handler unlocks them.
            If chkbDizTereta.Checked Then
                txtKGDizTereta.ReadOnly = False
                txtKGDizTereta.Cursor = Cursors.IBeam
            End If
            chkbPreTereta.Enabled = True
            If chkbPreTereta.Checked Then
                txtKGPreTereta.ReadOnly = False
                txtKGPreTereta.Cursor = Cursors.IBeam
            End If
            chkbGurTereta.Enabled = True
            If chkbGurTereta.Checked Then
                txtKGGurTereta.ReadOnly = False
                txtKGGurTereta.Cursor = Cursors.IBeam
            End If
            chkbVidNaDaljinu.Enabled = True
            chkbVidNaBlizinu.Enabled = True
            chkbRasBoja.Enabled = True
            chkbDobSluh.Enabled = True
            chkbJasGovor.Enabled = True
            chkbVisTemperatura.Enabled = True
            chkbVisVlaznost.Enabled = True
            chkbPovAtmTlak.Enabled = True
            chkbNisTemperatura.Enabled = True
            chkbVibPoda.Enabled = True
            chkbVibStrIliAlata.Enabled = True
            chkbPrasina.Enabled = True
            chkbBuka.Enabled = True
            chkbPovIzlOzljedama.Enabled = True
            chkbNeiZracenja.Enabled = True
            chkbIonZracenja.Enabled = True
            txtKemTvari.ReadOnly = False
            txtBioStetnosti.ReadOnly = False
            txtKemTvari.Cursor = Cursors.IBeam
            txtBioStetnosti.Cursor = Cursors.IBeam
            ' Focus goes to the first checkbox of the section so keyboard editing starts there.
            chkbUZatvorenom.Focus()
            butSpremi2.Enabled = True
            butOdustani2.Enabled = True
            ' Disabling butPromijeni2 is what switches on the kilogram syncing in the change
            ' handler.
            butPromijeni2.Enabled = False
            ' As in the first section, MarkAsReadOnly is called only for a record that passed the
            ' number and in-use checks.
            modRALLETIA.actProject.UpuRA1i.MarkAsReadOnly(iBroj)
            ' Always true at this point, so entering edit mode marks the data dirty right away,
            ' but only through butSpremi2.
            If butSpremi2.Enabled Then
                DataChanged = True
                butSpremi2.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Obrazac nije odabran!", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Locks the first section, restores the button states and then calls SaveData. InterMode is
    ''' left unchanged here.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtBroj.ReadOnly = True
        txtDatum.ReadOnly = True
        txtPreIIme.ReadOnly = True
        txtImeOcaMajke.ReadOnly = True
        txtJMBG.ReadOnly = True
        txtDatIMjeRodenja.ReadOnly = True
        txtZanimanje.ReadOnly = True
        txtSkoSprema.ReadOnly = True
        txtPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        ' txtPosSuPreClanku and txtTocka are locked together with their "No" cursor, matching how
        ' butPromijeni_Click unlocked them as a pair.
        txtPosSuPreClanku.ReadOnly = True
        txtTocka.ReadOnly = True
        txtPosSuPreClanku.Cursor = Cursors.No
        txtTocka.Cursor = Cursors.No
        txtPosSuPreDrugimPropisima.ReadOnly = True
        txtPosSuPreDrugimPropisima.Cursor = Cursors.No
        txtUkuRadStaz.ReadOnly = True
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        txtPosSuPreDrugimPropisima.ReadOnly = True
        rbPrethodni.Enabled = False
        rbPeriodski.Enabled = False
        rbIzvanredni.Enabled = False
        txtPosZdrPreJeUcinjen.ReadOnly = True
        txtPreClanku.ReadOnly = True
        txtTocki.ReadOnly = True
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.ReadOnly = True
        txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.ReadOnly = True
        txtKraOpisPoslova.ReadOnly = True
        txtStrAlaAparati.ReadOnly = True
        txtPreRada.ReadOnly = True
        chbPosPreClanku.Enabled = False
        chbPosPreDruZakonima.Enabled = False
        chbPosPreMirOsiguranju.Enabled = False
        Label24.Enabled = False
        Label25.Enabled = False
        txtBroj.Cursor = Cursors.No
        txtDatum.Cursor = Cursors.No
        txtPreIIme.Cursor = Cursors.No
        txtImeOcaMajke.Cursor = Cursors.No
        txtJMBG.Cursor = Cursors.No
        txtDatIMjeRodenja.Cursor = Cursors.No
        txtZanimanje.Cursor = Cursors.No
        txtSkoSprema.Cursor = Cursors.No
        txtPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.No
        txtPosSuPreDrugimPropisima.Cursor = Cursors.No
        txtUkuRadStaz.Cursor = Cursors.No
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.No
        txtPosZdrPreJeUcinjen.Cursor = Cursors.No
        txtPreClanku.Cursor = Cursors.No
        txtTocki.Cursor = Cursors.No
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Cursor = Cursors.No
        txtKraOpisPoslova.Cursor = Cursors.No
        txtStrAlaAparati.Cursor = Cursors.No
        txtPreRada.Cursor = Cursors.No
        ' These five button states are the exact reverse of those set in butPromijeni_Click, so
        ' the section can be unlocked again.
        butDodaj.Enabled = True
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butUcitaj.Enabled = False
        ' SaveData runs last, after the controls are locked, so nothing can be edited while it
        ' runs.
        SaveData()
    End Sub

    ''' <summary>
    ''' Locks the second section and saves. Re-enabling butPromijeni2 turns off the kilogram syncing
    ''' in the change handler.
    ''' </summary>
    Private Sub butSpremi2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSpremi2.Click
        chkbUZatvorenom.Enabled = False
        chkbNaOtvorenom.Enabled = False
        chkbNaVisini.Enabled = False
        chkbUJami.Enabled = False
        chkbUVodi.Enabled = False
        chkbPodVodom.Enabled = False
        chkbUMokrom.Enabled = False
        chkbUSmjenama.Enabled = False
        chkbNocRad.Enabled = False
        chkbTerRad.Enabled = False
        chkbRadiSam.Enabled = False
        chkbRadiSGrupom.Enabled = False
        chkbRadiSaStrankama.Enabled = False
        chkbRadiNaTraci.Enabled = False
        chkbBrziTemRada.Enabled = False
        chkbRitOdreden.Enabled = False
        chkbMonotonija.Enabled = False
        chkbRadStojeci.Enabled = False
        chkbUceSagibanje.Enabled = False
        chkbPodvlacenje.Enabled = False
        chkbRadSjedeci.Enabled = False
        chkbZakTrupa.Enabled = False
        chkbBalansiranje.Enabled = False
        chkbUPokretu.Enabled = False
        chkbKlecanje.Enabled = False
        chkbUspLjestvama.Enabled = False
        chkbKombinirano.Enabled = False
        chkbCucanje.Enabled = False
        chkbUspStepenicama.Enabled = False
        chkbDizTereta.Enabled = False
        ' Each kilogram box is made read-only whether or not its checkbox is checked; any weight
        ' already entered stays in the box.
        txtKGDizTereta.ReadOnly = True
        chkbPreTereta.Enabled = False
        txtKGPreTereta.ReadOnly = True
        chkbGurTereta.Enabled = False
        txtKGGurTereta.ReadOnly = True
        chkbVidNaDaljinu.Enabled = False
        chkbVidNaBlizinu.Enabled = False
        chkbRasBoja.Enabled = False
        chkbDobSluh.Enabled = False
        chkbJasGovor.Enabled = False
        chkbVisTemperatura.Enabled = False
        chkbVisVlaznost.Enabled = False
        chkbPovAtmTlak.Enabled = False
        chkbNisTemperatura.Enabled = False
        chkbVibPoda.Enabled = False
        chkbVibStrIliAlata.Enabled = False
        chkbPrasina.Enabled = False
        chkbBuka.Enabled = False
        chkbPovIzlOzljedama.Enabled = False
        chkbNeiZracenja.Enabled = False
        chkbIonZracenja.Enabled = False
        txtKemTvari.ReadOnly = True
        txtBioStetnosti.ReadOnly = True
        txtKGDizTereta.Cursor = Cursors.No
        txtKGPreTereta.Cursor = Cursors.No
        txtKGGurTereta.Cursor = Cursors.No
        txtKemTvari.Cursor = Cursors.No
        txtBioStetnosti.Cursor = Cursors.No
        ' Once butPromijeni2 is enabled again, later checkbox changes no longer clear or unlock
        ' the kilogram boxes.
        butPromijeni2.Enabled = True
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        ' As in butSpremi_Click, saving happens only after every control in the section is locked.
        SaveData()
    End Sub

    ''' <summary>
    ''' Adds a new record, selects it, opens it for editing and then calls SaveChanges for the
    ''' number in txtEviBroj. The edit step uses whatever number txtEviBroj holds after DodajObrazac
    ''' has changed the selection.
    ''' </summary>
    Private Sub butDodaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        DodajObrazac()
        ' The real sender is passed, so BeforeSelectionChange runs before the in-use check and the
        ' switch to edit mode.
        butPromijeni_Click(sender, e)
        ' The save button is enabled only when butPromijeni_Click actually entered edit mode,
        ' which leaves butPromijeni disabled.
        If Not butPromijeni.Enabled Then butSpremi.Enabled = True
        txtBroj.Focus()
        Dim iBroj As Integer
        ' txtEviBroj is parsed again rather than reusing a value from butPromijeni_Click. If
        ' parsing fails, 0 is passed to SaveChanges.
        Integer.TryParse(txtEviBroj.Text, iBroj)
        modRALLETIA.actProject.UpuRA1i.SaveChanges(iBroj)
    End Sub

    ''' <summary>
    ''' Appends a new clsUpuRA1 to actProject.UpuRA1i, but only when actInput is the UpuRA1 input
    ''' path. It then refills the main form's item combo and selects its last entry.
    ''' </summary>
    Private Sub DodajObrazac()
        Dim oUpuRA1 As clsUpuRA1
        ' For any other actInput nothing is added, yet the combo is still refilled and its last
        ' entry selected.
        Select Case modRALLETIA.actInput
            Case "//OstaliObrasci/UpuRA1"
                With modRALLETIA.actProject.UpuRA1i
                    oUpuRA1 = New clsUpuRA1
                    .AddItem(oUpuRA1)
                End With
        End Select
        My.Forms.MainForm.FillItemsCombo()
        ' The new item is taken to be the last combo entry. With 5 entries the index is 4; with an
        ' empty combo it is -1, which selects nothing.
        modRALLETIA.iSelCombo = My.Forms.MainForm.cmbDescriptions.Items.Count - 1
        My.Forms.MainForm.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ' The record index is kept equal to the combo index, so combo order must match the order
        ' of items in the collection.
        modRALLETIA.iSelUpuRA1Item = modRALLETIA.iSelCombo
    End Sub
End Class
