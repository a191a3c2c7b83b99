Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents miDataSreRadaInsSorPoNazivu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataSreRadaInsSorPoSmjestaju As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miDataSreRadaSorPoSmjestaju As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miDataRadOkolis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataRadOkoSorPoNazivu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataRadOkoSorPoLokaciji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataProRokove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents splInfo As System.Windows.Forms.Splitter
    Friend WithEvents txtProvjera As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miDataSorPoOrgJedinici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbDogadaji As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbPriRadilista As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbOzljGodIzvjesce As System.Windows.Forms.ToolStripButton
    Friend WithEvents miDemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataRadBezOsposobljavanja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miPodRenumeriraj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbObrRA1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbZapOOsposobljenosti As System.Windows.Forms.ToolStripButton
    Friend WithEvents miDataRadTrazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbShoSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents miDataStrTrazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataVatApaTrazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataRadPrikazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataStrPrikazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDataVatApaPrikazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miDataIspRokove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbRokZaPonIspIPreglede As System.Windows.Forms.ToolStripButton
    Friend WithEvents timAutoReload As System.Windows.Forms.Timer
    Friend WithEvents timAutoSave As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miPodUciPodORadnicima As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodOStrojevima As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodOStrojevima2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodORadnicima3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciOrgStrukturu3 As System.Windows.Forms.ToolStripMenuItem

End Class
