Partial Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    Friend WithEvents butPromijeni1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMjesto1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents butAddPreIImeRadKojiJeUpiPodUEvidenciju1 As System.Windows.Forms.Button
    Friend WithEvents cmbPreIImeRadKojiJeUpiPodUEvidenciju1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtTraNesRadZaRad As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtUzrOzljede As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtNacNasOzljede As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtIzvOzljede As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtOzlDioTijela As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPriOzljede As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtKolJeOsoLakOzlijedeno As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtKolJeOsoTezeOzlijedeno As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtKolJeUkuOsoOzl As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDruMjestu As System.Windows.Forms.TextBox
    Friend WithEvents rbDruMjestu As System.Windows.Forms.RadioButton
    Friend WithEvents rbSluPutu As System.Windows.Forms.RadioButton
    Friend WithEvents rbMjeObaPosOdnRadZadataka As System.Windows.Forms.RadioButton
    Friend WithEvents rbPutuDoMjeRadaIObratno As System.Windows.Forms.RadioButton
    Friend WithEvents txtDatDanUTjeIDobaDanaKadaJeRadOzljeden As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDaNe5 As System.Windows.Forms.TextBox
    Friend WithEvents rbDa5 As System.Windows.Forms.RadioButton

End Class
