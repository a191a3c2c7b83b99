' Puts the form's four record sections into edit mode and tracks unsaved changes in each of them.
' Each butPromijeniN click reads the record number from txtEviBroj and asks
' actProject.OzljBolPoremecaji whether that record is in use. If it is, the click reports the
' holder's user and host. If it is not, the click unlocks that section's controls, enables its
' butSpremiN and butOdustaniN, and calls MarkAsReadOnly. Shared change handlers then set the
' form-wide DataChanged flag and paint the section's butSpremiN SkyBlue, but only while
' actProject.InterMode is on and that save button is enabled. In sections two and three, the
' free-text boxes txtDruMjestu and txtDrugo follow their radio buttons rbDruMjestu and rbDrugo.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    Private Sub txtPreIIme_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtPreIIme.KeyDown, _
        txtMjeRodenja.KeyDown, _
        txtStvEviBroj.KeyDown, _
        rbMuski.KeyDown, _
        rbZenski.KeyDown, _
        txtPreIAdresa.KeyDown, _
        txtZanimanje.KeyDown, _
        txtSkoSprema.KeyDown, _
        txtStrObrazovanje.KeyDown, _
        txtRadStaz.KeyDown, _
        txtDjeOrganizacije.KeyDown, _
        txtMjeRada.KeyDown, _
        txtRadVriRadUSatima.KeyDown, _
        rbDa1.KeyDown, _
        rbNe1.KeyDown, _
        txtDaNe1.KeyDown, _
        rbDa2.KeyDown, _
        rbNe2.KeyDown, _
        txtDaNe2.KeyDown, _
        rbDa3.KeyDown, _
        rbNe3.KeyDown, _
        txtDaNe3.KeyDown

        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every text box and radio button of section one. Radio buttons report
    ''' through CheckedChanged, so moving the choice from rbMuski to rbZenski raises it once for
    ''' each button, with the same result both times.
    ''' </summary>
    Private Sub txtPreIIme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtPreIIme.TextChanged, _
        txtMjeRodenja.TextChanged, _
        txtStvEviBroj.TextChanged, _
        rbMuski.CheckedChanged, _
        rbZenski.CheckedChanged, _
        txtPreIAdresa.TextChanged, _
        txtZanimanje.TextChanged, _
        txtSkoSprema.TextChanged, _
        txtStrObrazovanje.TextChanged, _
        txtRadStaz.TextChanged, _
        txtDjeOrganizacije.TextChanged, _
        txtMjeRada.TextChanged, _
        txtRadVriRadUSatima.TextChanged, _
        rbDa1.CheckedChanged, _
        rbNe1.CheckedChanged, _
        txtDaNe1.TextChanged, _
        rbDa2.CheckedChanged, _
        rbNe2.CheckedChanged, _
        txtDaNe2.TextChanged, _
        rbDa3.CheckedChanged, _
        rbNe3.CheckedChanged, _
        txtDaNe3.TextChanged

        ' InterMode is tested first, so while it is off nothing is marked, even when butSpremi1 is
        ' enabled, and DataChanged keeps whatever value it had.
        If Not actProject.InterMode Then
            Exit Sub
        End If

        ' butSpremi1 is enabled by butPromijeni1_Click, so a change counts as unsaved only after
        ' section one has entered edit mode. DataChanged is shared by all four sections, so only
        ' the SkyBlue button shows which section changed.
        If butSpremi1.Enabled Then
            DataChanged = True
            butSpremi1.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtPosKojiJeRadObaKadaJeOzlijeden_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtPosKojiJeRadObaKadaJeOzlijeden.KeyDown, _
        txtKolJeSatiRadRadKadaSeOzlijedio.KeyDown, _
            rbDa4.KeyDown, _
            rbNe4.KeyDown, _
            txtDaNe4.KeyDown, _
            rbDa5.KeyDown, _
            rbNe5.KeyDown, _
            txtDaNe5.KeyDown, _
            txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.KeyDown, _
            rbMjeObaPosOdnRadZadataka.KeyDown, _
            rbPutuDoMjeRadaIObratno.KeyDown, _
            rbSluPutu.KeyDown, _
            rbDruMjestu.KeyDown, _
            txtDruMjestu.KeyDown, _
            txtKolJeUkuOsoOzl.KeyDown, _
        txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.KeyDown, _
        txtKolJeOsoTezeOzlijedeno.KeyDown, _
            txtKolJeOsoLakOzlijedeno.KeyDown, _
        txtPriOzljede.KeyDown, _
        txtOzlDioTijela.KeyDown, _
        txtIzvOzljede.KeyDown, _
            txtNacNasOzljede.KeyDown, _
        txtUzrOzljede.KeyDown, _
            txtTraNesRadZaRad.KeyDown, _
            txtMjesto1.KeyDown, _
            cmbPreIImeRadKojiJeUpiPodUEvidenciju1.KeyDown

        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' Covers section two, including the recorder combo box through SelectedIndexChanged. Besides
    ''' marking changes, it keeps txtDruMjestu in step with rbDruMjestu whenever any of these
    ''' controls changes.
    ''' </summary>
    Private Sub txtPosKojiJeRadObaKadaJeOzlijeden_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    txtPosKojiJeRadObaKadaJeOzlijeden.TextChanged, _
        txtKolJeSatiRadRadKadaSeOzlijedio.TextChanged, _
            rbDa4.CheckedChanged, _
            rbNe4.CheckedChanged, _
            txtDaNe4.TextChanged, _
            rbDa5.CheckedChanged, _
            rbNe5.CheckedChanged, _
            txtDaNe5.TextChanged, _
            txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.TextChanged, _
            rbMjeObaPosOdnRadZadataka.CheckedChanged, _
            rbPutuDoMjeRadaIObratno.CheckedChanged, _
            rbSluPutu.CheckedChanged, _
            rbDruMjestu.CheckedChanged, _
            txtDruMjestu.TextChanged, _
            txtKolJeUkuOsoOzl.TextChanged, _
        txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.TextChanged, _
        txtKolJeOsoTezeOzlijedeno.TextChanged, _
            txtKolJeOsoLakOzlijedeno.TextChanged, _
        txtPriOzljede.TextChanged, _
        txtOzlDioTijela.TextChanged, _
        txtIzvOzljede.TextChanged, _
            txtNacNasOzljede.TextChanged, _
        txtUzrOzljede.TextChanged, _
            txtTraNesRadZaRad.TextChanged, _
            txtMjesto1.TextChanged, _
       cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndexChanged

        ' butPromijeni2_Click disables butPromijeni2 when it opens the section for editing, so a
        ' disabled butPromijeni2 is read here as edit mode. In edit mode txtDruMjestu is writable,
        ' white and shows an I-beam only while rbDruMjestu is checked.
        If Not butPromijeni2.Enabled Then
            If rbDruMjestu.Checked Then
                txtDruMjestu.ReadOnly = False
                txtDruMjestu.BackColor = Color.White
                txtDruMjestu.Cursor = Cursors.IBeam

            Else
                ' Any other choice wipes and locks the box, so text typed for rbDruMjestu does not
                ' survive a switch to another radio button. Clearing it raises this handler again
                ' through txtDruMjestu.TextChanged, and that second pass takes the same branch.
                txtDruMjestu.Text = ""
                txtDruMjestu.ReadOnly = True
                txtDruMjestu.BackColor = Color.OldLace
                txtDruMjestu.Cursor = Cursors.No

            End If
        Else
            ' Outside edit mode the box is locked either way. Its text is kept when rbDruMjestu is
            ' checked, so a loaded value stays visible.
            If rbDruMjestu.Checked Then
                txtDruMjestu.ReadOnly = True
                txtDruMjestu.BackColor = Color.OldLace
                txtDruMjestu.Cursor = Cursors.No
            Else
                txtDruMjestu.Text = ""
                txtDruMjestu.ReadOnly = True
                txtDruMjestu.BackColor = Color.OldLace
                txtDruMjestu.Cursor = Cursors.No
            End If
        End If

        ' The txtDruMjestu layout above runs before this gate, so it is applied even when
        ' InterMode is off. Only the change marking depends on InterMode.
        If Not actProject.InterMode Then
            Exit Sub
        End If

        ' butSpremi2 is enabled by butPromijeni2_Click, so only changes made after section two
        ' entered edit mode mark DataChanged and colour the button.
        If butSpremi2.Enabled Then
            DataChanged = True
            butSpremi2.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Section three handler. It applies the same pattern as section two, but txtDrugo depends on
    ''' rbDrugo and the edit-mode test uses butPromijeni3. The rbDa9 to rbNe12 radio buttons, the
    ''' treatment radio buttons and txtVrsBolesti all mark butSpremi3 as well.
    ''' </summary>
    Private Sub txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.TextChanged, _
        rbDa6.CheckedChanged, _
        rbNe6.CheckedChanged, _
        txtDaNe6.TextChanged, _
        rbDa7.CheckedChanged, _
        rbNe7.CheckedChanged, _
        txtDaNe7.TextChanged, _
        rbDa8.CheckedChanged, _
        rbNe8.CheckedChanged, _
        txtDaNe8.TextChanged, _
        txtNazProBolPreZakOListiProBolesti.TextChanged, _
        txtNazSteAgeUzrBolesti.TextChanged, _
        txtDrugo.TextChanged, _
        txtVriProNaMjeGdjeJeUstProBolest.TextChanged, _
        txtSteAgeKojiSuBiliIznGraProVriPro.TextChanged, _
        txtTraNesRadZaRadProBolesti.TextChanged, _
        txtMjesto2.TextChanged, _
        cmbPreIImeRadKojiJeUpiPodUEvidenciju2.SelectedIndexChanged, _
    rbDa9.CheckedChanged, _
    rbNe9.CheckedChanged, _
    txtDaNe9.TextChanged, _
    rbDa10.CheckedChanged, _
    rbNe10.CheckedChanged, _
    txtDaNe10.TextChanged, _
    rbDa11.CheckedChanged, _
    rbNe11.CheckedChanged, _
    txtDaNe11.TextChanged, _
    rbDa12.CheckedChanged, _
    rbNe12.CheckedChanged, _
    txtDaNe12.TextChanged, _
    rbUpuNaOporavak.CheckedChanged, _
    rbLijecenje.CheckedChanged, _
    rbSkrRadVrijeme.CheckedChanged, _
    rbProMjeRada.CheckedChanged, _
    rbDrugo.CheckedChanged, _
    txtVrsBolesti.TextChanged

        ' butPromijeni3 is disabled by butPromijeni3_Click, so this branch is edit mode. There
        ' txtDrugo is writable only while rbDrugo is checked.
        If Not butPromijeni3.Enabled Then
            If rbDrugo.Checked Then
                txtDrugo.ReadOnly = False
                txtDrugo.BackColor = Color.White
                txtDrugo.Cursor = Cursors.IBeam
            Else
                ' Choosing any treatment radio button other than rbDrugo erases and locks
                ' txtDrugo. The clear re-raises this handler through txtDrugo.TextChanged, and
                ' that pass takes the same branch.
                txtDrugo.Text = ""
                txtDrugo.ReadOnly = True
                txtDrugo.BackColor = Color.OldLace
                txtDrugo.Cursor = Cursors.No
            End If
        Else
            ' Outside edit mode txtDrugo stays locked. When rbDrugo is checked its text is kept
            ' for display.
            If rbDrugo.Checked Then
                txtDrugo.ReadOnly = True
                txtDrugo.BackColor = Color.OldLace
                txtDrugo.Cursor = Cursors.No
            Else
                txtDrugo.Text = ""
                txtDrugo.ReadOnly = True
                txtDrugo.BackColor = Color.OldLace
                txtDrugo.Cursor = Cursors.No
            End If
        End If

        ' As in section two, the txtDrugo layout above is applied even when InterMode is off. Only
        ' the marking below is gated.
        If Not actProject.InterMode Then
            Exit Sub
        End If

        If butSpremi3.Enabled Then
            DataChanged = True
            butSpremi3.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Section four has no dependent text box, so its handler only does the InterMode and
    ''' butSpremi4 checks.
    ''' </summary>
    Private Sub txtDatPorUTehProcesu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtOpisDogadaja.TextChanged, _
        txtUzrok.TextChanged, _
        txtPosljedice.TextChanged, _
        txtPodMjere.TextChanged

        If Not actProject.InterMode Then
            Exit Sub
        End If

        ' butSpremi4 is enabled only by butPromijeni4_Click, so edits to these four boxes count as
        ' unsaved once section four is in edit mode.
        If butSpremi4.Enabled Then
            DataChanged = True
            butSpremi4.BackColor = Color.SkyBlue
        End If
    End Sub
    ''' <summary>
    ''' Opens section one for editing. The record number comes from txtEviBroj, and the click does
    ''' nothing beyond a message when that record is in use or the number is not positive.
    ''' </summary>
    Private Sub butPromijeni1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni1.Click
        Dim lgRv As Integer
        Dim lgBrojZapisa As Integer

        ' When this handler is called from code with Nothing as sender, BeforeSelectionChange is
        ' skipped. A real button click always runs it first.
        If Not sender Is Nothing Then
            BeforeSelectionChange()
        End If

        ' TryParse leaves lgBrojZapisa at 0 when the text is not a whole number. For example,
        ' "abc" gives 0 and "12" gives 12. Because True converts to -1, lgRv ends as 1 on success
        ' and 0 on failure.
        lgRv = -CBool(Integer.TryParse(txtEviBroj.Text, lgBrojZapisa))

        ' A number of 0 or less covers empty text, non-numeric text and negative values alike; all
        ' of them lead to the "Radnik nije odabran!" message.
        If lgBrojZapisa > 0 Then

            ' When the record is reported in use, the section stays locked and MarkAsReadOnly is
            ' not called for this record.
            If actProject.OzljBolPoremecaji.CheckIsInUse(lgBrojZapisa) Then
                Dim MASTER_SHARE As String
                Dim sMasterFileName As String
                Dim Pomocni As String
                Dim sHostName As String
                Dim sUserName As String

                ' The holder is read from the first *.obiputp file name found in the folder of
                ' FileName, split at the underscore and then at the dot. The message therefore
                ' expects names in the form host_user.obiputp.
                MASTER_SHARE = sbExtract(FileName, "\", True)           'putanja na direktorij
                sMasterFileName = Dir(MASTER_SHARE & "\*.obiputp")      'prvi file u tom direktoriju
                sHostName = sbExtract(sMasterFileName, "_", True)       'koji je host u pitanju
                Pomocni = sbExtract(sMasterFileName, "_", False)
                sUserName = sbExtract(Pomocni, ".", True)               'Koji je user u pitanju

                ' Exit Sub leaves every control and button of section one as it was, so the user
                ' can try again later.
                MsgBox("Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sHostName)
                Exit Sub
            Else

                ' Unlocks every section-one input, including txtDatRodenja, and enables the gender
                ' and yes/no radio buttons that were disabled while viewing.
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

                ' Focus goes to the first field so typing can start immediately.
                txtPreIIme.Focus()

                ' The I-beam cursor marks the boxes as editable. Radio buttons need no cursor
                ' change because enabling them is enough.
                txtPreIIme.Cursor = Cursors.IBeam
                txtDatRodenja.Cursor = Cursors.IBeam
                txtStvEviBroj.Cursor = Cursors.IBeam
                txtMjeRodenja.Cursor = Cursors.IBeam
                txtPreIAdresa.Cursor = Cursors.IBeam
                txtZanimanje.Cursor = Cursors.IBeam
                txtSkoSprema.Cursor = Cursors.IBeam
                txtStrObrazovanje.Cursor = Cursors.IBeam
                txtRadStaz.Cursor = Cursors.IBeam
                txtDjeOrganizacije.Cursor = Cursors.IBeam
                txtMjeRada.Cursor = Cursors.IBeam
                txtRadVriRadUSatima.Cursor = Cursors.IBeam
                txtDaNe1.Cursor = Cursors.IBeam
                txtDaNe2.Cursor = Cursors.IBeam
                txtDaNe3.Cursor = Cursors.IBeam

                ' Disabling butPromijeni1 and butDodaj1 stops a second edit or an add from
                ' starting while this edit is open. butUcitaj is enabled only in section one.
                butDodaj1.Enabled = False
                butPromijeni1.Enabled = False
                butUcitaj.Enabled = True
                butSpremi1.Enabled = True
                butOdustani1.Enabled = True

                ' This marks the same record number that CheckIsInUse has just cleared, and it is
                ' called only after the section has been unlocked.
                actProject.OzljBolPoremecaji.MarkAsReadOnly(lgBrojZapisa)

                ' butSpremi1 was enabled a few lines above, so this single-line If always runs
                ' both statements. Entering edit mode therefore marks the section as unsaved at
                ' once.
                If butSpremi1.Enabled Then DataChanged = True : butSpremi1.BackColor = Color.SkyBlue


            End If

        Else
            ' Reached for empty, non-numeric, zero or negative text in txtEviBroj.
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens section two for editing, with the same record check, lock message and MarkAsReadOnly
    ''' step as butPromijeni1_Click.
    ''' </summary>
    Private Sub butPromijeni2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni2.Click
        Dim lgRv As Integer
        Dim lgBrojZapisa As Integer

        If Not sender Is Nothing Then
            BeforeSelectionChange()
        End If

        lgRv = -CBool(Integer.TryParse(txtEviBroj.Text, lgBrojZapisa))

        If lgBrojZapisa > 0 Then

            If actProject.OzljBolPoremecaji.CheckIsInUse(lgBrojZapisa) Then
                Dim MASTER_SHARE As String
                Dim sMasterFileName As String
                Dim Pomocni As String
                Dim sHostName As String
                Dim sUserName As String

                MASTER_SHARE = sbExtract(FileName, "\", True)           'putanja na direktorij
                sMasterFileName = Dir(MASTER_SHARE & "\*.obiputp")      'prvi file u tom direktoriju
                sHostName = sbExtract(sMasterFileName, "_", True)       'koji je host u pitanju
                Pomocni = sbExtract(sMasterFileName, "_", False)
                sUserName = sbExtract(Pomocni, ".", True)               'Koji je user u pitanju

                MsgBox("Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sHostName)
                Exit Sub
            Else

                txtPosKojiJeRadObaKadaJeOzlijeden.ReadOnly = False
                txtKolJeSatiRadRadKadaSeOzlijedio.ReadOnly = False
                rbDa4.Enabled = True
                rbNe4.Enabled = True
                txtDaNe4.ReadOnly = False
                rbDa5.Enabled = True
                rbNe5.Enabled = True
                txtDaNe5.ReadOnly = False
                txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.ReadOnly = False
                rbMjeObaPosOdnRadZadataka.Enabled = True
                rbPutuDoMjeRadaIObratno.Enabled = True
                rbSluPutu.Enabled = True
                rbDruMjestu.Enabled = True
                ' The TextChanged handler only updates txtDruMjestu when an event fires. This step
                ' makes the box writable at once when rbDruMjestu was already checked in the
                ' loaded record.
                If rbDruMjestu.Checked Then
                    txtDruMjestu.ReadOnly = False
                    txtDruMjestu.BackColor = Color.White
                    txtDruMjestu.Cursor = Cursors.IBeam
                End If
                txtKolJeUkuOsoOzl.ReadOnly = False
                txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.ReadOnly = False
                txtKolJeOsoTezeOzlijedeno.ReadOnly = False
                txtKolJeOsoLakOzlijedeno.ReadOnly = False
                txtPriOzljede.ReadOnly = False
                txtOzlDioTijela.ReadOnly = False
                txtIzvOzljede.ReadOnly = False
                txtNacNasOzljede.ReadOnly = False
                txtUzrOzljede.ReadOnly = False
                txtTraNesRadZaRad.ReadOnly = False
                txtDatum1.ReadOnly = False
                txtMjesto1.ReadOnly = False

                ' The recorder combo box, its add button and the five lookup combo boxes are
                ' enabled here. They are controls, not text boxes, so they use Enabled instead of
                ' ReadOnly.
                cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = True
                butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = True
                cmbPriOzljede.Enabled = True
                cmbOzljDioTijela.Enabled = True
                cmbIzvOzljede.Enabled = True
                cmbNacNasOzljede.Enabled = True
                cmbUzrOzljede.Enabled = True

                txtPosKojiJeRadObaKadaJeOzlijeden.Cursor = Cursors.IBeam
                txtKolJeSatiRadRadKadaSeOzlijedio.Cursor = Cursors.IBeam
                txtDaNe4.Cursor = Cursors.IBeam
                txtDaNe5.Cursor = Cursors.IBeam
                txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Cursor = Cursors.IBeam
                txtKolJeUkuOsoOzl.Cursor = Cursors.IBeam
                txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Cursor = Cursors.IBeam
                txtKolJeOsoTezeOzlijedeno.Cursor = Cursors.IBeam
                txtKolJeOsoLakOzlijedeno.Cursor = Cursors.IBeam
                txtPriOzljede.Cursor = Cursors.IBeam
                txtOzlDioTijela.Cursor = Cursors.IBeam
                txtIzvOzljede.Cursor = Cursors.IBeam
                txtNacNasOzljede.Cursor = Cursors.IBeam
                txtUzrOzljede.Cursor = Cursors.IBeam
                txtTraNesRadZaRad.Cursor = Cursors.IBeam
                txtDatum1.Cursor = Cursors.IBeam
                txtMjesto1.Cursor = Cursors.IBeam

                ' Focus goes to the first field of section two.
                txtPosKojiJeRadObaKadaJeOzlijeden.Focus()

                ' Disabling butPromijeni2 is what the section-two TextChanged handler treats as
                ' edit mode, so this line switches txtDruMjestu to follow rbDruMjestu freely.
                butSpremi2.Enabled = True
                butOdustani2.Enabled = True
                butPromijeni2.Enabled = False

                ' Marks the record that CheckIsInUse has just reported free, after the section's
                ' controls are unlocked.
                actProject.OzljBolPoremecaji.MarkAsReadOnly(lgBrojZapisa)

                ' butSpremi2 was just enabled, so the flag is always set and the button turns
                ' SkyBlue as soon as editing starts.
                If butSpremi2.Enabled Then DataChanged = True : butSpremi2.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Opens section three for editing, using the same record number, in-use check and lock message
    ''' as the other butPromijeni handlers.
    ''' </summary>
    Private Sub butPromijeni3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni3.Click
        Dim lgRv As Integer
        Dim lgBrojZapisa As Integer

        If Not sender Is Nothing Then
            BeforeSelectionChange()
        End If

        lgRv = -CBool(Integer.TryParse(txtEviBroj.Text, lgBrojZapisa))

        If lgBrojZapisa > 0 Then

            If actProject.OzljBolPoremecaji.CheckIsInUse(lgBrojZapisa) Then
                Dim MASTER_SHARE As String
                Dim sMasterFileName As String
                Dim Pomocni As String
                Dim sHostName As String
                Dim sUserName As String

                MASTER_SHARE = sbExtract(FileName, "\", True)           'putanja na direktorij
                sMasterFileName = Dir(MASTER_SHARE & "\*.obiputp")      'prvi file u tom direktoriju
                sHostName = sbExtract(sMasterFileName, "_", True)       'koji je host u pitanju
                Pomocni = sbExtract(sMasterFileName, "_", False)
                sUserName = sbExtract(Pomocni, ".", True)               'Koji je user u pitanju

                MsgBox("Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sHostName)
                Exit Sub
            Else
                txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.ReadOnly = False
                txtNazProBolPreZakOListiProBolesti.ReadOnly = False
                rbDa6.Enabled = True
                rbNe6.Enabled = True
                txtDaNe6.ReadOnly = False
                txtNazSteAgeUzrBolesti.ReadOnly = False
                rbDa7.Enabled = True
                rbNe7.Enabled = True
                txtDaNe7.ReadOnly = False
                rbDa8.Enabled = True
                rbNe8.Enabled = True
                txtDaNe8.ReadOnly = False
                rbProMjeRada.Enabled = True
                rbUpuNaOporavak.Enabled = True
                rbSkrRadVrijeme.Enabled = True
                rbLijecenje.Enabled = True
                rbDrugo.Enabled = True
                ' When rbDrugo is already checked, txtDrugo is unlocked and turned white here,
                ' because the TextChanged handler would only do that on a later change event.
                If rbDrugo.Checked Then
                    txtDrugo.ReadOnly = False
                    txtDrugo.BackColor = Color.White
                    txtDrugo.Cursor = Cursors.IBeam
                End If
                txtVriProNaMjeGdjeJeUstProBolest.ReadOnly = False
                rbDa9.Enabled = True
                rbNe9.Enabled = True
                txtDaNe9.ReadOnly = False
                rbDa10.Enabled = True
                rbNe10.Enabled = True
                txtDaNe10.ReadOnly = False
                rbDa11.Enabled = True
                rbNe11.Enabled = True
                txtDaNe11.ReadOnly = False
                txtSteAgeKojiSuBiliIznGraProVriPro.ReadOnly = False
                rbDa12.Enabled = True
                rbNe12.Enabled = True
                txtDaNe12.ReadOnly = False
                txtTraNesRadZaRadProBolesti.ReadOnly = False
                txtDatum2.ReadOnly = False
                txtMjesto2.ReadOnly = False
                ' The recorder combo box and its add button for section three are enabled
                ' alongside the text fields.
                cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True
                butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = True
                txtVrsBolesti.ReadOnly = False

                txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Cursor = Cursors.IBeam
                txtNazProBolPreZakOListiProBolesti.Cursor = Cursors.IBeam
                txtDaNe6.Cursor = Cursors.IBeam
                txtNazSteAgeUzrBolesti.Cursor = Cursors.IBeam
                txtDaNe7.Cursor = Cursors.IBeam
                txtDaNe8.Cursor = Cursors.IBeam
                txtDrugo.Cursor = Cursors.IBeam
                txtVriProNaMjeGdjeJeUstProBolest.Cursor = Cursors.IBeam
                txtDaNe9.Cursor = Cursors.IBeam
                txtDaNe10.Cursor = Cursors.IBeam
                txtDaNe11.Cursor = Cursors.IBeam
                txtSteAgeKojiSuBiliIznGraProVriPro.Cursor = Cursors.IBeam
                txtDaNe12.Cursor = Cursors.IBeam
                txtTraNesRadZaRadProBolesti.Cursor = Cursors.IBeam
                txtDatum2.Cursor = Cursors.IBeam
                txtMjesto2.Cursor = Cursors.IBeam
                txtVrsBolesti.Cursor = Cursors.IBeam

                ' Focus goes to the first field of section three.
                txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Focus()

                ' Disabling butPromijeni3 puts the section-three TextChanged handler into its
                ' edit-mode branch for txtDrugo.
                butSpremi3.Enabled = True
                butOdustani3.Enabled = True
                butPromijeni3.Enabled = False

                ' Marks the record that CheckIsInUse has just cleared, after section three has
                ' been unlocked.
                actProject.OzljBolPoremecaji.MarkAsReadOnly(lgBrojZapisa)

                ' butSpremi3 was enabled just above, so section three is marked unsaved
                ' immediately.
                If butSpremi3.Enabled Then DataChanged = True : butSpremi3.BackColor = Color.SkyBlue
            End If
        Else
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Opens section four for editing after the same record check and lock message as the other
    ''' butPromijeni handlers.
    ''' </summary>
    Private Sub butPromijeni4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni4.Click
        Dim lgRv As Integer
        Dim lgBrojZapisa As Integer

        If Not sender Is Nothing Then
            BeforeSelectionChange()
        End If

        lgRv = -CBool(Integer.TryParse(txtEviBroj.Text, lgBrojZapisa))

        If lgBrojZapisa > 0 Then

            If actProject.OzljBolPoremecaji.CheckIsInUse(lgBrojZapisa) Then
                Dim MASTER_SHARE As String
                Dim sMasterFileName As String
                Dim Pomocni As String
                Dim sHostName As String
                Dim sUserName As String

                MASTER_SHARE = sbExtract(FileName, "\", True)           'putanja na direktorij
                sMasterFileName = Dir(MASTER_SHARE & "\*.obiputp")      'prvi file u tom direktoriju
                sHostName = sbExtract(sMasterFileName, "_", True)       'koji je host u pitanju
                Pomocni = sbExtract(sMasterFileName, "_", False)
                sUserName = sbExtract(Pomocni, ".", True)               'Koji je user u pitanju

                MsgBox("Forma je trenutno zauzeta od korisnika " & sUserName & " na računalu " & sHostName)
                Exit Sub
            Else

                ' Section four has only five text boxes, and all of them are unlocked here.
                txtDatPorUTehProcesu.ReadOnly = False
                txtOpisDogadaja.ReadOnly = False
                txtUzrok.ReadOnly = False
                txtPosljedice.ReadOnly = False
                txtPodMjere.ReadOnly = False

                txtDatPorUTehProcesu.Cursor = Cursors.IBeam
                txtOpisDogadaja.Cursor = Cursors.IBeam
                txtUzrok.Cursor = Cursors.IBeam
                txtPosljedice.Cursor = Cursors.IBeam
                txtPodMjere.Cursor = Cursors.IBeam

                ' Focus goes to the first box of section four.
                txtDatPorUTehProcesu.Focus()

                ' butSpremi4 must be enabled here, because the section-four TextChanged handler
                ' marks changes only while it is enabled.
                butSpremi4.Enabled = True
                butOdustani4.Enabled = True
                butPromijeni4.Enabled = False

                ' Marks the record that CheckIsInUse has just cleared, after the boxes are
                ' unlocked.
                actProject.OzljBolPoremecaji.MarkAsReadOnly(lgBrojZapisa)

                ' The condition is always true after the line above, so starting an edit already
                ' marks section four as unsaved.
                If butSpremi4.Enabled Then DataChanged = True : butSpremi4.BackColor = Color.SkyBlue
            End If

        Else
            ' Shown when txtEviBroj does not hold a positive whole number.
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

End Class
