' Locks and saves the pages of a four-page record form, adds new records and handles the form's
' activation and closing. Each butSpremi handler locks only its own page's controls, sets that
' page's buttons, then calls SaveData. SaveData writes the controls of all four pages into the
' clsOzljBolPoremecaj found from the number in txtEviBroj. butUcitaj_Click parks DataChanged in
' TempDataChanged, and the Enter handler puts it back after refilling the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locks page 1 by making its fields read-only with a No cursor and disabling its radio pairs.
    ''' The save runs only after the controls are locked.
    ''' </summary>
    Private Sub butSpremi1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi1.Click
        'Disable all textboxes on page 1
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

        ' A read-only text box still shows the text cursor, so the No cursor marks it as not
        ' editable. The radio buttons are disabled instead and get no cursor change.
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

        butDodaj1.Enabled = True
        butPromijeni1.Enabled = True
        butUcitaj.Enabled = False
        butSpremi1.Enabled = False
        butOdustani1.Enabled = False


        ' SaveData writes the whole record, all four pages, not only page 1. If txtEviBroj holds
        ' no positive number, it returns without saving and the controls stay locked.
        Call SaveData()
    End Sub

    ''' <summary>
    ''' Page 2 follows the same lock-then-save pattern and also disables its combo boxes and
    ''' butAddPreIImeRadKojiJeUpiPodUEvidenciju1.
    ''' </summary>
    Private Sub butSpremi2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi2.Click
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
        ' Only an empty txtDruMjestu is recolored to OldLace; one holding text keeps its current
        ' back color.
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

        ' Every page's controls are saved here, so edits still open on other pages are written
        ' too.
        Call SaveData()
    End Sub

    ''' <summary>
    ''' Page 3 uses the same pattern, and txtDrugo gets the same empty-field OldLace treatment as
    ''' txtDruMjestu.
    ''' </summary>
    Private Sub butSpremi3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi3.Click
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

        Call SaveData()
    End Sub

    Private Sub butSpremi4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi4.Click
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

        Call SaveData()
    End Sub

    ''' <summary>
    ''' Opens frmUpiRadnici as a non-modal MDI child filled from actProject.Radnici. DataChanged is
    ''' first parked in TempDataChanged and cleared; frmOzljBolIPorUTehProcesu_Enter restores it
    ''' when this form is entered again.
    ''' </summary>
    Private Sub butUcitaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUcitaj.Click
        TempDataChanged = DataChanged
        DataChanged = False

        Dim frmNew As New frmUpiRadnici
        frmNew.FillDataComboBox(actProject.Radnici)
        frmNew.MdiParent = MainForm
        frmNew.Show()
    End Sub

    ''' <summary>
    ''' Shared by butDodaj1 and butDodaj. It appends a record tagged with sOrgUnit, selects it in
    ''' MainForm and switches a page into edit mode.
    ''' </summary>
    Private Sub butDodaj1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj1.Click, butDodaj.Click
        ' A record is added only when actInput holds this tag. For any other value, the steps
        ' below still refill MainForm's combo and select its last entry.
        Select Case actInput
            Case "//Ozljede_bolesti_poremecaji"
                With actProject.OzljBolPoremecaji
                    .AddItem(New clsOzljBolPoremecaj With {.OrgJedinica = sOrgUnit})
                End With
        End Select

        ' Selecting the last index relies on the new record being listed last. For example, with
        ' three records listed, Count becomes 4, and index 3 goes into both iSelCombo and
        ' iSelOzljBolPorItem.
        With MainForm
            .FillItemsCombo()
            iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
            .cmbDescriptions.SelectedIndex = iSelCombo

            iSelOzljBolPorItem = iSelCombo
        End With

        ' sender is an Object, so .name is resolved late-bound under Option Strict Off. The
        ' button's name decides whether page 1 or page 4 is opened for editing through its
        ' Promijeni handler.
        If (sender.name = "butDodaj1") Then
            butPromijeni1_Click(sender, e)
        ElseIf (sender.name = "butDodaj") Then
            butPromijeni4_Click(sender, e)
        End If

        ' TryParse leaves iEviBroj at 0 when txtEviBroj is empty or not a number, and the check
        ' below treats that like any value of 0 or less.
        Dim iEviBroj As Integer
        Call Integer.TryParse(txtEviBroj.Text, iEviBroj)

        ' Page 1 is unlocked here only when no positive number is shown. With a positive number,
        ' page 1 keeps the state the Promijeni handler left it in.
        If iEviBroj <= 0 Then
            'Enable all textboxes on page 1
            txtPreIIme.ReadOnly = False
            rbMuski.Enabled = True
            rbZenski.Enabled = True
            txtDatRodenja.ReadOnly = False
            txtStvEviBroj.ReadOnly = False
            txtMjeRodenja.ReadOnly = False
            txtPreIAdresa.ReadOnly = False
            txtZanimanje.ReadOnly = False
            txtSkoSprema.ReadOnly = False
            txtStrObrazovanje.ReadOnly = False
            txtRadStaz.ReadOnly = False
            txtDjeOrganizacije.ReadOnly = False
            txtMjeRada.ReadOnly = False
            txtRadVriRadUSatima.ReadOnly = False
            rbDa1.Enabled = True
            rbNe1.Enabled = True
            txtDaNe1.ReadOnly = False
            rbDa2.Enabled = True
            rbNe2.Enabled = True
            txtDaNe2.ReadOnly = False
            rbDa3.Enabled = True
            rbNe3.Enabled = True
            txtDaNe3.ReadOnly = False
        End If

        ' This runs whatever iEviBroj holds, including 0 from a failed parse.
        actProject.OzljBolPoremecaji.SaveChanges(iEviBroj)
    End Sub

    ''' <summary>
    ''' Runs whenever the form becomes active, including on return from frmUpiRadnici. The previous
    ''' actInput is kept in oldInput, and this form's Tag becomes the active input before the
    ''' controls are refilled.
    ''' </summary>
    Private Sub frmOzljBolIPorUTehProcesu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        oldInput = actInput
        actInput = Me.Tag

        Call FillData()
        Call FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju1)
        Call FillComboBox_EviRadnici(cmbPreIImeRadKojiJeUpiPodUEvidenciju2)

        FillDogadajiCombo()

        ' DataChanged is restored only after all the refill calls, so the value parked by
        ' butUcitaj_Click is the one that remains. Clearing TempDataChanged means a later entry
        ' with no butUcitaj click in between restores False.
        DataChanged = TempDataChanged
        TempDataChanged = False

    End Sub

    ''' <summary>
    ''' The close is never cancelled here, because e.Cancel is not set.
    ''' </summary>
    Private Sub frmOzljBolIPorUTehProcesu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call BeforeSelectionChange()
    End Sub

    ''' <summary>
    ''' Clears the shared reference to this form once it has closed.
    ''' </summary>
    Private Sub frmOzljBolIPorUTehProcesu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormOzljBolPoremecaji = Nothing
    End Sub

    ''' <summary>
    ''' Copies every control on all four pages into the record at position txtEviBroj − 1 and stores
    ''' it back. It then clears DataChanged, resets the save-button colors, raises the change event
    ''' and persists the record. Returns True on success, and False when an error is caught or when
    ''' the early Exit Function leaves the default.
    ''' </summary>
    Public Function SaveData() As Boolean
        ' Any runtime error below, such as an index out of range or a failing setter, jumps to
        ' ErrHandler, which reports it and returns False.
        On Error GoTo ErrHandler
        Dim frmOzljBolPoremecaji As clsOzljBolPoremecaj
        Dim iEviBroj As Integer
        Call Integer.TryParse(txtEviBroj.Text, iEviBroj)
        If iEviBroj <= 0 Then Exit Function
        ' txtEviBroj is 1-based and the list is 0-based, so record number 1 is Item(0) and number
        ' 5 is Item(4).
        frmOzljBolPoremecaji = actProject.OzljBolPoremecaji.Item(iEviBroj - 1)
        With frmOzljBolPoremecaji
            .PreIIme = txtPreIIme.Text
            'Toggle Muski / Zenski
            Call Boolean.TryParse(rbMuski.Checked, .Muski)
            Call Boolean.TryParse(rbZenski.Checked, .Zenski)

            .DatRodenja = txtDatRodenja.Text
            .StvEviBroj = txtStvEviBroj.Text
            .MjeRodenja = txtMjeRodenja.Text
            .PreIAdresa = txtPreIAdresa.Text
            .Zanimanje = txtZanimanje.Text
            .SkoSprema = txtSkoSprema.Text


            .StrObrazovanje = txtStrObrazovanje.Text
            .RadStaz = txtRadStaz.Text
            .DjeOrganizacije = txtDjeOrganizacije.Text
            .MjeRada = txtMjeRada.Text
            .RadVriRadUSatima = txtRadVriRadUSatima.Text


            'Toggle da / ne
            Call Boolean.TryParse(rbDa1.Checked, .Da1)
            Call Boolean.TryParse(rbNe1.Checked, .Ne1)

            .DaNe1 = txtDaNe1.Text


            'Toggle da / ne
            Call Boolean.TryParse(rbDa2.Checked, .Da2)
            Call Boolean.TryParse(rbNe2.Checked, .Ne2)

            .DaNe2 = txtDaNe2.Text


            'Toggle da / ne
            Call Boolean.TryParse(rbDa3.Checked, .Da3)
            Call Boolean.TryParse(rbNe3.Checked, .Ne3)

            .DaNe3 = txtDaNe3.Text

            .PosKojiJeRadObaKadaJeOzlijeden = txtPosKojiJeRadObaKadaJeOzlijeden.Text
            .KolJeSatiRadRadKadaSeOzlijedio = txtKolJeSatiRadRadKadaSeOzlijedio.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa4.Checked, .Da4)
            Call Boolean.TryParse(rbNe4.Checked, .Ne4)

            .DaNe4 = txtDaNe4.Text


            'Toggle da / ne
            Call Boolean.TryParse(rbDa5.Checked, .Da5)
            Call Boolean.TryParse(rbNe5.Checked, .Ne5)

            .DaNe5 = txtDaNe5.Text

            .DatDanUTjeIDobaDanaKadaJeRadOzljeden = txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Text

            Call Boolean.TryParse(rbMjeObaPosOdnRadZadataka.Checked, .MjeObaPosOdnRadZadataka)
            Call Boolean.TryParse(rbPutuDoMjeRadaIObratno.Checked, .PutuDoMjeRadaIObratno)
            Call Boolean.TryParse(rbSluPutu.Checked, .SluPutu)
            Call Boolean.TryParse(rbDruMjestu.Checked, .DruMjestu)

            .txtDruMjestu = txtDruMjestu.Text

            .KolJeUkuOsoOzl = txtKolJeUkuOsoOzl.Text
            .KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove = txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Text
            .KolJeOsoTezeOzlijedeno = txtKolJeOsoTezeOzlijedeno.Text
            .KolJeOsoLakOzlijedeno = txtKolJeOsoLakOzlijedeno.Text
            .PriOzljede = txtPriOzljede.Text
            .OzlDioTijela = txtOzlDioTijela.Text
            .IzvOzljede = txtIzvOzljede.Text
            .NacNasOzljede = txtNacNasOzljede.Text
            .UzrOzljede = txtUzrOzljede.Text
            .TraNesRadZaRad = txtTraNesRadZaRad.Text
            .Datum1 = txtDatum1.Text
            .Mjesto1 = txtMjesto1.Text
            ' SelectedItem is Nothing when the combo box has no selection, and that Nothing is
            ' what gets stored.
            .PreIImeRadKojiJeUpiPodUEvidenciju1 = cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedItem
            .NazNadZdrUstIDatKadaJeUstDaJeRadObolio = txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Text
            .NazProBolPreZakOListiProBolesti = txtNazProBolPreZakOListiProBolesti.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa6.Checked, .Da6)
            Call Boolean.TryParse(rbNe6.Checked, .Ne6)

            .DaNe6 = txtDaNe6.Text


            .NazSteAgeUzrBolesti = txtNazSteAgeUzrBolesti.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa7.Checked, .Da7)
            Call Boolean.TryParse(rbNe7.Checked, .Ne7)

            .DaNe7 = txtDaNe7.Text


            'Toggle da / ne
            Call Boolean.TryParse(rbDa8.Checked, .Da8)
            Call Boolean.TryParse(rbNe8.Checked, .Ne8)

            .DaNe8 = txtDaNe8.Text


            Call Boolean.TryParse(rbProMjeRada.Checked, .ProMjeRada)
            Call Boolean.TryParse(rbUpuNaOporavak.Checked, .UpuNaOporavak)
            Call Boolean.TryParse(rbSkrRadVrijeme.Checked, .SkrRadVrijeme)
            Call Boolean.TryParse(rbLijecenje.Checked, .Lijecenje)
            Call Boolean.TryParse(rbDrugo.Checked, .Drugo)

            .txtDrugo = txtDrugo.Text
            .VriProNaMjeGdjeJeUstProBolest = txtVriProNaMjeGdjeJeUstProBolest.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa9.Checked, .Da9)
            Call Boolean.TryParse(rbNe9.Checked, .Ne9)

            .DaNe9 = txtDaNe9.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa10.Checked, .Da10)
            Call Boolean.TryParse(rbNe10.Checked, .Ne10)

            .DaNe10 = txtDaNe10.Text

            'Toggle da / ne
            Call Boolean.TryParse(rbDa11.Checked, .Da11)
            Call Boolean.TryParse(rbNe11.Checked, .Ne11)

            .DaNe11 = txtDaNe11.Text


            .SteAgeKojiSuBiliIznGraProVriPro = txtSteAgeKojiSuBiliIznGraProVriPro.Text
            'Toggle da / ne
            Call Boolean.TryParse(rbDa12.Checked, .Da12)
            Call Boolean.TryParse(rbNe12.Checked, .Ne12)

            .DaNe12 = txtDaNe12.Text

            .TraNesRadZaRadProBolesti = txtTraNesRadZaRadProBolesti.Text
            .Datum2 = txtDatum2.Text
            .Mjesto2 = txtMjesto2.Text
            .PreIImeRadKojiJeUpiPodUEvidenciju2 = cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedItem
            .DatPorUTehProcesu = txtDatPorUTehProcesu.Text
            .OpisDogadaja = txtOpisDogadaja.Text
            .Uzrok = txtUzrok.Text
            .Posljedice = txtPosljedice.Text
            .PodMjere = txtPodMjere.Text
            .VrsBolesti = txtVrsBolesti.Text
        End With

        actProject.OzljBolPoremecaji.Item(iEviBroj - 1) = frmOzljBolPoremecaji

        DataChanged = False
        ' Each save button takes the back color of a neighbouring button on its page, which drops
        ' any different color it had.
        butSpremi1.BackColor = butDodaj1.BackColor
        butSpremi2.BackColor = butPromijeni2.BackColor
        butSpremi3.BackColor = butPromijeni3.BackColor
        butSpremi4.BackColor = butPromijeni4.BackColor


        ' The event is passed the combo index iSelOzljBolPorItem, while SaveChanges below gets the
        ' 1-based iEviBroj.
        actProject.OzljBolPoremecaji.RaiseEvent_ActiveDataChanged(iSelOzljBolPorItem)
        actProject.OzljBolPoremecaji.SaveChanges(iEviBroj)
        ' IsChanged is set after a save even though DataChanged was just cleared, so the two flags
        ' track different things.
        IsChanged = True

        ' Returning here keeps a successful run from falling through into ErrHandler.
        Return True

' Reached only through On Error, and the message box title names this form. The butSpremi handlers
' discard the False result, so their pages stay locked after a failed save.
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function
End Class
