Imports System.io
Imports System.Array
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.miOrganization = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShoOrgInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.miShoOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAddOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAddOrgSubUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miRenOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDelOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.miImpOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miData = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataProRokove = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadniciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OstaliStrojeviIUređajiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstalacijeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VatrogasniAparatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OkolisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDataRadBezOsposobljavanja = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataIspRokove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDataRadnici = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSorPoImenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSorPoOrgJedinici = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataRadTrazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataRadPrikazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRada = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaSorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaSorPoSmjestaju = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDataSreRadaStrIUreSPovOpasnostima = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSreRadaStrIUreSPoveOpaSorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSreRadaStrIUreSPoveOpaSorPoSmjestaju = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataStrTrazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataStrPrikazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaOstStrIUredaji = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaOstStrIUreSorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaOstStrIUreSorPoSmjestaju = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOstStrTrazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaInstalacije = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaInsSorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaInsSorPoSmjestaju = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataInsTrazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaVatAparati = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaVatApaSorPoOznaci = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataSreRadaVatApaSorPoSmjestaju = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataVatApaTrazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataVatApaPrikazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataRadOkolis = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataRadOkoSorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataRadOkoSorPoLokaciji = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataUpuRA1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataUpuRA1SorPoNazivu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDataOzljede = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOzljUciIzvor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOzljUciNacNastanka = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOzljUciUzroke = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOzljUciPriOzljede = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataOzljUciOzljDioTijela = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.miPodRenumeriraj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.miPodUciPodORadnicima = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodOStrojevima = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodOStrojevima2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciOrgStrukturu2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodORadnicima3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciOrgStrukturu3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodORadnicima4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciOrgStrukturu4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodORadnicimaRalvenix = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodOStrojevimaRalvenix = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciOrgStrukturuRalvenix = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciZasSredstvaRalvenix = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciLjePregledeRalvenix = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodORadnicimaSelnoNex = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPodUciPodORadnicimaGradskaGroblja = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWTileHorizontally = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWTileVertically = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.miUsersGuide = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.miShowAutorization = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelpCreLicenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tbbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tbbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbShoExplorer = New System.Windows.Forms.ToolStripButton()
        Me.tbbShoInfo = New System.Windows.Forms.ToolStripButton()
        Me.txtProvjera = New System.Windows.Forms.ToolStripTextBox()
        Me.tbbCheck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbShoHideOrgUnit = New System.Windows.Forms.ToolStripButton()
        Me.tbbAddOrgUnit = New System.Windows.Forms.ToolStripButton()
        Me.tbbAddOrgSubUnit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbDelOrgUnit = New System.Windows.Forms.ToolStripButton()
        Me.cmbIDs = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbDescriptions = New System.Windows.Forms.ToolStripComboBox()
        Me.tbbShoSearch = New System.Windows.Forms.ToolStripButton()
        Me.tbbRemItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbbEK1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiEK1A = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK1B = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK1C = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK1D = New System.Windows.Forms.ToolStripMenuItem()
        Me.stbbEK2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiEK2A = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK2B = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK2C = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK2D = New System.Windows.Forms.ToolStripMenuItem()
        Me.stbbEK3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiEK3A = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK3B = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK3C = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK3D = New System.Windows.Forms.ToolStripMenuItem()
        Me.stbbEK4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiEK4A = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK4B = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK4C = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK4D = New System.Windows.Forms.ToolStripMenuItem()
        Me.stbbEK5 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiEK5A = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK5B = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK5C = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEK5D = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbEviOspRadnika = New System.Windows.Forms.ToolStripButton()
        Me.tbbOsoZasSredstva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbEviStrUredajima = New System.Windows.Forms.ToolStripSplitButton()
        Me.tbbSU1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbSU2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbEviInstalacije = New System.Windows.Forms.ToolStripSplitButton()
        Me.tbbInstalacije1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbInstalacije2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbEviVA = New System.Windows.Forms.ToolStripButton()
        Me.tbbVARP = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiVARP1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVARP2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbVAPP = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiVAPP1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVAPP2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbVAKP = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiVAKP1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVAKP2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbEviOpaTvarima = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbEviTehProces = New System.Windows.Forms.ToolStripButton()
        Me.tbbOzljGodIzvjesce = New System.Windows.Forms.ToolStripButton()
        Me.tbbObrRA1 = New System.Windows.Forms.ToolStripButton()
        Me.tbbRokZaPonIspIPreglede = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbDogadaji = New System.Windows.Forms.ToolStripButton()
        Me.tbbPriRadilista = New System.Windows.Forms.ToolStripButton()
        Me.tbbZapOOsposobljenosti = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.panExplorer = New System.Windows.Forms.Panel()
        Me.fgExplorer = New System.Windows.Forms.TreeView()
        Me.ctmExplorer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmAddOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmAddOrgSubUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmRenOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmDelOrgUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtpMain = New System.Windows.Forms.DateTimePicker()
        Me.lblExpTree = New System.Windows.Forms.Label()
        Me.splOrgUnit = New System.Windows.Forms.Splitter()
        Me.trvDataExplorer = New System.Windows.Forms.TreeView()
        Me.lblDataExplorer = New System.Windows.Forms.Label()
        Me.ctmInstalacije = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InstalacijeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElektričnaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GromobranskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlinskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtupaničnaRasvjetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatičkiElektricitetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.splExplorer = New System.Windows.Forms.Splitter()
        Me.stsSelection = New System.Windows.Forms.StatusStrip()
        Me.lblOrgUnit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSelItem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.splInfo = New System.Windows.Forms.Splitter()
        Me.ctmDescription = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmSortByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.timMain = New System.Windows.Forms.Timer(Me.components)
        Me.imgToolbars = New System.Windows.Forms.ImageList(Me.components)
        Me.timAutoReload = New System.Windows.Forms.Timer(Me.components)
        Me.timAutoSave = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.panExplorer.SuspendLayout()
        Me.ctmExplorer.SuspendLayout()
        Me.ctmInstalacije.SuspendLayout()
        Me.stsSelection.SuspendLayout()
        Me.ctmDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miOrganization, Me.miData, Me.miWindow, Me.miHelp, Me.miDemo})
        Me.MenuStrip.MdiWindowListItem = Me.miWindow
        Me.MenuStrip.Name = "MenuStrip"
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFileNew, Me.miFileOpen, Me.ToolStripSeparator3, Me.miFileSave, Me.miFileSaveAs, Me.ToolStripSeparator4, Me.miFileExit, Me.ToolStripSeparator11})
        resources.ApplyResources(Me.miFile, "miFile")
        Me.miFile.Name = "miFile"
        '
        'miFileNew
        '
        resources.ApplyResources(Me.miFileNew, "miFileNew")
        Me.miFileNew.Name = "miFileNew"
        '
        'miFileOpen
        '
        resources.ApplyResources(Me.miFileOpen, "miFileOpen")
        Me.miFileOpen.Name = "miFileOpen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'miFileSave
        '
        resources.ApplyResources(Me.miFileSave, "miFileSave")
        Me.miFileSave.Name = "miFileSave"
        '
        'miFileSaveAs
        '
        Me.miFileSaveAs.Name = "miFileSaveAs"
        resources.ApplyResources(Me.miFileSaveAs, "miFileSaveAs")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'miFileExit
        '
        Me.miFileExit.Name = "miFileExit"
        resources.ApplyResources(Me.miFileExit, "miFileExit")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'miOrganization
        '
        Me.miOrganization.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowExplorer, Me.miShoOrgInfo, Me.ToolStripSeparator12, Me.miShoOrgUnit, Me.miAddOrgUnit, Me.miAddOrgSubUnit, Me.miRenOrgUnit, Me.miDelOrgUnit, Me.ToolStripSeparator7, Me.miImpOrgUnit})
        resources.ApplyResources(Me.miOrganization, "miOrganization")
        Me.miOrganization.Name = "miOrganization"
        '
        'miShowExplorer
        '
        Me.miShowExplorer.Checked = True
        Me.miShowExplorer.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.miShowExplorer, "miShowExplorer")
        Me.miShowExplorer.Name = "miShowExplorer"
        '
        'miShoOrgInfo
        '
        resources.ApplyResources(Me.miShoOrgInfo, "miShoOrgInfo")
        Me.miShoOrgInfo.Name = "miShoOrgInfo"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'miShoOrgUnit
        '
        Me.miShoOrgUnit.Checked = True
        Me.miShoOrgUnit.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.miShoOrgUnit, "miShoOrgUnit")
        Me.miShoOrgUnit.Name = "miShoOrgUnit"
        '
        'miAddOrgUnit
        '
        resources.ApplyResources(Me.miAddOrgUnit, "miAddOrgUnit")
        Me.miAddOrgUnit.Name = "miAddOrgUnit"
        '
        'miAddOrgSubUnit
        '
        resources.ApplyResources(Me.miAddOrgSubUnit, "miAddOrgSubUnit")
        Me.miAddOrgSubUnit.Name = "miAddOrgSubUnit"
        '
        'miRenOrgUnit
        '
        Me.miRenOrgUnit.Name = "miRenOrgUnit"
        resources.ApplyResources(Me.miRenOrgUnit, "miRenOrgUnit")
        '
        'miDelOrgUnit
        '
        resources.ApplyResources(Me.miDelOrgUnit, "miDelOrgUnit")
        Me.miDelOrgUnit.Name = "miDelOrgUnit"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'miImpOrgUnit
        '
        Me.miImpOrgUnit.Name = "miImpOrgUnit"
        resources.ApplyResources(Me.miImpOrgUnit, "miImpOrgUnit")
        '
        'miData
        '
        Me.miData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataProRokove, Me.ToolStripSeparator6, Me.miDataRadnici, Me.miDataSreRada, Me.miDataRadOkolis, Me.miDataUpuRA1, Me.ToolStripSeparator2, Me.miDataOzljede, Me.ToolStripSeparator20, Me.miPodRenumeriraj, Me.ToolStripSeparator22, Me.miPodUciPodORadnicima, Me.miPodUciPodOStrojevima, Me.miPodUciPodOStrojevima2, Me.miPodUciOrgStrukturu2, Me.miPodUciPodORadnicima3, Me.miPodUciOrgStrukturu3, Me.miPodUciPodORadnicima4, Me.miPodUciOrgStrukturu4, Me.miPodUciPodORadnicimaRalvenix, Me.miPodUciPodOStrojevimaRalvenix, Me.miPodUciOrgStrukturuRalvenix, Me.miPodUciZasSredstvaRalvenix, Me.miPodUciLjePregledeRalvenix, Me.miPodUciPodORadnicimaSelnoNex, Me.miPodUciPodORadnicimaGradskaGroblja})
        Me.miData.Name = "miData"
        resources.ApplyResources(Me.miData, "miData")
        '
        'miDataProRokove
        '
        Me.miDataProRokove.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadniciToolStripMenuItem, Me.StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem, Me.OstaliStrojeviIUređajiToolStripMenuItem, Me.InstalacijeToolStripMenuItem1, Me.VatrogasniAparatiToolStripMenuItem, Me.OkolisToolStripMenuItem, Me.ToolStripSeparator23, Me.miDataRadBezOsposobljavanja, Me.miDataIspRokove})
        Me.miDataProRokove.Name = "miDataProRokove"
        resources.ApplyResources(Me.miDataProRokove, "miDataProRokove")
        '
        'RadniciToolStripMenuItem
        '
        Me.RadniciToolStripMenuItem.Name = "RadniciToolStripMenuItem"
        resources.ApplyResources(Me.RadniciToolStripMenuItem, "RadniciToolStripMenuItem")
        '
        'StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem
        '
        Me.StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem.Name = "StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem"
        resources.ApplyResources(Me.StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem, "StrojeviIUređajiSPovećanimOpasnostimaToolStripMenuItem")
        '
        'OstaliStrojeviIUređajiToolStripMenuItem
        '
        Me.OstaliStrojeviIUređajiToolStripMenuItem.Name = "OstaliStrojeviIUređajiToolStripMenuItem"
        resources.ApplyResources(Me.OstaliStrojeviIUređajiToolStripMenuItem, "OstaliStrojeviIUređajiToolStripMenuItem")
        '
        'InstalacijeToolStripMenuItem1
        '
        Me.InstalacijeToolStripMenuItem1.Name = "InstalacijeToolStripMenuItem1"
        resources.ApplyResources(Me.InstalacijeToolStripMenuItem1, "InstalacijeToolStripMenuItem1")
        '
        'VatrogasniAparatiToolStripMenuItem
        '
        Me.VatrogasniAparatiToolStripMenuItem.Name = "VatrogasniAparatiToolStripMenuItem"
        resources.ApplyResources(Me.VatrogasniAparatiToolStripMenuItem, "VatrogasniAparatiToolStripMenuItem")
        '
        'OkolisToolStripMenuItem
        '
        Me.OkolisToolStripMenuItem.Name = "OkolisToolStripMenuItem"
        resources.ApplyResources(Me.OkolisToolStripMenuItem, "OkolisToolStripMenuItem")
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        '
        'miDataRadBezOsposobljavanja
        '
        Me.miDataRadBezOsposobljavanja.Name = "miDataRadBezOsposobljavanja"
        resources.ApplyResources(Me.miDataRadBezOsposobljavanja, "miDataRadBezOsposobljavanja")
        '
        'miDataIspRokove
        '
        Me.miDataIspRokove.Name = "miDataIspRokove"
        resources.ApplyResources(Me.miDataIspRokove, "miDataIspRokove")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'miDataRadnici
        '
        Me.miDataRadnici.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataSorPoImenu, Me.miDataSorPoOrgJedinici, Me.miDataRadTrazi, Me.miDataRadPrikazi})
        Me.miDataRadnici.Name = "miDataRadnici"
        resources.ApplyResources(Me.miDataRadnici, "miDataRadnici")
        '
        'miDataSorPoImenu
        '
        Me.miDataSorPoImenu.Name = "miDataSorPoImenu"
        resources.ApplyResources(Me.miDataSorPoImenu, "miDataSorPoImenu")
        '
        'miDataSorPoOrgJedinici
        '
        Me.miDataSorPoOrgJedinici.Name = "miDataSorPoOrgJedinici"
        resources.ApplyResources(Me.miDataSorPoOrgJedinici, "miDataSorPoOrgJedinici")
        '
        'miDataRadTrazi
        '
        Me.miDataRadTrazi.Name = "miDataRadTrazi"
        resources.ApplyResources(Me.miDataRadTrazi, "miDataRadTrazi")
        '
        'miDataRadPrikazi
        '
        Me.miDataRadPrikazi.Name = "miDataRadPrikazi"
        resources.ApplyResources(Me.miDataRadPrikazi, "miDataRadPrikazi")
        '
        'miDataSreRada
        '
        Me.miDataSreRada.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataSreRadaSorPoNazivu, Me.miDataSreRadaSorPoSmjestaju, Me.ToolStripSeparator5, Me.miDataSreRadaStrIUreSPovOpasnostima, Me.miDataSreRadaOstStrIUredaji, Me.miDataSreRadaInstalacije, Me.miDataSreRadaVatAparati})
        Me.miDataSreRada.Name = "miDataSreRada"
        resources.ApplyResources(Me.miDataSreRada, "miDataSreRada")
        '
        'miDataSreRadaSorPoNazivu
        '
        Me.miDataSreRadaSorPoNazivu.Name = "miDataSreRadaSorPoNazivu"
        resources.ApplyResources(Me.miDataSreRadaSorPoNazivu, "miDataSreRadaSorPoNazivu")
        '
        'miDataSreRadaSorPoSmjestaju
        '
        Me.miDataSreRadaSorPoSmjestaju.Name = "miDataSreRadaSorPoSmjestaju"
        resources.ApplyResources(Me.miDataSreRadaSorPoSmjestaju, "miDataSreRadaSorPoSmjestaju")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'miDataSreRadaStrIUreSPovOpasnostima
        '
        Me.miDataSreRadaStrIUreSPovOpasnostima.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSreRadaStrIUreSPoveOpaSorPoNazivu, Me.miSreRadaStrIUreSPoveOpaSorPoSmjestaju, Me.miDataStrTrazi, Me.miDataStrPrikazi})
        Me.miDataSreRadaStrIUreSPovOpasnostima.Name = "miDataSreRadaStrIUreSPovOpasnostima"
        resources.ApplyResources(Me.miDataSreRadaStrIUreSPovOpasnostima, "miDataSreRadaStrIUreSPovOpasnostima")
        '
        'miSreRadaStrIUreSPoveOpaSorPoNazivu
        '
        Me.miSreRadaStrIUreSPoveOpaSorPoNazivu.Name = "miSreRadaStrIUreSPoveOpaSorPoNazivu"
        resources.ApplyResources(Me.miSreRadaStrIUreSPoveOpaSorPoNazivu, "miSreRadaStrIUreSPoveOpaSorPoNazivu")
        '
        'miSreRadaStrIUreSPoveOpaSorPoSmjestaju
        '
        Me.miSreRadaStrIUreSPoveOpaSorPoSmjestaju.Name = "miSreRadaStrIUreSPoveOpaSorPoSmjestaju"
        resources.ApplyResources(Me.miSreRadaStrIUreSPoveOpaSorPoSmjestaju, "miSreRadaStrIUreSPoveOpaSorPoSmjestaju")
        '
        'miDataStrTrazi
        '
        Me.miDataStrTrazi.Name = "miDataStrTrazi"
        resources.ApplyResources(Me.miDataStrTrazi, "miDataStrTrazi")
        '
        'miDataStrPrikazi
        '
        Me.miDataStrPrikazi.Name = "miDataStrPrikazi"
        resources.ApplyResources(Me.miDataStrPrikazi, "miDataStrPrikazi")
        '
        'miDataSreRadaOstStrIUredaji
        '
        Me.miDataSreRadaOstStrIUredaji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataSreRadaOstStrIUreSorPoNazivu, Me.miDataSreRadaOstStrIUreSorPoSmjestaju, Me.miDataOstStrTrazi})
        Me.miDataSreRadaOstStrIUredaji.Name = "miDataSreRadaOstStrIUredaji"
        resources.ApplyResources(Me.miDataSreRadaOstStrIUredaji, "miDataSreRadaOstStrIUredaji")
        '
        'miDataSreRadaOstStrIUreSorPoNazivu
        '
        Me.miDataSreRadaOstStrIUreSorPoNazivu.Name = "miDataSreRadaOstStrIUreSorPoNazivu"
        resources.ApplyResources(Me.miDataSreRadaOstStrIUreSorPoNazivu, "miDataSreRadaOstStrIUreSorPoNazivu")
        '
        'miDataSreRadaOstStrIUreSorPoSmjestaju
        '
        Me.miDataSreRadaOstStrIUreSorPoSmjestaju.Name = "miDataSreRadaOstStrIUreSorPoSmjestaju"
        resources.ApplyResources(Me.miDataSreRadaOstStrIUreSorPoSmjestaju, "miDataSreRadaOstStrIUreSorPoSmjestaju")
        '
        'miDataOstStrTrazi
        '
        Me.miDataOstStrTrazi.Name = "miDataOstStrTrazi"
        resources.ApplyResources(Me.miDataOstStrTrazi, "miDataOstStrTrazi")
        '
        'miDataSreRadaInstalacije
        '
        Me.miDataSreRadaInstalacije.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataSreRadaInsSorPoNazivu, Me.miDataSreRadaInsSorPoSmjestaju, Me.miDataInsTrazi})
        Me.miDataSreRadaInstalacije.Name = "miDataSreRadaInstalacije"
        resources.ApplyResources(Me.miDataSreRadaInstalacije, "miDataSreRadaInstalacije")
        '
        'miDataSreRadaInsSorPoNazivu
        '
        Me.miDataSreRadaInsSorPoNazivu.Name = "miDataSreRadaInsSorPoNazivu"
        resources.ApplyResources(Me.miDataSreRadaInsSorPoNazivu, "miDataSreRadaInsSorPoNazivu")
        '
        'miDataSreRadaInsSorPoSmjestaju
        '
        Me.miDataSreRadaInsSorPoSmjestaju.Name = "miDataSreRadaInsSorPoSmjestaju"
        resources.ApplyResources(Me.miDataSreRadaInsSorPoSmjestaju, "miDataSreRadaInsSorPoSmjestaju")
        '
        'miDataInsTrazi
        '
        Me.miDataInsTrazi.Name = "miDataInsTrazi"
        resources.ApplyResources(Me.miDataInsTrazi, "miDataInsTrazi")
        '
        'miDataSreRadaVatAparati
        '
        Me.miDataSreRadaVatAparati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataSreRadaVatApaSorPoOznaci, Me.miDataSreRadaVatApaSorPoSmjestaju, Me.miDataVatApaTrazi, Me.miDataVatApaPrikazi})
        Me.miDataSreRadaVatAparati.Name = "miDataSreRadaVatAparati"
        resources.ApplyResources(Me.miDataSreRadaVatAparati, "miDataSreRadaVatAparati")
        '
        'miDataSreRadaVatApaSorPoOznaci
        '
        Me.miDataSreRadaVatApaSorPoOznaci.Name = "miDataSreRadaVatApaSorPoOznaci"
        resources.ApplyResources(Me.miDataSreRadaVatApaSorPoOznaci, "miDataSreRadaVatApaSorPoOznaci")
        '
        'miDataSreRadaVatApaSorPoSmjestaju
        '
        Me.miDataSreRadaVatApaSorPoSmjestaju.Name = "miDataSreRadaVatApaSorPoSmjestaju"
        resources.ApplyResources(Me.miDataSreRadaVatApaSorPoSmjestaju, "miDataSreRadaVatApaSorPoSmjestaju")
        '
        'miDataVatApaTrazi
        '
        Me.miDataVatApaTrazi.Name = "miDataVatApaTrazi"
        resources.ApplyResources(Me.miDataVatApaTrazi, "miDataVatApaTrazi")
        '
        'miDataVatApaPrikazi
        '
        Me.miDataVatApaPrikazi.Name = "miDataVatApaPrikazi"
        resources.ApplyResources(Me.miDataVatApaPrikazi, "miDataVatApaPrikazi")
        '
        'miDataRadOkolis
        '
        Me.miDataRadOkolis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataRadOkoSorPoNazivu, Me.miDataRadOkoSorPoLokaciji})
        Me.miDataRadOkolis.Name = "miDataRadOkolis"
        resources.ApplyResources(Me.miDataRadOkolis, "miDataRadOkolis")
        '
        'miDataRadOkoSorPoNazivu
        '
        Me.miDataRadOkoSorPoNazivu.Name = "miDataRadOkoSorPoNazivu"
        resources.ApplyResources(Me.miDataRadOkoSorPoNazivu, "miDataRadOkoSorPoNazivu")
        '
        'miDataRadOkoSorPoLokaciji
        '
        Me.miDataRadOkoSorPoLokaciji.Name = "miDataRadOkoSorPoLokaciji"
        resources.ApplyResources(Me.miDataRadOkoSorPoLokaciji, "miDataRadOkoSorPoLokaciji")
        '
        'miDataUpuRA1
        '
        Me.miDataUpuRA1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataUpuRA1SorPoNazivu})
        Me.miDataUpuRA1.Name = "miDataUpuRA1"
        resources.ApplyResources(Me.miDataUpuRA1, "miDataUpuRA1")
        '
        'miDataUpuRA1SorPoNazivu
        '
        Me.miDataUpuRA1SorPoNazivu.Name = "miDataUpuRA1SorPoNazivu"
        resources.ApplyResources(Me.miDataUpuRA1SorPoNazivu, "miDataUpuRA1SorPoNazivu")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'miDataOzljede
        '
        Me.miDataOzljede.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDataOzljUciIzvor, Me.miDataOzljUciNacNastanka, Me.miDataOzljUciUzroke, Me.miDataOzljUciPriOzljede, Me.miDataOzljUciOzljDioTijela})
        Me.miDataOzljede.Name = "miDataOzljede"
        resources.ApplyResources(Me.miDataOzljede, "miDataOzljede")
        '
        'miDataOzljUciIzvor
        '
        Me.miDataOzljUciIzvor.Name = "miDataOzljUciIzvor"
        resources.ApplyResources(Me.miDataOzljUciIzvor, "miDataOzljUciIzvor")
        '
        'miDataOzljUciNacNastanka
        '
        Me.miDataOzljUciNacNastanka.Name = "miDataOzljUciNacNastanka"
        resources.ApplyResources(Me.miDataOzljUciNacNastanka, "miDataOzljUciNacNastanka")
        '
        'miDataOzljUciUzroke
        '
        Me.miDataOzljUciUzroke.Name = "miDataOzljUciUzroke"
        resources.ApplyResources(Me.miDataOzljUciUzroke, "miDataOzljUciUzroke")
        '
        'miDataOzljUciPriOzljede
        '
        Me.miDataOzljUciPriOzljede.Name = "miDataOzljUciPriOzljede"
        resources.ApplyResources(Me.miDataOzljUciPriOzljede, "miDataOzljUciPriOzljede")
        '
        'miDataOzljUciOzljDioTijela
        '
        Me.miDataOzljUciOzljDioTijela.Name = "miDataOzljUciOzljDioTijela"
        resources.ApplyResources(Me.miDataOzljUciOzljDioTijela, "miDataOzljUciOzljDioTijela")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'miPodRenumeriraj
        '
        Me.miPodRenumeriraj.Name = "miPodRenumeriraj"
        resources.ApplyResources(Me.miPodRenumeriraj, "miPodRenumeriraj")
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        '
        'miPodUciPodORadnicima
        '
        Me.miPodUciPodORadnicima.Name = "miPodUciPodORadnicima"
        resources.ApplyResources(Me.miPodUciPodORadnicima, "miPodUciPodORadnicima")
        '
        'miPodUciPodOStrojevima
        '
        Me.miPodUciPodOStrojevima.Name = "miPodUciPodOStrojevima"
        resources.ApplyResources(Me.miPodUciPodOStrojevima, "miPodUciPodOStrojevima")
        '
        'miPodUciPodOStrojevima2
        '
        Me.miPodUciPodOStrojevima2.Name = "miPodUciPodOStrojevima2"
        resources.ApplyResources(Me.miPodUciPodOStrojevima2, "miPodUciPodOStrojevima2")
        '
        'miPodUciOrgStrukturu2
        '
        Me.miPodUciOrgStrukturu2.Name = "miPodUciOrgStrukturu2"
        resources.ApplyResources(Me.miPodUciOrgStrukturu2, "miPodUciOrgStrukturu2")
        '
        'miPodUciPodORadnicima3
        '
        Me.miPodUciPodORadnicima3.Name = "miPodUciPodORadnicima3"
        resources.ApplyResources(Me.miPodUciPodORadnicima3, "miPodUciPodORadnicima3")
        '
        'miPodUciOrgStrukturu3
        '
        Me.miPodUciOrgStrukturu3.Name = "miPodUciOrgStrukturu3"
        resources.ApplyResources(Me.miPodUciOrgStrukturu3, "miPodUciOrgStrukturu3")
        '
        'miPodUciPodORadnicima4
        '
        Me.miPodUciPodORadnicima4.Name = "miPodUciPodORadnicima4"
        resources.ApplyResources(Me.miPodUciPodORadnicima4, "miPodUciPodORadnicima4")
        '
        'miPodUciOrgStrukturu4
        '
        Me.miPodUciOrgStrukturu4.Name = "miPodUciOrgStrukturu4"
        resources.ApplyResources(Me.miPodUciOrgStrukturu4, "miPodUciOrgStrukturu4")
        '
        'miPodUciPodORadnicimaRalvenix
        '
        Me.miPodUciPodORadnicimaRalvenix.Name = "miPodUciPodORadnicimaRalvenix"
        resources.ApplyResources(Me.miPodUciPodORadnicimaRalvenix, "miPodUciPodORadnicimaRalvenix")
        '
        'miPodUciPodOStrojevimaRalvenix
        '
        Me.miPodUciPodOStrojevimaRalvenix.Name = "miPodUciPodOStrojevimaRalvenix"
        resources.ApplyResources(Me.miPodUciPodOStrojevimaRalvenix, "miPodUciPodOStrojevimaRalvenix")
        '
        'miPodUciOrgStrukturuRalvenix
        '
        Me.miPodUciOrgStrukturuRalvenix.Name = "miPodUciOrgStrukturuRalvenix"
        resources.ApplyResources(Me.miPodUciOrgStrukturuRalvenix, "miPodUciOrgStrukturuRalvenix")
        '
        'miPodUciZasSredstvaRalvenix
        '
        Me.miPodUciZasSredstvaRalvenix.Name = "miPodUciZasSredstvaRalvenix"
        resources.ApplyResources(Me.miPodUciZasSredstvaRalvenix, "miPodUciZasSredstvaRalvenix")
        '
        'miPodUciLjePregledeRalvenix
        '
        Me.miPodUciLjePregledeRalvenix.Name = "miPodUciLjePregledeRalvenix"
        resources.ApplyResources(Me.miPodUciLjePregledeRalvenix, "miPodUciLjePregledeRalvenix")
        '
        'miPodUciPodORadnicimaSelnoNex
        '
        Me.miPodUciPodORadnicimaSelnoNex.Name = "miPodUciPodORadnicimaSelnoNex"
        resources.ApplyResources(Me.miPodUciPodORadnicimaSelnoNex, "miPodUciPodORadnicimaSelnoNex")
        '
        'miPodUciPodORadnicimaGradskaGroblja
        '
        Me.miPodUciPodORadnicimaGradskaGroblja.Name = "miPodUciPodORadnicimaGradskaGroblja"
        resources.ApplyResources(Me.miPodUciPodORadnicimaGradskaGroblja, "miPodUciPodORadnicimaGradskaGroblja")
        '
        'miWindow
        '
        Me.miWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miWTileHorizontally, Me.miWTileVertically, Me.miWCascade})
        resources.ApplyResources(Me.miWindow, "miWindow")
        Me.miWindow.Name = "miWindow"
        '
        'miWTileHorizontally
        '
        Me.miWTileHorizontally.Name = "miWTileHorizontally"
        resources.ApplyResources(Me.miWTileHorizontally, "miWTileHorizontally")
        '
        'miWTileVertically
        '
        Me.miWTileVertically.Name = "miWTileVertically"
        resources.ApplyResources(Me.miWTileVertically, "miWTileVertically")
        '
        'miWCascade
        '
        Me.miWCascade.Name = "miWCascade"
        resources.ApplyResources(Me.miWCascade, "miWCascade")
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miUsersGuide, Me.ToolStripSeparator8, Me.miShowAutorization, Me.miAbout, Me.miHelpCreLicenses, Me.TestToolStripMenuItem})
        resources.ApplyResources(Me.miHelp, "miHelp")
        Me.miHelp.Name = "miHelp"
        '
        'miUsersGuide
        '
        resources.ApplyResources(Me.miUsersGuide, "miUsersGuide")
        Me.miUsersGuide.Name = "miUsersGuide"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'miShowAutorization
        '
        Me.miShowAutorization.Name = "miShowAutorization"
        resources.ApplyResources(Me.miShowAutorization, "miShowAutorization")
        '
        'miAbout
        '
        resources.ApplyResources(Me.miAbout, "miAbout")
        Me.miAbout.Name = "miAbout"
        '
        'miHelpCreLicenses
        '
        Me.miHelpCreLicenses.Name = "miHelpCreLicenses"
        resources.ApplyResources(Me.miHelpCreLicenses, "miHelpCreLicenses")
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        resources.ApplyResources(Me.TestToolStripMenuItem, "TestToolStripMenuItem")
        '
        'miDemo
        '
        Me.miDemo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.miDemo.Name = "miDemo"
        resources.ApplyResources(Me.miDemo, "miDemo")
        '
        'ToolStrip
        '
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbOpen, Me.tbbSave, Me.ToolStripSeparator1, Me.tbbShoExplorer, Me.tbbShoInfo, Me.txtProvjera, Me.tbbCheck, Me.ToolStripSeparator13, Me.tbbShoHideOrgUnit, Me.tbbAddOrgUnit, Me.tbbAddOrgSubUnit, Me.ToolStripSeparator14, Me.tbbDelOrgUnit, Me.cmbIDs, Me.cmbDescriptions, Me.tbbShoSearch, Me.tbbRemItem, Me.ToolStripSeparator10, Me.stbbEK1, Me.stbbEK2, Me.stbbEK3, Me.stbbEK4, Me.stbbEK5, Me.tbbEviOspRadnika, Me.tbbOsoZasSredstva, Me.ToolStripSeparator17, Me.tbbEviStrUredajima, Me.ToolStripSeparator16, Me.tbbEviInstalacije, Me.ToolStripSeparator9, Me.tbbEviVA, Me.tbbVARP, Me.tbbVAPP, Me.tbbVAKP, Me.ToolStripSeparator18, Me.tbbEviOpaTvarima, Me.ToolStripSeparator21, Me.tbbEviTehProces, Me.tbbOzljGodIzvjesce, Me.tbbObrRA1, Me.tbbRokZaPonIspIPreglede, Me.ToolStripSeparator15, Me.tbbDogadaji, Me.tbbPriRadilista, Me.tbbZapOOsposobljenosti, Me.ToolStripSeparator19, Me.tbbHelp})
        Me.ToolStrip.Name = "ToolStrip"
        '
        'tbbOpen
        '
        Me.tbbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbOpen, "tbbOpen")
        Me.tbbOpen.Name = "tbbOpen"
        '
        'tbbSave
        '
        Me.tbbSave.BackColor = System.Drawing.SystemColors.Control
        Me.tbbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbSave, "tbbSave")
        Me.tbbSave.Name = "tbbSave"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tbbShoExplorer
        '
        Me.tbbShoExplorer.Checked = True
        Me.tbbShoExplorer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbbShoExplorer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbShoExplorer, "tbbShoExplorer")
        Me.tbbShoExplorer.Name = "tbbShoExplorer"
        '
        'tbbShoInfo
        '
        Me.tbbShoInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbShoInfo, "tbbShoInfo")
        Me.tbbShoInfo.Name = "tbbShoInfo"
        '
        'txtProvjera
        '
        Me.txtProvjera.Name = "txtProvjera"
        resources.ApplyResources(Me.txtProvjera, "txtProvjera")
        '
        'tbbCheck
        '
        Me.tbbCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbCheck, "tbbCheck")
        Me.tbbCheck.Name = "tbbCheck"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'tbbShoHideOrgUnit
        '
        Me.tbbShoHideOrgUnit.Checked = True
        Me.tbbShoHideOrgUnit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbbShoHideOrgUnit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbShoHideOrgUnit, "tbbShoHideOrgUnit")
        Me.tbbShoHideOrgUnit.Name = "tbbShoHideOrgUnit"
        '
        'tbbAddOrgUnit
        '
        Me.tbbAddOrgUnit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbAddOrgUnit, "tbbAddOrgUnit")
        Me.tbbAddOrgUnit.Name = "tbbAddOrgUnit"
        '
        'tbbAddOrgSubUnit
        '
        Me.tbbAddOrgSubUnit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbAddOrgSubUnit, "tbbAddOrgSubUnit")
        Me.tbbAddOrgSubUnit.Name = "tbbAddOrgSubUnit"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'tbbDelOrgUnit
        '
        Me.tbbDelOrgUnit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbDelOrgUnit, "tbbDelOrgUnit")
        Me.tbbDelOrgUnit.Name = "tbbDelOrgUnit"
        '
        'cmbIDs
        '
        Me.cmbIDs.BackColor = System.Drawing.Color.LightGreen
        resources.ApplyResources(Me.cmbIDs, "cmbIDs")
        Me.cmbIDs.Name = "cmbIDs"
        '
        'cmbDescriptions
        '
        resources.ApplyResources(Me.cmbDescriptions, "cmbDescriptions")
        Me.cmbDescriptions.Name = "cmbDescriptions"
        '
        'tbbShoSearch
        '
        Me.tbbShoSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbShoSearch, "tbbShoSearch")
        Me.tbbShoSearch.Name = "tbbShoSearch"
        '
        'tbbRemItem
        '
        Me.tbbRemItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbRemItem, "tbbRemItem")
        Me.tbbRemItem.Name = "tbbRemItem"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'stbbEK1
        '
        Me.stbbEK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbbEK1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEK1A, Me.tsmiEK1B, Me.tsmiEK1C, Me.tsmiEK1D})
        resources.ApplyResources(Me.stbbEK1, "stbbEK1")
        Me.stbbEK1.Name = "stbbEK1"
        '
        'tsmiEK1A
        '
        Me.tsmiEK1A.Checked = True
        Me.tsmiEK1A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiEK1A.Name = "tsmiEK1A"
        resources.ApplyResources(Me.tsmiEK1A, "tsmiEK1A")
        '
        'tsmiEK1B
        '
        Me.tsmiEK1B.Name = "tsmiEK1B"
        resources.ApplyResources(Me.tsmiEK1B, "tsmiEK1B")
        '
        'tsmiEK1C
        '
        Me.tsmiEK1C.Name = "tsmiEK1C"
        resources.ApplyResources(Me.tsmiEK1C, "tsmiEK1C")
        '
        'tsmiEK1D
        '
        Me.tsmiEK1D.Name = "tsmiEK1D"
        resources.ApplyResources(Me.tsmiEK1D, "tsmiEK1D")
        '
        'stbbEK2
        '
        Me.stbbEK2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbbEK2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEK2A, Me.tsmiEK2B, Me.tsmiEK2C, Me.tsmiEK2D})
        resources.ApplyResources(Me.stbbEK2, "stbbEK2")
        Me.stbbEK2.Name = "stbbEK2"
        '
        'tsmiEK2A
        '
        Me.tsmiEK2A.Checked = True
        Me.tsmiEK2A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiEK2A.Name = "tsmiEK2A"
        resources.ApplyResources(Me.tsmiEK2A, "tsmiEK2A")
        '
        'tsmiEK2B
        '
        Me.tsmiEK2B.Name = "tsmiEK2B"
        resources.ApplyResources(Me.tsmiEK2B, "tsmiEK2B")
        '
        'tsmiEK2C
        '
        Me.tsmiEK2C.Name = "tsmiEK2C"
        resources.ApplyResources(Me.tsmiEK2C, "tsmiEK2C")
        '
        'tsmiEK2D
        '
        Me.tsmiEK2D.Name = "tsmiEK2D"
        resources.ApplyResources(Me.tsmiEK2D, "tsmiEK2D")
        '
        'stbbEK3
        '
        Me.stbbEK3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbbEK3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEK3A, Me.tsmiEK3B, Me.tsmiEK3C, Me.tsmiEK3D})
        resources.ApplyResources(Me.stbbEK3, "stbbEK3")
        Me.stbbEK3.Name = "stbbEK3"
        '
        'tsmiEK3A
        '
        Me.tsmiEK3A.Checked = True
        Me.tsmiEK3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiEK3A.Name = "tsmiEK3A"
        resources.ApplyResources(Me.tsmiEK3A, "tsmiEK3A")
        '
        'tsmiEK3B
        '
        Me.tsmiEK3B.Name = "tsmiEK3B"
        resources.ApplyResources(Me.tsmiEK3B, "tsmiEK3B")
        '
        'tsmiEK3C
        '
        Me.tsmiEK3C.Name = "tsmiEK3C"
        resources.ApplyResources(Me.tsmiEK3C, "tsmiEK3C")
        '
        'tsmiEK3D
        '
        Me.tsmiEK3D.Name = "tsmiEK3D"
        resources.ApplyResources(Me.tsmiEK3D, "tsmiEK3D")
        '
        'stbbEK4
        '
        Me.stbbEK4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbbEK4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEK4A, Me.tsmiEK4B, Me.tsmiEK4C, Me.tsmiEK4D})
        resources.ApplyResources(Me.stbbEK4, "stbbEK4")
        Me.stbbEK4.Name = "stbbEK4"
        '
        'tsmiEK4A
        '
        Me.tsmiEK4A.Checked = True
        Me.tsmiEK4A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiEK4A.Name = "tsmiEK4A"
        resources.ApplyResources(Me.tsmiEK4A, "tsmiEK4A")
        '
        'tsmiEK4B
        '
        Me.tsmiEK4B.Name = "tsmiEK4B"
        resources.ApplyResources(Me.tsmiEK4B, "tsmiEK4B")
        '
        'tsmiEK4C
        '
        Me.tsmiEK4C.Name = "tsmiEK4C"
        resources.ApplyResources(Me.tsmiEK4C, "tsmiEK4C")
        '
        'tsmiEK4D
        '
        Me.tsmiEK4D.Name = "tsmiEK4D"
        resources.ApplyResources(Me.tsmiEK4D, "tsmiEK4D")
        '
        'stbbEK5
        '
        Me.stbbEK5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbbEK5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEK5A, Me.tsmiEK5B, Me.tsmiEK5C, Me.tsmiEK5D})
        resources.ApplyResources(Me.stbbEK5, "stbbEK5")
        Me.stbbEK5.Name = "stbbEK5"
        '
        'tsmiEK5A
        '
        Me.tsmiEK5A.Checked = True
        Me.tsmiEK5A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiEK5A.Name = "tsmiEK5A"
        resources.ApplyResources(Me.tsmiEK5A, "tsmiEK5A")
        '
        'tsmiEK5B
        '
        Me.tsmiEK5B.Name = "tsmiEK5B"
        resources.ApplyResources(Me.tsmiEK5B, "tsmiEK5B")
        '
        'tsmiEK5C
        '
        Me.tsmiEK5C.Name = "tsmiEK5C"
        resources.ApplyResources(Me.tsmiEK5C, "tsmiEK5C")
        '
        'tsmiEK5D
        '
        Me.tsmiEK5D.Name = "tsmiEK5D"
        resources.ApplyResources(Me.tsmiEK5D, "tsmiEK5D")
        '
        'tbbEviOspRadnika
        '
        Me.tbbEviOspRadnika.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbEviOspRadnika, "tbbEviOspRadnika")
        Me.tbbEviOspRadnika.Name = "tbbEviOspRadnika"
        '
        'tbbOsoZasSredstva
        '
        Me.tbbOsoZasSredstva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbOsoZasSredstva, "tbbOsoZasSredstva")
        Me.tbbOsoZasSredstva.Name = "tbbOsoZasSredstva"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'tbbEviStrUredajima
        '
        Me.tbbEviStrUredajima.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbEviStrUredajima.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbSU1, Me.tbbSU2})
        resources.ApplyResources(Me.tbbEviStrUredajima, "tbbEviStrUredajima")
        Me.tbbEviStrUredajima.Name = "tbbEviStrUredajima"
        '
        'tbbSU1
        '
        Me.tbbSU1.Checked = True
        Me.tbbSU1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbbSU1.Name = "tbbSU1"
        resources.ApplyResources(Me.tbbSU1, "tbbSU1")
        '
        'tbbSU2
        '
        Me.tbbSU2.Name = "tbbSU2"
        resources.ApplyResources(Me.tbbSU2, "tbbSU2")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'tbbEviInstalacije
        '
        Me.tbbEviInstalacije.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbEviInstalacije.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbInstalacije1, Me.tbbInstalacije2})
        resources.ApplyResources(Me.tbbEviInstalacije, "tbbEviInstalacije")
        Me.tbbEviInstalacije.Name = "tbbEviInstalacije"
        '
        'tbbInstalacije1
        '
        Me.tbbInstalacije1.Checked = True
        Me.tbbInstalacije1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbbInstalacije1.Name = "tbbInstalacije1"
        resources.ApplyResources(Me.tbbInstalacije1, "tbbInstalacije1")
        '
        'tbbInstalacije2
        '
        Me.tbbInstalacije2.Name = "tbbInstalacije2"
        resources.ApplyResources(Me.tbbInstalacije2, "tbbInstalacije2")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'tbbEviVA
        '
        Me.tbbEviVA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbEviVA, "tbbEviVA")
        Me.tbbEviVA.Name = "tbbEviVA"
        '
        'tbbVARP
        '
        Me.tbbVARP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbVARP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVARP1, Me.tsmiVARP2})
        resources.ApplyResources(Me.tbbVARP, "tbbVARP")
        Me.tbbVARP.Name = "tbbVARP"
        '
        'tsmiVARP1
        '
        Me.tsmiVARP1.Checked = True
        Me.tsmiVARP1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVARP1.Name = "tsmiVARP1"
        resources.ApplyResources(Me.tsmiVARP1, "tsmiVARP1")
        '
        'tsmiVARP2
        '
        Me.tsmiVARP2.Name = "tsmiVARP2"
        resources.ApplyResources(Me.tsmiVARP2, "tsmiVARP2")
        '
        'tbbVAPP
        '
        Me.tbbVAPP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbVAPP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVAPP1, Me.tsmiVAPP2})
        resources.ApplyResources(Me.tbbVAPP, "tbbVAPP")
        Me.tbbVAPP.Name = "tbbVAPP"
        '
        'tsmiVAPP1
        '
        Me.tsmiVAPP1.Checked = True
        Me.tsmiVAPP1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVAPP1.Name = "tsmiVAPP1"
        resources.ApplyResources(Me.tsmiVAPP1, "tsmiVAPP1")
        '
        'tsmiVAPP2
        '
        Me.tsmiVAPP2.Name = "tsmiVAPP2"
        resources.ApplyResources(Me.tsmiVAPP2, "tsmiVAPP2")
        '
        'tbbVAKP
        '
        Me.tbbVAKP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbVAKP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVAKP1, Me.tsmiVAKP2})
        resources.ApplyResources(Me.tbbVAKP, "tbbVAKP")
        Me.tbbVAKP.Name = "tbbVAKP"
        '
        'tsmiVAKP1
        '
        Me.tsmiVAKP1.Checked = True
        Me.tsmiVAKP1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVAKP1.Name = "tsmiVAKP1"
        resources.ApplyResources(Me.tsmiVAKP1, "tsmiVAKP1")
        '
        'tsmiVAKP2
        '
        Me.tsmiVAKP2.Name = "tsmiVAKP2"
        resources.ApplyResources(Me.tsmiVAKP2, "tsmiVAKP2")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'tbbEviOpaTvarima
        '
        Me.tbbEviOpaTvarima.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbEviOpaTvarima, "tbbEviOpaTvarima")
        Me.tbbEviOpaTvarima.Name = "tbbEviOpaTvarima"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'tbbEviTehProces
        '
        Me.tbbEviTehProces.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbEviTehProces, "tbbEviTehProces")
        Me.tbbEviTehProces.Name = "tbbEviTehProces"
        '
        'tbbOzljGodIzvjesce
        '
        Me.tbbOzljGodIzvjesce.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbOzljGodIzvjesce, "tbbOzljGodIzvjesce")
        Me.tbbOzljGodIzvjesce.Name = "tbbOzljGodIzvjesce"
        '
        'tbbObrRA1
        '
        Me.tbbObrRA1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbObrRA1, "tbbObrRA1")
        Me.tbbObrRA1.Name = "tbbObrRA1"
        '
        'tbbRokZaPonIspIPreglede
        '
        Me.tbbRokZaPonIspIPreglede.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbRokZaPonIspIPreglede, "tbbRokZaPonIspIPreglede")
        Me.tbbRokZaPonIspIPreglede.Name = "tbbRokZaPonIspIPreglede"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'tbbDogadaji
        '
        Me.tbbDogadaji.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbDogadaji, "tbbDogadaji")
        Me.tbbDogadaji.Name = "tbbDogadaji"
        '
        'tbbPriRadilista
        '
        Me.tbbPriRadilista.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbPriRadilista, "tbbPriRadilista")
        Me.tbbPriRadilista.Name = "tbbPriRadilista"
        '
        'tbbZapOOsposobljenosti
        '
        Me.tbbZapOOsposobljenosti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbZapOOsposobljenosti, "tbbZapOOsposobljenosti")
        Me.tbbZapOOsposobljenosti.Name = "tbbZapOOsposobljenosti"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'tbbHelp
        '
        Me.tbbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbbHelp, "tbbHelp")
        Me.tbbHelp.Name = "tbbHelp"
        '
        'panExplorer
        '
        Me.panExplorer.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.panExplorer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panExplorer.Controls.Add(Me.fgExplorer)
        Me.panExplorer.Controls.Add(Me.dtpMain)
        Me.panExplorer.Controls.Add(Me.lblExpTree)
        Me.panExplorer.Controls.Add(Me.splOrgUnit)
        Me.panExplorer.Controls.Add(Me.trvDataExplorer)
        Me.panExplorer.Controls.Add(Me.lblDataExplorer)
        resources.ApplyResources(Me.panExplorer, "panExplorer")
        Me.panExplorer.Name = "panExplorer"
        '
        'fgExplorer
        '
        Me.fgExplorer.BackColor = System.Drawing.SystemColors.Info
        Me.fgExplorer.ContextMenuStrip = Me.ctmExplorer
        resources.ApplyResources(Me.fgExplorer, "fgExplorer")
        Me.fgExplorer.FullRowSelect = True
        Me.fgExplorer.HideSelection = False
        Me.fgExplorer.Name = "fgExplorer"
        '
        'ctmExplorer
        '
        Me.ctmExplorer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmAddOrgUnit, Me.ctmAddOrgSubUnit, Me.ctmRenOrgUnit, Me.ctmDelOrgUnit})
        Me.ctmExplorer.Name = "ctmExplorer"
        resources.ApplyResources(Me.ctmExplorer, "ctmExplorer")
        '
        'ctmAddOrgUnit
        '
        Me.ctmAddOrgUnit.Name = "ctmAddOrgUnit"
        resources.ApplyResources(Me.ctmAddOrgUnit, "ctmAddOrgUnit")
        '
        'ctmAddOrgSubUnit
        '
        Me.ctmAddOrgSubUnit.Name = "ctmAddOrgSubUnit"
        resources.ApplyResources(Me.ctmAddOrgSubUnit, "ctmAddOrgSubUnit")
        '
        'ctmRenOrgUnit
        '
        Me.ctmRenOrgUnit.Name = "ctmRenOrgUnit"
        resources.ApplyResources(Me.ctmRenOrgUnit, "ctmRenOrgUnit")
        '
        'ctmDelOrgUnit
        '
        Me.ctmDelOrgUnit.Name = "ctmDelOrgUnit"
        resources.ApplyResources(Me.ctmDelOrgUnit, "ctmDelOrgUnit")
        '
        'dtpMain
        '
        resources.ApplyResources(Me.dtpMain, "dtpMain")
        Me.dtpMain.Name = "dtpMain"
        '
        'lblExpTree
        '
        Me.lblExpTree.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblExpTree.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblExpTree, "lblExpTree")
        Me.lblExpTree.Name = "lblExpTree"
        '
        'splOrgUnit
        '
        Me.splOrgUnit.BackColor = System.Drawing.SystemColors.ActiveCaption
        resources.ApplyResources(Me.splOrgUnit, "splOrgUnit")
        Me.splOrgUnit.Name = "splOrgUnit"
        Me.splOrgUnit.TabStop = False
        '
        'trvDataExplorer
        '
        Me.trvDataExplorer.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.trvDataExplorer, "trvDataExplorer")
        Me.trvDataExplorer.HideSelection = False
        Me.trvDataExplorer.Name = "trvDataExplorer"
        '
        'lblDataExplorer
        '
        Me.lblDataExplorer.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblDataExplorer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblDataExplorer, "lblDataExplorer")
        Me.lblDataExplorer.Name = "lblDataExplorer"
        '
        'ctmInstalacije
        '
        Me.ctmInstalacije.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstalacijeToolStripMenuItem})
        Me.ctmInstalacije.Name = "ctmInstalacije"
        resources.ApplyResources(Me.ctmInstalacije, "ctmInstalacije")
        '
        'InstalacijeToolStripMenuItem
        '
        Me.InstalacijeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElektričnaToolStripMenuItem1, Me.GromobranskaToolStripMenuItem, Me.PlinskaToolStripMenuItem, Me.StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem, Me.ProtupaničnaRasvjetaToolStripMenuItem, Me.StatičkiElektricitetToolStripMenuItem})
        Me.InstalacijeToolStripMenuItem.Name = "InstalacijeToolStripMenuItem"
        resources.ApplyResources(Me.InstalacijeToolStripMenuItem, "InstalacijeToolStripMenuItem")
        '
        'ElektričnaToolStripMenuItem1
        '
        Me.ElektričnaToolStripMenuItem1.Name = "ElektričnaToolStripMenuItem1"
        resources.ApplyResources(Me.ElektričnaToolStripMenuItem1, "ElektričnaToolStripMenuItem1")
        '
        'GromobranskaToolStripMenuItem
        '
        Me.GromobranskaToolStripMenuItem.Name = "GromobranskaToolStripMenuItem"
        resources.ApplyResources(Me.GromobranskaToolStripMenuItem, "GromobranskaToolStripMenuItem")
        '
        'PlinskaToolStripMenuItem
        '
        Me.PlinskaToolStripMenuItem.Name = "PlinskaToolStripMenuItem"
        resources.ApplyResources(Me.PlinskaToolStripMenuItem, "PlinskaToolStripMenuItem")
        '
        'StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem
        '
        Me.StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem.Name = "StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem"
        resources.ApplyResources(Me.StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem, "StabilniSustavZaDojavuDetekcijuIGašenjePožaraToolStripMenuItem")
        '
        'ProtupaničnaRasvjetaToolStripMenuItem
        '
        Me.ProtupaničnaRasvjetaToolStripMenuItem.Name = "ProtupaničnaRasvjetaToolStripMenuItem"
        resources.ApplyResources(Me.ProtupaničnaRasvjetaToolStripMenuItem, "ProtupaničnaRasvjetaToolStripMenuItem")
        '
        'StatičkiElektricitetToolStripMenuItem
        '
        Me.StatičkiElektricitetToolStripMenuItem.Name = "StatičkiElektricitetToolStripMenuItem"
        resources.ApplyResources(Me.StatičkiElektricitetToolStripMenuItem, "StatičkiElektricitetToolStripMenuItem")
        '
        'splExplorer
        '
        Me.splExplorer.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.splExplorer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.splExplorer, "splExplorer")
        Me.splExplorer.Name = "splExplorer"
        Me.splExplorer.TabStop = False
        '
        'stsSelection
        '
        Me.stsSelection.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.stsSelection, "stsSelection")
        Me.stsSelection.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblOrgUnit, Me.lblSelItem})
        Me.stsSelection.Name = "stsSelection"
        '
        'lblOrgUnit
        '
        resources.ApplyResources(Me.lblOrgUnit, "lblOrgUnit")
        Me.lblOrgUnit.Name = "lblOrgUnit"
        '
        'lblSelItem
        '
        resources.ApplyResources(Me.lblSelItem, "lblSelItem")
        Me.lblSelItem.Name = "lblSelItem"
        Me.lblSelItem.Spring = True
        '
        'dtpDatum
        '
        resources.ApplyResources(Me.dtpDatum, "dtpDatum")
        Me.dtpDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDatum.Name = "dtpDatum"
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.txtInfo, "txtInfo")
        Me.txtInfo.Name = "txtInfo"
        '
        'splInfo
        '
        resources.ApplyResources(Me.splInfo, "splInfo")
        Me.splInfo.Name = "splInfo"
        Me.splInfo.TabStop = False
        '
        'ctmDescription
        '
        Me.ctmDescription.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmSortByName})
        Me.ctmDescription.Name = "ctmDescription"
        resources.ApplyResources(Me.ctmDescription, "ctmDescription")
        '
        'ctmSortByName
        '
        Me.ctmSortByName.Name = "ctmSortByName"
        resources.ApplyResources(Me.ctmSortByName, "ctmSortByName")
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "t"
        '
        'timMain
        '
        Me.timMain.Interval = 1000
        '
        'imgToolbars
        '
        Me.imgToolbars.ImageStream = CType(resources.GetObject("imgToolbars.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolbars.TransparentColor = System.Drawing.Color.Transparent
        Me.imgToolbars.Images.SetKeyName(0, "AutoStoreDataOn.bmp")
        Me.imgToolbars.Images.SetKeyName(1, "AutoStoreDataOf.bmp")
        '
        'timAutoReload
        '
        Me.timAutoReload.Interval = 1500
        '
        'timAutoSave
        '
        Me.timAutoSave.Enabled = True
        Me.timAutoSave.Interval = 600000
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.splInfo)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.dtpDatum)
        Me.Controls.Add(Me.stsSelection)
        Me.Controls.Add(Me.splExplorer)
        Me.Controls.Add(Me.panExplorer)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.panExplorer.ResumeLayout(False)
        Me.ctmExplorer.ResumeLayout(False)
        Me.ctmInstalacije.ResumeLayout(False)
        Me.stsSelection.ResumeLayout(False)
        Me.stsSelection.PerformLayout()
        Me.ctmDescription.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
