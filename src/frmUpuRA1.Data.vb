Partial Public Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Discards edits on the first tab and returns it to read-only view mode.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click

        ' Sender is Nothing only when BeforeSelectionChange calls this. That path skips FillData
        ' so it does not re-enter the load that is in progress.
        If sender IsNot Nothing Then
            DataChanged = False
            FillData()
        End If

        txtBroj.ReadOnly = True
        txtDatum.ReadOnly = True
        txtPreIIme.ReadOnly = True
        txtImeOcaMajke.ReadOnly = True
        txtJMBG.ReadOnly = True
        txtDatIMjeRodenja.ReadOnly = True
        txtZanimanje.ReadOnly = True
        txtSkoSprema.ReadOnly = True
        txtPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        txtPosSuPreClanku.ReadOnly = True
        txtTocka.ReadOnly = True
        '''''''''odvojeno, jer ima smisla samo ako je ovaj CheckBox označen
        Label24.Enabled = False
        Label25.Enabled = False
        ' Cursors.No marks the fields as not editable in view mode.
        txtPosSuPreClanku.Cursor = Cursors.No
        txtTocka.Cursor = Cursors.No
        '''''''''
        txtPosSuPreDrugimPropisima.ReadOnly = True
        txtPosSuPreDrugimPropisima.Cursor = Cursors.No
        txtUkuRadStaz.ReadOnly = True
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        rbPrethodni.Enabled = False
        rbPeriodski.Enabled = False
        rbIzvanredni.Enabled = False
        txtPosZdrPreJeUcinjen.ReadOnly = True
        txtPreClanku.ReadOnly = True
        txtTocki.ReadOnly = True
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.ReadOnly = True
        txtKraOpisPoslova.ReadOnly = True
        txtStrAlaAparati.ReadOnly = True
        txtPreRada.ReadOnly = True

        '' cursor
        txtBroj.Cursor = Cursors.No
        txtDatum.Cursor = Cursors.No
        txtPreIIme.Cursor = Cursors.No
        txtImeOcaMajke.Cursor = Cursors.No
        txtJMBG.Cursor = Cursors.No
        txtDatIMjeRodenja.Cursor = Cursors.No
        txtZanimanje.Cursor = Cursors.No
        txtSkoSprema.Cursor = Cursors.No
        txtPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.No
        txtUkuRadStaz.Cursor = Cursors.No
        txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Cursor = Cursors.No
        txtPosZdrPreJeUcinjen.Cursor = Cursors.No
        txtPreClanku.Cursor = Cursors.No
        txtTocki.Cursor = Cursors.No
        txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Cursor = Cursors.No
        txtKraOpisPoslova.Cursor = Cursors.No
        txtStrAlaAparati.Cursor = Cursors.No
        txtPreRada.Cursor = Cursors.No

        'ButtonsEnabledDisabled
        butSpremi.Enabled = False
        butOdustani.Enabled = False
        butPromijeni.Enabled = True
        butDodaj.Enabled = True

        butUcitaj.Enabled = False

        ' Cleared so that closing or changing the selection does not ask about the edits just
        ' discarded.
        DataChanged = False

        ' Resets the save button colour to the form's, removing the highlight for unsaved changes.
        butSpremi.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Discards edits on the second tab (conditions and hazards) and locks its controls. Unlike
    ''' butOdustani_Click it always reloads, even when called with a Nothing sender.
    ''' </summary>
    Private Sub butOdustani2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani2.Click

        DataChanged = False
        FillData()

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
        ' The kilogram fields are read-only text boxes, not disabled ones, so their values stay
        ' readable.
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

        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        butPromijeni2.Enabled = True
        DataChanged = False

        butSpremi2.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Opens the worker picker as an MDI child. The pending-change flag is parked in
    ''' TempDataChanged so no save prompt fires while the picker is in use.
    ''' </summary>
    Private Sub butUcitaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUcitaj.Click

        TempDataChanged = DataChanged
        ' With DataChanged False, the FillData in the Enter handler will not prompt or save. While
        ' TempDataChanged is True, BeforeSelectionChange also keeps the temporary file.
        DataChanged = False

        Dim iRadnik As New frmUpiRadUpuRA1

        iRadnik.FillDataComboBox(actProject.Radnici)

        iRadnik.MdiParent = MainForm
        iRadnik.Show()

    End Sub

    ''' <summary>
    ''' Runs when the form regains focus, for example after the worker picker closes.
    ''' </summary>
    Private Sub frmUpuRA1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter

        ' Keeps the previous input type in oldInput before this form's Tag becomes the current
        ' one.
        oldInput = actInput 'da bi znali predhodnu vrstu rada 
        actInput = Tag

        FillData()

        ' Restores the flag parked by butUcitaj_Click only after FillData has run, so that reload
        ' neither prompts nor saves. Clearing TempDataChanged lets later calls delete the
        ' temporary file again.
        DataChanged = TempDataChanged
        TempDataChanged = False

    End Sub

    Private Sub frmUpuRA1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closing goes through the same save-or-discard handling as a selection change. Cancel is
        ' never set, so the form always closes.
        BeforeSelectionChange()

    End Sub

    Private Sub frmUpuRA1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops the global reference so no code keeps using this closed form.
        actFormUpuRA1 = Nothing
    End Sub

    Private Sub frmUpuRA1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form passes itself to HideOtherForms when it loads.
        HideOtherForms(sender)
    End Sub

    ''' <summary>
    ''' Copies every control on both tabs into the record whose 1-based number is in txtEviBroj,
    ''' then stores it. It returns True only after the whole sequence runs. Any runtime error shows
    ''' a message box and returns False.
    ''' </summary>
    Public Function SaveData() As Boolean

        On Error GoTo ErrHandler

        Dim iUpuRA1 As clsUpuRA1
        Dim iEviBroj As Integer

        ' TryParse leaves iEviBroj at 0 for empty or non-numeric text, so the check below rejects
        ' it along with negatives.
        Int32.TryParse(txtEviBroj.Text, iEviBroj)
        ' Exits with the default False and stores nothing; DataChanged stays set, so the next
        ' selection change or close prompts again.
        If iEviBroj <= 0 Then Exit Function

        ' The number is 1-based and the collection is 0-based: a text of "3" reads and writes
        ' index 2.
        iUpuRA1 = actProject.UpuRA1i(iEviBroj - 1)

        With iUpuRA1

            .Broj = txtBroj.Text ' Broj upisnika ulagatelja pri prijavi na osiguranje 
            .Datum = txtDatum.Text '8. Datum prijave na osiguranje
            .PreIIme = txtPreIIme.Text '9. Prezime i ime ulagatelja
            .ImeOcaMajke = txtImeOcaMajke.Text '10. Oca/majke
            .JMBG = txtJMBG.Text '12. Jedinstveni matični broj građana
            .DatIMjeRodenja = txtDatIMjeRodenja.Text '13. Datum i mjesto rodjenja
            .Zanimanje = txtZanimanje.Text '14. Zanimanje
            .SkoSprema = txtSkoSprema.Text '15. Školska sprema
            .PosZaKojeSeUtvZdrSposobnost = txtPosZaKojeSeUtvZdrSposobnost.Text '16. Poslovi za koje se utvrđuje zdravstvena sposobnost
            .PosSuPreClanku = txtPosSuPreClanku.Text ' 17. Poslovi su predviđeni člankom
            .Tocka = txtTocka.Text '18. Točka
            If chbPosPreClanku.Checked = True Then
                .PosSuPreClanku1 = True
            Else
                .PosSuPreClanku1 = False
            End If
            If chbPosPreDruZakonima.Checked = True Then
                .PosSuPreClanku2 = True
            Else
                .PosSuPreClanku2 = False
            End If
            If chbPosPreMirOsiguranju.Checked = True Then
                .PosSuPreClanku3 = True
            Else
                .PosSuPreClanku3 = False
            End If
            .PosSuPreClanku_2 = txtPosSuPreDrugimPropisima.Text
            .UkuRadStaz = txtUkuRadStaz.Text '19. Ukupni radni staž osiguranika
            .RadStazNaPosZaKojeSeUtvZdrSposobnost = txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Text '20. Radni staž na poslovima zbog kojih se utvrđuje zdravstvena sposobnost
            Boolean.TryParse(rbPrethodni.Checked, .Prethodni) '21. Prethodni
            Boolean.TryParse(rbPeriodski.Checked, .Periodski) '22. Periodski
            Boolean.TryParse(rbIzvanredni.Checked, .Izvanredni) '23. Izvanredni
            .PosZdrPreJeUcinjen = txtPosZdrPreJeUcinjen.Text '24. Pos. zdr. pregled prije čega je učinjen
            .PreClanku = txtPreClanku.Text '25. Članka
            .Tocki = txtTocki.Text '26. tačka
            .PraOPosSPosUvjRadaSOcjZdrSposobnosti = txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Text '27. Pravilnika o posebnim uvjetima radai ocjenjivanja radne sposobnosti
            .PraOPosSPosUvjRadaSOcjZdrSposobnostiA = txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Text '' Za Podizbornik radnih mjesta, vrsta posla i uvjeta rada osiguranika
            .KraOpisPoslova = txtKraOpisPoslova.Text '28. Kratki opis poslova
            .StrAlaAparati = txtStrAlaAparati.Text '29. Strojevi, alati i uređaji koje č
            .PreRada = txtPreRada.Text '29. Predhodnika na radnom mjestu

        End With

        Boolean.TryParse(chkbUZatvorenom.Checked, iUpuRA1.UZatvorenom) ' na zatvorenom
        Boolean.TryParse(chkbNaOtvorenom.Checked, iUpuRA1.NaOtvorenom) ' na otvorenom
        Boolean.TryParse(chkbNaVisini.Checked, iUpuRA1.NaVisini) ' na visini
        Boolean.TryParse(chkbUJami.Checked, iUpuRA1.UJami) ' u jami
        Boolean.TryParse(chkbUVodi.Checked, iUpuRA1.UVodi) ' u vodi
        Boolean.TryParse(chkbPodVodom.Checked, iUpuRA1.PodVodom) ' pod vodom
        Boolean.TryParse(chkbUMokrom.Checked, iUpuRA1.UMokrom) ' u mokrom
        Boolean.TryParse(chkbUSmjenama.Checked, iUpuRA1.USmjenama) ' u smjenama
        Boolean.TryParse(chkbNocRad.Checked, iUpuRA1.NocRad) ' noćni rad
        Boolean.TryParse(chkbTerRad.Checked, iUpuRA1.TerRad) ' tereni rad
        Boolean.TryParse(chkbRadiSam.Checked, iUpuRA1.RadiSam) ' radi sam
        Boolean.TryParse(chkbRadiSGrupom.Checked, iUpuRA1.RadiSGrupom) ' radi sam
        Boolean.TryParse(chkbRadiSaStrankama.Checked, iUpuRA1.RadiSaStrankama) ' radi s ostalima
        Boolean.TryParse(chkbRadiNaTraci.Checked, iUpuRA1.RadiNaTraci) ' rad na traci
        Boolean.TryParse(chkbBrziTemRada.Checked, iUpuRA1.BrziTemRada) ' brzi tempo rada
        Boolean.TryParse(chkbRitOdreden.Checked, iUpuRA1.RitOdreden) ' ritam odreden radom mehanizacije
        Boolean.TryParse(chkbMonotonija.Checked, iUpuRA1.Monotonija) ' monotonija
        Boolean.TryParse(chkbRadStojeci.Checked, iUpuRA1.RadStojeci) ' rad stojeci
        Boolean.TryParse(chkbUceSagibanje.Checked, iUpuRA1.UceSagibanje) ' učestala saginjanja
        Boolean.TryParse(chkbPodvlacenje.Checked, iUpuRA1.Podvlacenje) ' podvlačenje
        Boolean.TryParse(chkbRadSjedeci.Checked, iUpuRA1.RadSjedeci) ' rad sjedeći
        Boolean.TryParse(chkbZakTrupa.Checked, iUpuRA1.ZakTrupa) ' zakretanje trupa
        Boolean.TryParse(chkbBalansiranje.Checked, iUpuRA1.Balansiranje) ' balansiranje
        Boolean.TryParse(chkbUPokretu.Checked, iUpuRA1.UPokretu) ' u pokretu
        Boolean.TryParse(chkbKlecanje.Checked, iUpuRA1.Klecanje) ' klečanje
        Boolean.TryParse(chkbUspLjestvama.Checked, iUpuRA1.UspLjestvama) ' uspinjanje ljestvama
        Boolean.TryParse(chkbKombinirano.Checked, iUpuRA1.Kombinirano) ' kombinirano
        Boolean.TryParse(chkbCucanje.Checked, iUpuRA1.Cucanje) ' čučanje
        Boolean.TryParse(chkbUspStepenicama.Checked, iUpuRA1.UspStepenicama) ' uspinjanje stepenicama
        Boolean.TryParse(chkbDizTereta.Checked, iUpuRA1.DizTereta) ' dizanje tereta
        iUpuRA1.KGDizTereta = txtKGDizTereta.Text ' Kg/dizanje tereta
        Boolean.TryParse(chkbPreTereta.Checked, iUpuRA1.PreTereta) ' prenošenje tereta
        iUpuRA1.KGPreTereta = txtKGPreTereta.Text ' Kg/prenošenje  tereta
        Boolean.TryParse(chkbGurTereta.Checked, iUpuRA1.GurTereta) ' guranje i vučenje tereta
        iUpuRA1.KGGurTereta = txtKGGurTereta.Text ' Kg/guranje i vučenje tereta
        Boolean.TryParse(chkbVidNaDaljinu.Checked, iUpuRA1.VidNaDaljinu) ' vid na daljinu
        Boolean.TryParse(chkbVidNaBlizinu.Checked, iUpuRA1.VidNaBlizinu) ' vid na blizinu
        Boolean.TryParse(chkbRasBoja.Checked, iUpuRA1.RasBoja) ' razlikovanje boja
        Boolean.TryParse(chkbDobSluh.Checked, iUpuRA1.DobSluh) ' dobar sluh
        Boolean.TryParse(chkbJasGovor.Checked, iUpuRA1.JasGovor) ' jasan govor
        Boolean.TryParse(chkbVisTemperatura.Checked, iUpuRA1.VisTemperatura) ' visoka temperatura
        Boolean.TryParse(chkbVisVlaznost.Checked, iUpuRA1.VisVlaznost) ' visoka vlažnost
        Boolean.TryParse(chkbPovAtmTlak.Checked, iUpuRA1.PovAtmTlak) ' povišen atmosferski tlak
        Boolean.TryParse(chkbNisTemperatura.Checked, iUpuRA1.NisTemperatura) ' niska temperatura
        Boolean.TryParse(chkbVibPoda.Checked, iUpuRA1.VibPoda) ' vibracije poda
        Boolean.TryParse(chkbVibStrIliAlata.Checked, iUpuRA1.VibStrIliAlata) ' vibracije stroja ili alata
        Boolean.TryParse(chkbPrasina.Checked, iUpuRA1.Prasina) ' prašina
        Boolean.TryParse(chkbBuka.Checked, iUpuRA1.Buka) ' buka
        Boolean.TryParse(chkbPovIzlOzljedama.Checked, iUpuRA1.PovIzlOzljedama) ' povećana izloženost ozljedama
        Boolean.TryParse(chkbNeiZracenja.Checked, iUpuRA1.NeiZracenja) ' neionizirajuća zračenja
        Boolean.TryParse(chkbIonZracenja.Checked, iUpuRA1.IonZracenja) ' ionizirajuća zračenja
        iUpuRA1.KemTvari = txtKemTvari.Text ' kemijske tvari
        iUpuRA1.BioStetnosti = txtBioStetnosti.Text ' biološke štetnosti

        ' Writes the record back at the same index it was read from.
        actProject.UpuRA1i(iEviBroj - 1) = iUpuRA1

        DataChanged = False
        butSpremi.BackColor = butDodaj.BackColor
        butSpremi2.BackColor = BackColor
        ' The change is announced before SaveChanges, so listeners see the selected item with the
        ' new values before it is stored.
        actProject.UpuRA1i.RaiseEvent_ActiveDataChanged(iSelUpuRA1Item)
        actProject.UpuRA1i.SaveChanges(iEviBroj)
        ' SaveData also leaves InterMode False; FillData is what sets it back to True.
        actProject.InterMode = False
        IsChanged = True

        Return True

ErrHandler:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Name.ToString)
        Return False

    End Function

    ''' <summary>
    ''' Loads the record at iSelUpuRA1Item into both tabs. Before that it settles any pending
    ''' changes through BeforeSelectionChange, which may prompt the user.
    ''' </summary>
    Public Function FillData() As Boolean

        On Error GoTo ErrHandler

        ' This call can reach butOdustani2_Click, which calls FillData again. The loop stops
        ' because butOdustani_Click runs first and clears DataChanged, so the inner
        ' BeforeSelectionChange finds nothing to settle.
        BeforeSelectionChange()
        ' An index outside 0 to Count - 1 exits with False and leaves the controls as they were.
        ' An empty collection always exits here.
        If iSelUpuRA1Item < 0 Then Exit Function
        If iSelUpuRA1Item > actProject.UpuRA1i.Count - 1 Then Exit Function

        Dim iEviBroj As Integer
        Dim iUpuRA1 As clsUpuRA1

        ' InterMode stays False while the controls are loaded. It becomes True only after a
        ' complete load and stays False if an error jumps to ErrHandler.
        actProject.InterMode = False

        Integer.TryParse(txtEviBroj.Text, iEviBroj)

        iUpuRA1 = actProject.UpuRA1i(iSelUpuRA1Item)

        With iUpuRA1

            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtBroj.Text = .Broj ' Broj upisnika ulagatelja pri prijavi na osiguranje 
            txtDatum.Text = .Datum '8. Datum prijave na osiguranje
            txtPreIIme.Text = .PreIIme '9. Prezime i ime ulagatelja
            txtImeOcaMajke.Text = .ImeOcaMajke '10. Oca/majke
            txtJMBG.Text = .JMBG '12. Jedinstveni matični broj građana
            txtDatIMjeRodenja.Text = .DatIMjeRodenja '13. Datum i mjesto rodjenja
            txtZanimanje.Text = .Zanimanje '14. Zanimanje
            txtSkoSprema.Text = .SkoSprema '15. Školska sprema
            txtPosZaKojeSeUtvZdrSposobnost.Text = .PosZaKojeSeUtvZdrSposobnost '16. Poslovi za koje se utvrđuje zdravstvena sposobnost
            If .PosSuPreClanku1 = True Then
                chbPosPreClanku.Checked = True ' 17. Poslovi su predviđeni člankom
            Else
                chbPosPreClanku.Checked = False
            End If
            txtPosSuPreClanku.Text = .PosSuPreClanku
            txtTocka.Text = .Tocka '18. Točka
            If .PosSuPreClanku2 = True Then
                chbPosPreDruZakonima.Checked = True ' Ili poslovi predviđeni propisima koji rezultiraju istim pravima
            Else
                chbPosPreDruZakonima.Checked = False
            End If
            If .PosSuPreClanku3 = True Then
                chbPosPreMirOsiguranju.Checked = True
            Else
                chbPosPreMirOsiguranju.Checked = False
            End If
            txtPosSuPreDrugimPropisima.Text = .PosSuPreClanku_2
            txtUkuRadStaz.Text = .UkuRadStaz '19. Ukupni radni staž osiguranika
            txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Text = .RadStazNaPosZaKojeSeUtvZdrSposobnost '20. Radni staž na poslovima zbog kojih se utvrđuje zdravstvena sposobnost
            rbPrethodni.Checked = .Prethodni ' '21. Prethodni
            rbPeriodski.Checked = .Periodski '22. Periodski
            rbIzvanredni.Checked = .Izvanredni '23. Izvanredni
            txtPosZdrPreJeUcinjen.Text = .PosZdrPreJeUcinjen '24. Posebni zdr. pregled prije čega je učinjen
            txtPreClanku.Text = .PreClanku '25. Članka
            txtTocki.Text = .Tocki '26. Tačka
            txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Text = .PraOPosSPosUvjRadaSOcjZdrSposobnosti '27. Pravilnika o posebnim uvjetima radai ocjenjivanja radne sposobnosti
            txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Text = .PraOPosSPosUvjRadaSOcjZdrSposobnostiA ''' Za Podizbornik radnih mjesta, vrsta posla i uvjeta rada osiguranika
            txtKraOpisPoslova.Text = .KraOpisPoslova '28. Kratki opis poslova
            txtStrAlaAparati.Text = .StrAlaAparati '29. Strojevi, alati i uređaji koje radno mjesto podrazumijeva
            txtPreRada.Text = .PreRada ' 30. Prethodnika na radnom mjestu

        End With

        chkbUZatvorenom.Checked = iUpuRA1.UZatvorenom ' na zatvorenom
        chkbNaOtvorenom.Checked = iUpuRA1.NaOtvorenom ' na otvorenom
        chkbNaVisini.Checked = iUpuRA1.NaVisini ' na visini
        chkbUJami.Checked = iUpuRA1.UJami ' u jami
        chkbUVodi.Checked = iUpuRA1.UVodi ' u vodi
        chkbPodVodom.Checked = iUpuRA1.PodVodom ' pod vodom
        chkbUMokrom.Checked = iUpuRA1.UMokrom ' u mokrom
        chkbUSmjenama.Checked = iUpuRA1.USmjenama ' u smjenama
        chkbNocRad.Checked = iUpuRA1.NocRad ' noćni rad
        chkbTerRad.Checked = iUpuRA1.TerRad ' tereni rad
        chkbRadiSam.Checked = iUpuRA1.RadiSam ' radi sam
        chkbRadiSGrupom.Checked = iUpuRA1.RadiSGrupom ' radi sam
        chkbRadiSaStrankama.Checked = iUpuRA1.RadiSaStrankama ' radi s ostalima
        chkbRadiNaTraci.Checked = iUpuRA1.RadiNaTraci ' rad na traci
        chkbBrziTemRada.Checked = iUpuRA1.BrziTemRada ' brzi tempo rada
        chkbRitOdreden.Checked = iUpuRA1.RitOdreden ' ritam odreden radom mehanizacije
        chkbMonotonija.Checked = iUpuRA1.Monotonija ' monotonija
        chkbRadStojeci.Checked = iUpuRA1.RadStojeci ' rad stojeci
        chkbUceSagibanje.Checked = iUpuRA1.UceSagibanje ' učestala saginjanja
        chkbPodvlacenje.Checked = iUpuRA1.Podvlacenje ' podvlačenje
        chkbRadSjedeci.Checked = iUpuRA1.RadSjedeci ' rad sjedeći
        chkbZakTrupa.Checked = iUpuRA1.ZakTrupa ' zakretanje trupa
        chkbBalansiranje.Checked = iUpuRA1.Balansiranje ' balansiranje
        chkbUPokretu.Checked = iUpuRA1.UPokretu ' u pokretu
        chkbKlecanje.Checked = iUpuRA1.Klecanje ' klečanje
        chkbUspLjestvama.Checked = iUpuRA1.UspLjestvama ' uspinjanje ljestvama
        chkbKombinirano.Checked = iUpuRA1.Kombinirano ' kombinirano
        chkbCucanje.Checked = iUpuRA1.Cucanje ' čučanje
        chkbUspStepenicama.Checked = iUpuRA1.UspStepenicama ' uspinjanje stepenicama
        chkbDizTereta.Checked = iUpuRA1.DizTereta ' dizanje tereta
        txtKGDizTereta.Text = iUpuRA1.KGDizTereta ' Kg/dizanje tereta
        chkbPreTereta.Checked = iUpuRA1.PreTereta ' prenošenje tereta
        txtKGPreTereta.Text = iUpuRA1.KGPreTereta ' Kg/prenošenje  tereta
        chkbGurTereta.Checked = iUpuRA1.GurTereta ' guranje i vučenje tereta
        txtKGGurTereta.Text = iUpuRA1.KGGurTereta ' Kg/guranje i vučenje tereta
        chkbVidNaDaljinu.Checked = iUpuRA1.VidNaDaljinu ' vid na daljinu
        chkbVidNaBlizinu.Checked = iUpuRA1.VidNaBlizinu ' vid na blizinu
        chkbRasBoja.Checked = iUpuRA1.RasBoja ' razlikovanje boja
        chkbDobSluh.Checked = iUpuRA1.DobSluh ' dobar sluh
        chkbJasGovor.Checked = iUpuRA1.JasGovor ' jasan govor
        chkbVisTemperatura.Checked = iUpuRA1.VisTemperatura ' visoka temperatura
        chkbVisVlaznost.Checked = iUpuRA1.VisVlaznost ' visoka vlažnost
        chkbPovAtmTlak.Checked = iUpuRA1.PovAtmTlak ' povišen atmosferski tlak
        chkbNisTemperatura.Checked = iUpuRA1.NisTemperatura ' niska temperatura
        chkbVibPoda.Checked = iUpuRA1.VibPoda ' vibracije poda
        chkbVibStrIliAlata.Checked = iUpuRA1.VibStrIliAlata ' vibracije stroja ili alata
        chkbPrasina.Checked = iUpuRA1.Prasina ' prašina
        chkbBuka.Checked = iUpuRA1.Buka ' buka
        chkbPovIzlOzljedama.Checked = iUpuRA1.PovIzlOzljedama ' povećana izloženost ozljedama
        chkbNeiZracenja.Checked = iUpuRA1.NeiZracenja ' neionizirajuća zračenja
        chkbIonZracenja.Checked = iUpuRA1.IonZracenja ' ionizirajuća zračenja
        txtKemTvari.Text = iUpuRA1.KemTvari ' kemijske tvari
        txtBioStetnosti.Text = iUpuRA1.BioStetnosti ' biološke štetnosti


        actProject.InterMode = True

        Return True

ErrHandler:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Name.ToString)
        Return False

    End Function

    ''' <summary>
    ''' Settles unsaved edits before the shown record changes or the form closes. With AutoStoreData
    ''' it saves without asking; otherwise it asks Yes/No. The user's temporary file is deleted
    ''' afterwards unless TempDataChanged is set.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean

        Dim sDEV As String

        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
                butSpremi2_Click(Nothing, Nothing)
            Else
                ' A Yes/No box offers no Cancel, so the caller's action always continues after the
                ' answer.
                Dim iRet As Object = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                Select Case iRet
                    Case MsgBoxResult.Yes
                        ' Both tabs are handled, because DataChanged covers edits on either one.
                        butSpremi_Click(Nothing, Nothing)
                        butSpremi2_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' Passing Nothing as sender tells butOdustani_Click not to call FillData,
                        ' which is already running when this is reached from FillData.
                        butOdustani_Click(Nothing, Nothing)
                        butOdustani2_Click(Nothing, Nothing)
                End Select
            End If
        End If

        sDEV = sbExtract(FileName, "\", True)
        ' Dir returns "" when the file does not exist. VB And does not short-circuit, so Dir runs
        ' even while TempDataChanged is True.
        If Dir(sDEV & "\" & UserName & ".RA-1") <> "" And TempDataChanged = False Then
            Kill(sDEV & "\" & UserName & ".RA-1")
        End If

    End Function

End Class
