' Loads one record from actProject.OzljBolPoremecaji, chosen by iSelOzljBolPorItem, into four
' groups of controls, and fills the event-code combos from the lists on actDataBase. FillData
' first calls BeforeSelectionChange, which saves or discards pending edits, so typed changes are
' settled before the controls are overwritten. Each butOdustani handler puts one group back into
' read-only mode and, when a control raised it, reloads the record. The two add buttons save,
' close other open forms and open or raise frmEviRadnik. The combo selection handlers look up the
' chosen code and write it with its description into the paired text box. DataChanged,
' TempDataChanged, iSelData, actDBInput and DogFrmInitFlag are shared state that ties these steps
' together.
Partial Public Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    Public Function FillData() As Boolean

        ' Any error jumps to ErrFill, which shows the message box and returns False. Fields
        ' assigned before the error keep their new values.
        On Error GoTo ErrFill

        ' Runs before the controls are refilled so that unsaved edits are saved or cancelled while
        ' they are still on screen.
        Call BeforeSelectionChange()
        FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju1)
        FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju2)

        ' DogFrmInitFlag is True only while the event combos are rebuilt, because clearing and
        ' adding items can raise their selection events.
        DogFrmInitFlag = True
        FillDogadajiCombo()
        DogFrmInitFlag = False

        ' With no selected record the function returns False. The combos are already filled, but
        ' the record controls keep whatever they held before.
        If (iSelOzljBolPorItem < 0) Then Exit Function

        ' The index must be valid for the collection. An out-of-range index raises an error that
        ' ends in ErrFill.
        With actProject.OzljBolPoremecaji.Item(iSelOzljBolPorItem)

            '1.OBRAZAC
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtPreIIme.Text = .PreIIme
            ' Checking the first button gives it the default. The stored flag then checks the
            ' second button only when it is set, which clears the first when both share a
            ' container. Every Da/Ne pair below follows this order.
            rbMuski.Checked = True
            rbZenski.Checked = .Zenski
            txtDatRodenja.Text = .DatRodenja

            txtStvEviBroj.Text = .StvEviBroj

            txtMjeRodenja.Text = .MjeRodenja
            txtPreIAdresa.Text = .PreIAdresa
            txtZanimanje.Text = .Zanimanje
            txtSkoSprema.Text = .SkoSprema
            txtStrObrazovanje.Text = .StrObrazovanje
            txtRadStaz.Text = .RadStaz
            txtDjeOrganizacije.Text = .DjeOrganizacije
            txtMjeRada.Text = .MjeRada
            txtRadVriRadUSatima.Text = .RadVriRadUSatima
            rbDa1.Checked = True
            rbNe1.Checked = .Ne1
            txtDaNe1.Text = .DaNe1
            rbDa2.Checked = True
            rbNe2.Checked = .Ne2
            txtDaNe2.Text = .DaNe2
            rbDa3.Checked = True
            rbNe3.Checked = .Ne3
            txtDaNe3.Text = .DaNe3


            'OBRAZAC 2
            txtPosKojiJeRadObaKadaJeOzlijeden.Text = .PosKojiJeRadObaKadaJeOzlijeden
            txtKolJeSatiRadRadKadaSeOzlijedio.Text = .KolJeSatiRadRadKadaSeOzlijedio
            rbDa4.Checked = True
            rbNe4.Checked = .Ne4
            txtDaNe4.Text = .DaNe4
            rbDa5.Checked = True
            rbNe5.Checked = .Ne5
            txtDaNe5.Text = .DaNe5
            txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Text = _
                                        .DatDanUTjeIDobaDanaKadaJeRadOzljeden

            ' The first button is the default, and each later assignment can check another one. If
            ' more than one flag is set, the last one assigned stays checked when all share a
            ' container.
            rbMjeObaPosOdnRadZadataka.Checked = True
            rbPutuDoMjeRadaIObratno.Checked = .PutuDoMjeRadaIObratno
            rbSluPutu.Checked = .SluPutu
            rbDruMjestu.Checked = .DruMjestu
            txtDruMjestu.Text = .txtDruMjestu
            txtKolJeUkuOsoOzl.Text = .KolJeUkuOsoOzl
            txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Text = _
                                    .KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove
            txtKolJeOsoTezeOzlijedeno.Text = .KolJeOsoTezeOzlijedeno
            txtKolJeOsoLakOzlijedeno.Text = .KolJeOsoLakOzlijedeno
            txtPriOzljede.Text = .PriOzljede
            txtOzlDioTijela.Text = .OzlDioTijela
            txtIzvOzljede.Text = .IzvOzljede
            txtNacNasOzljede.Text = .NacNasOzljede
            txtUzrOzljede.Text = .UzrOzljede
            txtTraNesRadZaRad.Text = .TraNesRadZaRad
            txtDatum1.Text = .Datum1
            txtMjesto1.Text = .Mjesto1

            ' Setting Text rather than SelectedIndex keeps a stored name even if it is not among
            ' the items loaded into the combo.
            cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = .PreIImeRadKojiJeUpiPodUEvidenciju1


            'OBRAZAC 3
            txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Text = .NazNadZdrUstIDatKadaJeUstDaJeRadObolio
            txtNazProBolPreZakOListiProBolesti.Text = .NazProBolPreZakOListiProBolesti
            rbDa6.Checked = True
            rbNe6.Checked = .Ne6
            txtDaNe6.Text = .DaNe6
            txtNazSteAgeUzrBolesti.Text = .NazSteAgeUzrBolesti
            rbDa7.Checked = True
            rbNe7.Checked = .Ne7
            txtDaNe7.Text = .DaNe7
            rbDa8.Checked = True
            rbNe8.Checked = .Ne8
            txtDaNe8.Text = .DaNe8

            ' Same default-then-flags order as the location buttons above, and here rbDrugo is
            ' assigned last.
            rbProMjeRada.Checked = True
            rbUpuNaOporavak.Checked = .UpuNaOporavak
            rbSkrRadVrijeme.Checked = .SkrRadVrijeme
            rbLijecenje.Checked = .Lijecenje
            rbDrugo.Checked = .Drugo
            txtDrugo.Text = .txtDrugo

            txtVriProNaMjeGdjeJeUstProBolest.Text = .VriProNaMjeGdjeJeUstProBolest
            rbDa9.Checked = True
            rbNe9.Checked = .Ne9
            txtDaNe9.Text = .DaNe9
            rbDa10.Checked = True
            rbNe10.Checked = .Ne10
            txtDaNe10.Text = .DaNe10
            rbDa11.Checked = True
            rbNe11.Checked = .Ne11
            txtDaNe11.Text = .DaNe11
            txtSteAgeKojiSuBiliIznGraProVriPro.Text = .SteAgeKojiSuBiliIznGraProVriPro
            rbDa12.Checked = True
            rbNe12.Checked = .Ne12
            txtDaNe12.Text = .DaNe12
            txtTraNesRadZaRadProBolesti.Text = .TraNesRadZaRadProBolesti
            txtDatum2.Text = .Datum2
            txtMjesto2.Text = .Mjesto2

            cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = .PreIImeRadKojiJeUpiPodUEvidenciju2

            txtVrsBolesti.Text = .VrsBolesti


            'OBRAZAC 4
            txtDatPorUTehProcesu.Text = .DatPorUTehProcesu
            txtOpisDogadaja.Text = .OpisDogadaja
            txtUzrok.Text = .Uzrok
            txtPosljedice.Text = .Posljedice
            txtPodMjere.Text = .PodMjere

        End With

        ' Returning here keeps the success path out of the error handler below, so ErrFill is
        ' reached only through On Error.
        Return True

ErrFill:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False

    End Function

    ''' <summary>
    ''' Each of the five lists is cleared and refilled only when it exists. A Nothing list leaves
    ''' that combo's previous items in place. Only OzljedaID values are listed, and the
    ''' SelectedIndexChanged handlers later look up the matching description.
    ''' </summary>
    Public Sub FillDogadajiCombo()
        With actDataBase
            If Not .IzvorOzljede Is Nothing Then
                cmbIzvOzljede.Items.Clear()
                For Each dg As clsOzljeda In .IzvorOzljede
                    cmbIzvOzljede.Items.Add(dg.OzljedaID)
                Next
            End If

            If Not .NacinOzljede Is Nothing Then
                cmbNacNasOzljede.Items.Clear()
                For Each dg As clsOzljeda In .NacinOzljede
                    cmbNacNasOzljede.Items.Add(dg.OzljedaID)
                Next
            End If
            If Not .UzrokOzljede Is Nothing Then
                cmbUzrOzljede.Items.Clear()
                For Each dg As clsOzljeda In .UzrokOzljede
                    cmbUzrOzljede.Items.Add(dg.OzljedaID)
                Next
            End If
            If Not .PrirodaOzljede Is Nothing Then
                cmbPriOzljede.Items.Clear()
                For Each dg As clsOzljeda In .PrirodaOzljede
                    cmbPriOzljede.Items.Add(dg.OzljedaID)
                Next
            End If
            If Not .DioTijelaOzljede Is Nothing Then
                cmbOzljDioTijela.Items.Clear()
                For Each dg As clsOzljeda In .DioTijelaOzljede
                    cmbOzljDioTijela.Items.Add(dg.OzljedaID)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Saves first, then hides the pending-change state from BeforeSelectionChange while the worker
    ''' list form is used.
    ''' </summary>
    Private Sub butAddPreIImeRadKojiJeUpiPodUEvidenciju1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Click

        SaveData()
        ' The flag is copied before DataChanged is cleared. BeforeSelectionChange deletes the
        ' user's .obiputp file only while TempDataChanged is False, so a pending change keeps that
        ' file.
        TempDataChanged = DataChanged
        DataChanged = False

        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If

        If Not actFormOvlUstIliTrgDrustvo Is Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If

        ' iSelData is the combo's current index, and -1 when no worker is selected. actDBInput is
        ' an XPath-style path to the worker records.
        iSelData = cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndex
        actDBInput = "//EviRadnici/EviRadnik"
        ' The form is created only once. InterMode is False while it is constructed and shown,
        ' then set to True. If the form is already open, it is just brought to the front.
        If actFormEviRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormEviRadnik = New frmEviRadnik
            actFormEviRadnik.MdiParent = My.Forms.MainForm
            actFormEviRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormEviRadnik.BringToFront()
    End Sub

    ''' <summary>
    ''' Same sequence as the first add button, but it takes iSelData from the second worker combo.
    ''' </summary>
    Private Sub butAddPreIImeRadKojiJeUpiPodUEvidenciju2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Click

        SaveData()
        TempDataChanged = DataChanged
        DataChanged = False

        If Not actFormOvlRadnik Is Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If

        If Not actFormOvlUstIliTrgDrustvo Is Nothing Then
            actFormOvlUstIliTrgDrustvo.Close()
            iSelData = -1
        End If

        iSelData = cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndex
        actDBInput = "//EviRadnici/EviRadnik"
        If actFormEviRadnik Is Nothing Then
            actDataBase.InterMode = False
            actFormEviRadnik = New frmEviRadnik
            actFormEviRadnik.MdiParent = My.Forms.MainForm
            actFormEviRadnik.Show()
            actDataBase.InterMode = True
        End If
        actFormEviRadnik.BringToFront()
    End Sub

    ''' <summary>
    ''' Acts only when DataChanged is set. With AutoStoreData all four groups are saved without
    ''' asking. Otherwise a Yes/No prompt chooses between saving and cancelling them.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean
        Dim dirConfig As String, result
        Dim f As Boolean
        If DataChanged Then
            f = actProject.AutoStoreData
            If f Then
                ' Passing Nothing as sender is how these handlers are told the call comes from
                ' code rather than a click.
                butSpremi1_Click(Nothing, Nothing)
                butSpremi2_Click(Nothing, Nothing)
                butSpremi3_Click(Nothing, Nothing)
                butSpremi4_Click(Nothing, Nothing)
            Else
                result = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                Select Case result
                    Case MsgBoxResult.Yes
                        butSpremi1_Click(Nothing, Nothing)
                        butSpremi2_Click(Nothing, Nothing)
                        butSpremi3_Click(Nothing, Nothing)
                        butSpremi4_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        ' With a Nothing sender the cancel handlers skip their FillData reload,
                        ' which would otherwise call back into this function. They only lock the
                        ' controls and clear DataChanged.
                        Call butOdustani1_Click(Nothing, Nothing)
                        Call butOdustani2_Click(Nothing, Nothing)
                        Call butOdustani3_Click(Nothing, Nothing)
                        Call butOdustani4_Click(Nothing, Nothing)
                End Select
            End If
        End If

        ' dirConfig is taken from FileName by sbExtract and is then used as a folder.
        dirConfig = sbExtract(FileName, "\", True)
        ' Dir returns an empty string when the file is missing, so deletion is tried only for an
        ' existing file named after UserName. It is also skipped while TempDataChanged is True.
        If (Dir(dirConfig & "\" & UserName & ".obiputp") <> "") And Not TempDataChanged Then Kill(dirConfig & "\" & UserName & ".obiputp")
    End Function

    Private Sub frmOzljBolIPorUTehProcesu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form passes itself, taken from sender, to HideOtherForms when it loads.
        Call HideOtherForms(CType(sender, System.Windows.Forms.Form))
    End Sub

    Private Sub butOdustani1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani1.Click
        ' In this single-line If, both statements after Then depend on the test. A click clears
        ' DataChanged and reloads the record, so the reload brings no save prompt. A call with
        ' Nothing skips both.
        If Not sender Is Nothing Then DataChanged = False : FillData()
        txtPreIIme.ReadOnly = True
        rbMuski.Enabled = False
        rbZenski.Enabled = False
        txtDatRodenja.ReadOnly = True
        txtStvEviBroj.ReadOnly = True
        txtMjeRodenja.ReadOnly = True
        txtPreIAdresa.ReadOnly = True
        txtZanimanje.ReadOnly = True
        txtSkoSprema.ReadOnly = True
        txtStrObrazovanje.ReadOnly = True
        txtRadStaz.ReadOnly = True
        txtDjeOrganizacije.ReadOnly = True
        txtMjeRada.ReadOnly = True
        txtRadVriRadUSatima.ReadOnly = True
        rbDa1.Enabled = False
        rbNe1.Enabled = False
        txtDaNe1.ReadOnly = True
        rbDa2.Enabled = False
        rbNe2.Enabled = False
        txtDaNe2.ReadOnly = True
        rbDa3.Enabled = False
        rbNe3.Enabled = False
        txtDaNe3.ReadOnly = True

        txtPreIIme.Cursor = Cursors.No
        txtDatRodenja.Cursor = Cursors.No
        txtStvEviBroj.Cursor = Cursors.No
        txtMjeRodenja.Cursor = Cursors.No
        txtPreIAdresa.Cursor = Cursors.No
        txtZanimanje.Cursor = Cursors.No
        txtSkoSprema.Cursor = Cursors.No
        txtStrObrazovanje.Cursor = Cursors.No
        txtRadStaz.Cursor = Cursors.No
        txtDjeOrganizacije.Cursor = Cursors.No
        txtMjeRada.Cursor = Cursors.No
        txtRadVriRadUSatima.Cursor = Cursors.No
        txtDaNe1.Cursor = Cursors.No
        txtDaNe2.Cursor = Cursors.No
        txtDaNe3.Cursor = Cursors.No

        ' After cancelling, only the add and change buttons stay usable, and the save button's
        ' highlight is reset to the form colour.
        butDodaj1.Enabled = True
        butPromijeni1.Enabled = True
        butUcitaj.Enabled = False
        butSpremi1.Enabled = False
        butOdustani1.Enabled = False
        DataChanged = False
        butSpremi1.BackColor = Me.BackColor
    End Sub

    Private Sub butOdustani2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani2.Click
        If Not sender Is Nothing Then DataChanged = False : FillData()
        txtPosKojiJeRadObaKadaJeOzlijeden.ReadOnly = True
        txtKolJeSatiRadRadKadaSeOzlijedio.ReadOnly = True
        rbDa4.Enabled = False
        rbNe4.Enabled = False
        txtDaNe4.ReadOnly = True
        rbDa5.Enabled = False
        rbNe5.Enabled = False
        txtDaNe5.ReadOnly = True
        txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.ReadOnly = True
        rbMjeObaPosOdnRadZadataka.Enabled = False
        rbPutuDoMjeRadaIObratno.Enabled = False
        rbSluPutu.Enabled = False
        rbDruMjestu.Enabled = False
        txtDruMjestu.ReadOnly = True
        ' The empty-field colour is set only when the box is blank, and a filled box keeps its
        ' current colour.
        If txtDruMjestu.Text = "" Then txtDruMjestu.BackColor = Color.OldLace
        txtDruMjestu.Cursor = Cursors.No
        txtKolJeUkuOsoOzl.ReadOnly = True
        txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.ReadOnly = True
        txtKolJeOsoTezeOzlijedeno.ReadOnly = True
        txtKolJeOsoLakOzlijedeno.ReadOnly = True
        txtPriOzljede.ReadOnly = True
        txtOzlDioTijela.ReadOnly = True
        txtIzvOzljede.ReadOnly = True
        txtNacNasOzljede.ReadOnly = True
        txtUzrOzljede.ReadOnly = True
        txtTraNesRadZaRad.ReadOnly = True
        txtDatum1.ReadOnly = True
        txtMjesto1.ReadOnly = True
        ' The worker combo, its add button and the five event-code combos are disabled with the
        ' text fields, so nothing in this group can change the record while locked.
        cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        cmbPriOzljede.Enabled = False
        cmbOzljDioTijela.Enabled = False
        cmbIzvOzljede.Enabled = False
        cmbNacNasOzljede.Enabled = False
        cmbUzrOzljede.Enabled = False

        txtPosKojiJeRadObaKadaJeOzlijeden.Cursor = Cursors.No
        txtKolJeSatiRadRadKadaSeOzlijedio.Cursor = Cursors.No
        txtDaNe4.Cursor = Cursors.No
        txtDaNe5.Cursor = Cursors.No
        txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Cursor = Cursors.No
        txtKolJeUkuOsoOzl.Cursor = Cursors.No
        txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Cursor = Cursors.No
        txtKolJeOsoTezeOzlijedeno.Cursor = Cursors.No
        txtKolJeOsoLakOzlijedeno.Cursor = Cursors.No
        txtPriOzljede.Cursor = Cursors.No
        txtOzlDioTijela.Cursor = Cursors.No
        txtIzvOzljede.Cursor = Cursors.No
        txtNacNasOzljede.Cursor = Cursors.No
        txtUzrOzljede.Cursor = Cursors.No
        txtTraNesRadZaRad.Cursor = Cursors.No
        txtDatum1.Cursor = Cursors.No
        txtMjesto1.Cursor = Cursors.No

        butPromijeni2.Enabled = True
        butSpremi2.Enabled = False
        butOdustani2.Enabled = False
        DataChanged = False
        butSpremi2.BackColor = Me.BackColor
    End Sub

    Private Sub butOdustani3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani3.Click
        If Not sender Is Nothing Then DataChanged = False : FillData()
        txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.ReadOnly = True
        txtNazProBolPreZakOListiProBolesti.ReadOnly = True
        rbDa6.Enabled = False
        rbNe6.Enabled = False
        txtDaNe6.ReadOnly = True
        txtNazSteAgeUzrBolesti.ReadOnly = True
        rbDa7.Enabled = False
        rbNe7.Enabled = False
        txtDaNe7.ReadOnly = True
        rbDa8.Enabled = False
        rbNe8.Enabled = False
        txtDaNe8.ReadOnly = True
        rbProMjeRada.Enabled = False
        rbUpuNaOporavak.Enabled = False
        rbSkrRadVrijeme.Enabled = False
        rbLijecenje.Enabled = False
        rbDrugo.Enabled = False
        txtDrugo.ReadOnly = True
        ' As with txtDruMjestu, the free-text box gets OldLace only when it is empty.
        If txtDrugo.Text = "" Then txtDrugo.BackColor = Color.OldLace
        txtDrugo.Cursor = Cursors.No
        txtVriProNaMjeGdjeJeUstProBolest.ReadOnly = True
        rbDa9.Enabled = False
        rbNe9.Enabled = False
        txtDaNe9.ReadOnly = True
        rbDa10.Enabled = False
        rbNe10.Enabled = False
        txtDaNe10.ReadOnly = True
        rbDa11.Enabled = False
        rbNe11.Enabled = False
        txtDaNe11.ReadOnly = True
        txtSteAgeKojiSuBiliIznGraProVriPro.ReadOnly = True
        rbDa12.Enabled = False
        rbNe12.Enabled = False
        txtDaNe12.ReadOnly = True
        txtTraNesRadZaRadProBolesti.ReadOnly = True
        txtDatum2.ReadOnly = True
        txtMjesto2.ReadOnly = True
        txtVrsBolesti.ReadOnly = True
        ' The second worker combo and its add button are locked together with the rest of this
        ' group.
        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False

        txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Cursor = Cursors.No
        txtNazProBolPreZakOListiProBolesti.Cursor = Cursors.No
        txtDaNe6.Cursor = Cursors.No
        txtNazSteAgeUzrBolesti.Cursor = Cursors.No
        txtDaNe7.Cursor = Cursors.No
        txtDaNe8.Cursor = Cursors.No
        txtDrugo.Cursor = Cursors.No
        txtVriProNaMjeGdjeJeUstProBolest.Cursor = Cursors.No
        txtDaNe9.Cursor = Cursors.No
        txtDaNe10.Cursor = Cursors.No
        txtDaNe11.Cursor = Cursors.No
        txtSteAgeKojiSuBiliIznGraProVriPro.Cursor = Cursors.No
        txtDaNe12.Cursor = Cursors.No
        txtTraNesRadZaRadProBolesti.Cursor = Cursors.No
        txtDatum2.Cursor = Cursors.No
        txtMjesto2.Cursor = Cursors.No
        txtVrsBolesti.Cursor = Cursors.No

        butPromijeni3.Enabled = True
        butSpremi3.Enabled = False
        butOdustani3.Enabled = False
        DataChanged = False
        butSpremi3.BackColor = Me.BackColor
    End Sub

    Private Sub butOdustani4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani4.Click
        ' The smallest group: five text boxes are locked, and the cursor signals that they are
        ' read-only.
        If Not sender Is Nothing Then DataChanged = False : FillData()
        txtDatPorUTehProcesu.ReadOnly = True
        txtOpisDogadaja.ReadOnly = True
        txtUzrok.ReadOnly = True
        txtPosljedice.ReadOnly = True
        txtPodMjere.ReadOnly = True

        txtDatPorUTehProcesu.Cursor = Cursors.No
        txtOpisDogadaja.Cursor = Cursors.No
        txtUzrok.Cursor = Cursors.No
        txtPosljedice.Cursor = Cursors.No
        txtPodMjere.Cursor = Cursors.No

        butPromijeni4.Enabled = True
        butSpremi4.Enabled = False
        butOdustani4.Enabled = False
        DataChanged = False
        butSpremi4.BackColor = Me.BackColor
    End Sub

    Private Sub cmbIzvOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIzvOzljede.SelectedIndexChanged
        ' Clearing the list in FillDogadajiCombo can raise this event with no items, and the guard
        ' returns before any lookup.
        If cmbIzvOzljede.Items.Count = 0 Then
            Exit Sub
        End If
        With actDataBase
            If Not .IzvorOzljede Is Nothing Then
                ' The first entry whose OzljedaID equals the combo text wins. For example, code 12
                ' with Opis abc puts 12*abc into the text box. With no match, or with no list, the
                ' text box is left unchanged.
                For Each dg As clsOzljeda In .IzvorOzljede
                    If dg.OzljedaID = cmbIzvOzljede.Text Then
                        txtIzvOzljede.Text = cmbIzvOzljede.Text & "*" & dg.Opis
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same lookup as for cmbIzvOzljede, but against NacinOzljede, writing code*Opis into
    ''' txtNacNasOzljede.
    ''' </summary>
    Private Sub cmbNacNasOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNacNasOzljede.SelectedIndexChanged
        If cmbNacNasOzljede.Items.Count = 0 Then
            Exit Sub
        End If
        With actDataBase
            If Not .NacinOzljede Is Nothing Then
                For Each dg As clsOzljeda In .NacinOzljede
                    If dg.OzljedaID = cmbNacNasOzljede.Text Then
                        txtNacNasOzljede.Text = cmbNacNasOzljede.Text & "*" & dg.Opis
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same lookup against UzrokOzljede, writing into txtUzrOzljede. An empty combo or a code with
    ''' no entry leaves the box as it was.
    ''' </summary>
    Private Sub cmbUzrOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUzrOzljede.SelectedIndexChanged
        If cmbUzrOzljede.Items.Count = 0 Then
            Exit Sub
        End If
        With actDataBase
            If Not .UzrokOzljede Is Nothing Then
                For Each dg As clsOzljeda In .UzrokOzljede
                    If dg.OzljedaID = cmbUzrOzljede.Text Then
                        txtUzrOzljede.Text = cmbUzrOzljede.Text & "*" & dg.Opis
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same lookup against PrirodaOzljede, writing into txtPriOzljede. Only the first matching code
    ''' is used.
    ''' </summary>
    Private Sub cmbPriOzljede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPriOzljede.SelectedIndexChanged
        If cmbPriOzljede.Items.Count = 0 Then
            Exit Sub
        End If
        With actDataBase
            If Not .PrirodaOzljede Is Nothing Then
                For Each dg As clsOzljeda In .PrirodaOzljede
                    If dg.OzljedaID = cmbPriOzljede.Text Then
                        txtPriOzljede.Text = cmbPriOzljede.Text & "*" & dg.Opis
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub
End Class
