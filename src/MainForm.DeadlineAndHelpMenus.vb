Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Data menu's "Provjeri rokove" group: each item checks its own group of records, the
    ''' group itself checks them all, with the days from txtProvjera, as tbbCheck does.
    ''' </summary>
    Private Sub miDataProRokove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataProRokove.Click, RadniciToolStripMenuItem.Click, StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem.Click, OstaliStrojeviIUređajiToolStripMenuItem.Click, InstalacijeToolStripMenuItem1.Click, VatrogasniAparatiToolStripMenuItem.Click, OkolisToolStripMenuItem.Click
        Dim sGroup As String = "sve"
        If sender Is RadniciToolStripMenuItem Then sGroup = "radnici"
        If sender Is StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem Then sGroup = "strojevi"
        If sender Is OstaliStrojeviIUređajiToolStripMenuItem Then sGroup = "ostalistrojevi"
        If sender Is InstalacijeToolStripMenuItem1 Then sGroup = "instalacije"
        If sender Is VatrogasniAparatiToolStripMenuItem Then sGroup = "aparati"
        If sender Is OkolisToolStripMenuItem Then sGroup = "okolis"

        Dim n As Integer
        Int32.TryParse(txtProvjera.Text, n)
        txtInfo.Text = ProvjeriRokove(n, sGroup)
        txtInfo.Visible = True
    End Sub

    ''' <summary>
    ''' Lists the workers without safe-work training and those without their other trainings.
    ''' </summary>
    Private Sub miDataRadBezOsposobljavanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataRadBezOsposobljavanja.Click
        txtInfo.Text = ProvjeriRadBezOspZaRadNaSigNacin() & vbNewLine & vbNewLine & ProvjeriRadBezOstOsposobljavanja()
        txtInfo.Visible = True
    End Sub

    ''' <summary>
    ''' "Ispiši rokove" prints the deadline summary, as the toolbar's tbbRokZaPonIspIPreglede does.
    ''' </summary>
    Private Sub miDataIspRokove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataIspRokove.Click
        CreateR()
    End Sub

    Private Sub miAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAbout.Click
        Dim frmAbout As New AboutBox
        frmAbout.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens the registration window; closing it without a valid code turns demo mode on.
    ''' </summary>
    Private Sub miShowAutorization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowAutorization.Click
        Dim frmRegister As New RegisterForm
        frmRegister.ShowDialog(Me)
    End Sub

End Class
