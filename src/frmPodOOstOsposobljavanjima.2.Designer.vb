Partial Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents gbPruPrvePomoci As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents gbProPreMjera As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBrojIsprave3 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents rbNeposredni As System.Windows.Forms.RadioButton
    Friend WithEvents rbPosIliOvlastenik As System.Windows.Forms.RadioButton
    Friend WithEvents gbOvlastenik As System.Windows.Forms.GroupBox
    Friend WithEvents gbPovjerenik As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents gbStrOsposobljavanje As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label

End Class
