Partial Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkbRadiSaStrankama As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRadiSGrupom As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRadiSam As System.Windows.Forms.CheckBox
    Friend WithEvents chkbTerRad As System.Windows.Forms.CheckBox
    Friend WithEvents chkbNocRad As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUSmjenama As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents chkbUMokrom As System.Windows.Forms.CheckBox
    Friend WithEvents chkbPodVodom As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUVodi As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUJami As System.Windows.Forms.CheckBox
    Friend WithEvents chkbNaVisini As System.Windows.Forms.CheckBox
    Friend WithEvents chkbNaOtvorenom As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUZatvorenom As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani2 As System.Windows.Forms.Button
    Friend WithEvents butSpremi2 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni2 As System.Windows.Forms.Button
    Friend WithEvents chkbNeiZracenja As System.Windows.Forms.CheckBox
    Friend WithEvents chkbIonZracenja As System.Windows.Forms.CheckBox
    Friend WithEvents chkbPovIzlOzljedama As System.Windows.Forms.CheckBox
    Friend WithEvents chkbPovAtmTlak As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVibPoda As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVibStrIliAlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkbBuka As System.Windows.Forms.CheckBox
    Friend WithEvents chkbNisTemperatura As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVisVlaznost As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVisTemperatura As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkbPrasina As System.Windows.Forms.CheckBox
    Friend WithEvents txtBioStetnosti As System.Windows.Forms.TextBox
End Class
