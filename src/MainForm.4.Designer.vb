Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents miPodUciOrgStrukturu2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodORadnicima4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciOrgStrukturu4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataUpuRA1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataUpuRA1SorPoNazivu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmDescription As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmSortByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHelpCreLicenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodORadnicimaRalvenix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodOStrojevimaRalvenix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciOrgStrukturuRalvenix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miShowAutorization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadniciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OstaliStrojeviIUređajiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstalacijeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VatrogasniAparatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OkolisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataOstStrTrazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataInsTrazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciZasSredstvaRalvenix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciLjePregledeRalvenix As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents stbbEK1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiEK1A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK1B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK1C As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK1D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stbbEK2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiEK2A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK2B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK2C As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK2D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stbbEK3 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiEK3A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK3B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK3C As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK3D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stbbEK4 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiEK4A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK4B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK4C As System.Windows.Forms.ToolStripMenuItem
End Class
