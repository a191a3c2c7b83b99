Partial Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtBroj As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbJasGovor As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRasBoja As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVidNaBlizinu As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVidNaDaljinu As System.Windows.Forms.CheckBox
    Friend WithEvents chkbDobSluh As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtKGGurTereta As System.Windows.Forms.TextBox
    Friend WithEvents txtKGPreTereta As System.Windows.Forms.TextBox
    Friend WithEvents txtKGDizTereta As System.Windows.Forms.TextBox
    Friend WithEvents chkbCucanje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUspStepenicama As System.Windows.Forms.CheckBox
    Friend WithEvents chkbDizTereta As System.Windows.Forms.CheckBox
    Friend WithEvents chkbPreTereta As System.Windows.Forms.CheckBox
    Friend WithEvents chkbGurTereta As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUspLjestvama As System.Windows.Forms.CheckBox
    Friend WithEvents chkbKlecanje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUPokretu As System.Windows.Forms.CheckBox
    Friend WithEvents chkbBalansiranje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbZakTrupa As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRadSjedeci As System.Windows.Forms.CheckBox
    Friend WithEvents chkbKombinirano As System.Windows.Forms.CheckBox
    Friend WithEvents chkbPodvlacenje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbUceSagibanje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRadStojeci As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents chkbMonotonija As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRitOdreden As System.Windows.Forms.CheckBox
    Friend WithEvents chkbBrziTemRada As System.Windows.Forms.CheckBox
    Friend WithEvents chkbRadiNaTraci As System.Windows.Forms.CheckBox
End Class
