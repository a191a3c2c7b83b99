Partial Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkbOpaOdPraTeParaIPlinova As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdEleStruje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbMehOpaPriTraIOdPada As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNe As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDatObaTeoProvjere As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents butAddTeoProObaJe As System.Windows.Forms.Button
    Friend WithEvents cmbTeoProObaJe As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rbNeprimjenjivo5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa7 As System.Windows.Forms.RadioButton
End Class
