Partial Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOzljBolIPorUTehProcesu))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDatRodenja = New System.Windows.Forms.TextBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.rbMuski = New System.Windows.Forms.RadioButton
        Me.rbZenski = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.rbDa3 = New System.Windows.Forms.RadioButton
        Me.rbNe3 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rbDa2 = New System.Windows.Forms.RadioButton
        Me.rbNe2 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbDa1 = New System.Windows.Forms.RadioButton
        Me.rbNe1 = New System.Windows.Forms.RadioButton
        Me.txtDaNe3 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtDaNe2 = New System.Windows.Forms.TextBox
        Me.txtDaNe1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtRadVriRadUSatima = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtMjeRada = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDjeOrganizacije = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRadStaz = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtStrObrazovanje = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSkoSprema = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtZanimanje = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPreIAdresa = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStvEviBroj = New System.Windows.Forms.TextBox
        Me.txtMjeRodenja = New System.Windows.Forms.TextBox
        Me.txtPreIIme = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.butUcitaj = New System.Windows.Forms.Button
        Me.butOdustani1 = New System.Windows.Forms.Button
        Me.butSpremi1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.butDodaj1 = New System.Windows.Forms.Button
        Me.butPromijeni1 = New System.Windows.Forms.Button
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbOzljDioTijela = New System.Windows.Forms.ComboBox
        Me.cmbPriOzljede = New System.Windows.Forms.ComboBox
        Me.cmbUzrOzljede = New System.Windows.Forms.ComboBox
        Me.cmbNacNasOzljede = New System.Windows.Forms.ComboBox
        Me.cmbIzvOzljede = New System.Windows.Forms.ComboBox
        Me.txtDatum1 = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.rbDa5 = New System.Windows.Forms.RadioButton
        Me.rbNe5 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rbDa4 = New System.Windows.Forms.RadioButton
        Me.rbNe4 = New System.Windows.Forms.RadioButton
        Me.txtMjesto1 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1 = New System.Windows.Forms.Button
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1 = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtTraNesRadZaRad = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtUzrOzljede = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtNacNasOzljede = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtIzvOzljede = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtOzlDioTijela = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtPriOzljede = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtKolJeOsoLakOzlijedeno = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtKolJeOsoTezeOzlijedeno = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtKolJeUkuOsoOzl = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtDruMjestu = New System.Windows.Forms.TextBox
        Me.rbDruMjestu = New System.Windows.Forms.RadioButton
        Me.rbSluPutu = New System.Windows.Forms.RadioButton
        Me.rbMjeObaPosOdnRadZadataka = New System.Windows.Forms.RadioButton
        Me.rbPutuDoMjeRadaIObratno = New System.Windows.Forms.RadioButton
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDaNe5 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDaNe4 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPosKojiJeRadObaKadaJeOzlijeden = New System.Windows.Forms.TextBox
        Me.txtKolJeSatiRadRadKadaSeOzlijedio = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.butOdustani2 = New System.Windows.Forms.Button
        Me.butSpremi2 = New System.Windows.Forms.Button
        Me.butPromijeni2 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.txtVrsBolesti = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtDatum2 = New System.Windows.Forms.TextBox
        Me.txtMjesto2 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2 = New System.Windows.Forms.Button
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.rbDa12 = New System.Windows.Forms.RadioButton
        Me.rbNe12 = New System.Windows.Forms.RadioButton
        Me.txtDaNe12 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtSteAgeKojiSuBiliIznGraProVriPro = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.rbDa11 = New System.Windows.Forms.RadioButton
        Me.rbNe11 = New System.Windows.Forms.RadioButton
        Me.txtDaNe11 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.rbDa10 = New System.Windows.Forms.RadioButton
        Me.rbNe10 = New System.Windows.Forms.RadioButton
        Me.txtDaNe10 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.rbDa9 = New System.Windows.Forms.RadioButton
        Me.rbNe9 = New System.Windows.Forms.RadioButton
        Me.txtDaNe9 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.rbDa8 = New System.Windows.Forms.RadioButton
        Me.rbNe8 = New System.Windows.Forms.RadioButton
        Me.txtDaNe8 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.rbDa7 = New System.Windows.Forms.RadioButton
        Me.rbNe7 = New System.Windows.Forms.RadioButton
        Me.txtDaNe7 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.rbDa6 = New System.Windows.Forms.RadioButton
        Me.rbNe6 = New System.Windows.Forms.RadioButton
        Me.txtDaNe6 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtTraNesRadZaRadProBolesti = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtVriProNaMjeGdjeJeUstProBolest = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txtDrugo = New System.Windows.Forms.TextBox
        Me.rbDrugo = New System.Windows.Forms.RadioButton
        Me.rbLijecenje = New System.Windows.Forms.RadioButton
        Me.rbSkrRadVrijeme = New System.Windows.Forms.RadioButton
        Me.rbProMjeRada = New System.Windows.Forms.RadioButton
        Me.rbUpuNaOporavak = New System.Windows.Forms.RadioButton
        Me.txtNazProBolPreZakOListiProBolesti = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtNazSteAgeUzrBolesti = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.butOdustani3 = New System.Windows.Forms.Button
        Me.butSpremi3 = New System.Windows.Forms.Button
        Me.butPromijeni3 = New System.Windows.Forms.Button
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.txtDatPorUTehProcesu = New System.Windows.Forms.TextBox
        Me.txtPodMjere = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtPosljedice = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtUzrok = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtOpisDogadaja = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butOdustani4 = New System.Windows.Forms.Button
        Me.butSpremi4 = New System.Windows.Forms.Button
        Me.butPromijeni4 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(592, 906)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(584, 721)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Opći podaci o radniku"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtDatRodenja)
        Me.GroupBox2.Controls.Add(Me.GroupBox23)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.txtDaNe3)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtDaNe2)
        Me.GroupBox2.Controls.Add(Me.txtDaNe1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtRadVriRadUSatima)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtMjeRada)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtDjeOrganizacije)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtRadStaz)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtStrObrazovanje)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtSkoSprema)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtZanimanje)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtPreIAdresa)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtStvEviBroj)
        Me.GroupBox2.Controls.Add(Me.txtMjeRodenja)
        Me.GroupBox2.Controls.Add(Me.txtPreIIme)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 811)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opći podaci o radniku koji se na radu ozlijedio odnosno koji je obolio od profesi" & _
            "onalne ili druge bolesti"
        '
        'txtDatRodenja
        '
        Me.txtDatRodenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatRodenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatRodenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatRodenja.Location = New System.Drawing.Point(178, 97)
        Me.txtDatRodenja.Name = "txtDatRodenja"
        Me.txtDatRodenja.ReadOnly = True
        Me.txtDatRodenja.Size = New System.Drawing.Size(72, 22)
        Me.txtDatRodenja.TabIndex = 2
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.rbMuski)
        Me.GroupBox23.Controls.Add(Me.rbZenski)
        Me.GroupBox23.Location = New System.Drawing.Point(178, 56)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(143, 34)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        '
        'rbMuski
        '
        Me.rbMuski.AutoSize = True
        Me.rbMuski.Checked = True
        Me.rbMuski.Enabled = False
        Me.rbMuski.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbMuski.Location = New System.Drawing.Point(6, 11)
        Me.rbMuski.Name = "rbMuski"
        Me.rbMuski.Size = New System.Drawing.Size(61, 20)
        Me.rbMuski.TabIndex = 0
        Me.rbMuski.TabStop = True
        Me.rbMuski.Tag = "Muški"
        Me.rbMuski.Text = "Muški"
        Me.rbMuski.UseVisualStyleBackColor = True
        '
        'rbZenski
        '
        Me.rbZenski.AutoSize = True
        Me.rbZenski.Enabled = False
        Me.rbZenski.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbZenski.Location = New System.Drawing.Point(73, 11)
        Me.rbZenski.Name = "rbZenski"
        Me.rbZenski.Size = New System.Drawing.Size(66, 20)
        Me.rbZenski.TabIndex = 1
        Me.rbZenski.Tag = "Ženski"
        Me.rbZenski.Text = "Ženski"
        Me.rbZenski.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbDa3)
        Me.GroupBox8.Controls.Add(Me.rbNe3)
        Me.GroupBox8.Location = New System.Drawing.Point(178, 606)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        '
        'rbDa3
        '
        Me.rbDa3.AutoSize = True
        Me.rbDa3.Checked = True
        Me.rbDa3.Enabled = False
        Me.rbDa3.Location = New System.Drawing.Point(6, 10)
        Me.rbDa3.Name = "rbDa3"
        Me.rbDa3.Size = New System.Drawing.Size(45, 20)
        Me.rbDa3.TabIndex = 0
        Me.rbDa3.TabStop = True
        Me.rbDa3.Tag = ""
        Me.rbDa3.Text = "DA"
        Me.rbDa3.UseVisualStyleBackColor = True
        '
        'rbNe3
        '
        Me.rbNe3.AutoSize = True
        Me.rbNe3.Enabled = False
        Me.rbNe3.Location = New System.Drawing.Point(57, 10)
        Me.rbNe3.Name = "rbNe3"
        Me.rbNe3.Size = New System.Drawing.Size(45, 20)
        Me.rbNe3.TabIndex = 1
        Me.rbNe3.Tag = ""
        Me.rbNe3.Text = "NE"
        Me.rbNe3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbDa2)
        Me.GroupBox7.Controls.Add(Me.rbNe2)
        Me.GroupBox7.Location = New System.Drawing.Point(178, 555)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        '
        'rbDa2
        '
        Me.rbDa2.AutoSize = True
        Me.rbDa2.Checked = True
        Me.rbDa2.Enabled = False
        Me.rbDa2.Location = New System.Drawing.Point(6, 10)
        Me.rbDa2.Name = "rbDa2"
        Me.rbDa2.Size = New System.Drawing.Size(45, 20)
        Me.rbDa2.TabIndex = 0
        Me.rbDa2.TabStop = True
        Me.rbDa2.Tag = ""
        Me.rbDa2.Text = "DA"
        Me.rbDa2.UseVisualStyleBackColor = True
        '
        'rbNe2
        '
        Me.rbNe2.AutoSize = True
        Me.rbNe2.Enabled = False
        Me.rbNe2.Location = New System.Drawing.Point(57, 10)
        Me.rbNe2.Name = "rbNe2"
        Me.rbNe2.Size = New System.Drawing.Size(45, 20)
        Me.rbNe2.TabIndex = 1
        Me.rbNe2.Tag = ""
        Me.rbNe2.Text = "NE"
        Me.rbNe2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbDa1)
        Me.GroupBox6.Controls.Add(Me.rbNe1)
        Me.GroupBox6.Location = New System.Drawing.Point(178, 506)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        '
        'rbDa1
        '
        Me.rbDa1.AutoSize = True
        Me.rbDa1.Checked = True
        Me.rbDa1.Enabled = False
        Me.rbDa1.Location = New System.Drawing.Point(6, 10)
        Me.rbDa1.Name = "rbDa1"
        Me.rbDa1.Size = New System.Drawing.Size(45, 20)
        Me.rbDa1.TabIndex = 0
        Me.rbDa1.TabStop = True
        Me.rbDa1.Tag = ""
        Me.rbDa1.Text = "DA"
        Me.rbDa1.UseVisualStyleBackColor = True
        '
        'rbNe1
        '
        Me.rbNe1.AutoSize = True
        Me.rbNe1.Enabled = False
        Me.rbNe1.Location = New System.Drawing.Point(57, 10)
        Me.rbNe1.Name = "rbNe1"
        Me.rbNe1.Size = New System.Drawing.Size(45, 20)
        Me.rbNe1.TabIndex = 1
        Me.rbNe1.Tag = ""
        Me.rbNe1.Text = "NE"
        Me.rbNe1.UseVisualStyleBackColor = True
        '
        'txtDaNe3
        '
        Me.txtDaNe3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe3.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe3.Location = New System.Drawing.Point(292, 615)
        Me.txtDaNe3.Name = "txtDaNe3"
        Me.txtDaNe3.ReadOnly = True
        Me.txtDaNe3.Size = New System.Drawing.Size(270, 22)
        Me.txtDaNe3.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 590)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(402, 16)
        Me.Label16.TabIndex = 17
        Me.Label16.Tag = ""
        Me.Label16.Text = "Jesu li bila primjenjena osnovna i posebna pravila zaštite na radu?"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDaNe2
        '
        Me.txtDaNe2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe2.Location = New System.Drawing.Point(292, 564)
        Me.txtDaNe2.Name = "txtDaNe2"
        Me.txtDaNe2.ReadOnly = True
        Me.txtDaNe2.Size = New System.Drawing.Size(270, 22)
        Me.txtDaNe2.TabIndex = 16
        '
        'txtDaNe1
        '
        Me.txtDaNe1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe1.Location = New System.Drawing.Point(292, 515)
        Me.txtDaNe1.Name = "txtDaNe1"
        Me.txtDaNe1.ReadOnly = True
        Me.txtDaNe1.Size = New System.Drawing.Size(270, 22)
        Me.txtDaNe1.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 541)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(416, 16)
        Me.Label15.TabIndex = 73
        Me.Label15.Tag = ""
        Me.Label15.Text = "Jesu li korištena osobna zaštitna sredstva i osobna zaštitna oprema?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 490)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(350, 16)
        Me.Label13.TabIndex = 70
        Me.Label13.Tag = ""
        Me.Label13.Text = "Da li je ustanovljeno da je radnik na mjestu rada ugrožen?"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRadVriRadUSatima
        '
        Me.txtRadVriRadUSatima.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadVriRadUSatima.Cursor = System.Windows.Forms.Cursors.No
        Me.txtRadVriRadUSatima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRadVriRadUSatima.Location = New System.Drawing.Point(178, 453)
        Me.txtRadVriRadUSatima.Name = "txtRadVriRadUSatima"
        Me.txtRadVriRadUSatima.ReadOnly = True
        Me.txtRadVriRadUSatima.Size = New System.Drawing.Size(72, 22)
        Me.txtRadVriRadUSatima.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 448)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(154, 32)
        Me.Label14.TabIndex = 69
        Me.Label14.Tag = ""
        Me.Label14.Text = "Radno vrijeme radnika u satima (dnevni prosjek)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMjeRada
        '
        Me.txtMjeRada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjeRada.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjeRada.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjeRada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjeRada.Location = New System.Drawing.Point(178, 425)
        Me.txtMjeRada.Name = "txtMjeRada"
        Me.txtMjeRada.ReadOnly = True
        Me.txtMjeRada.Size = New System.Drawing.Size(384, 22)
        Me.txtMjeRada.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 428)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 67
        Me.Label12.Tag = ""
        Me.Label12.Text = "Mjesto rada"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDjeOrganizacije
        '
        Me.txtDjeOrganizacije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDjeOrganizacije.BackColor = System.Drawing.SystemColors.Window
        Me.txtDjeOrganizacije.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDjeOrganizacije.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDjeOrganizacije.Location = New System.Drawing.Point(6, 397)
        Me.txtDjeOrganizacije.Name = "txtDjeOrganizacije"
        Me.txtDjeOrganizacije.ReadOnly = True
        Me.txtDjeOrganizacije.Size = New System.Drawing.Size(556, 22)
        Me.txtDjeOrganizacije.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 378)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(275, 16)
        Me.Label3.TabIndex = 66
        Me.Label3.Tag = ""
        Me.Label3.Text = "Djelatnost organizacije odnosno poslodavca"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRadStaz
        '
        Me.txtRadStaz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRadStaz.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadStaz.Cursor = System.Windows.Forms.Cursors.No
        Me.txtRadStaz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRadStaz.Location = New System.Drawing.Point(6, 353)
        Me.txtRadStaz.Name = "txtRadStaz"
        Me.txtRadStaz.ReadOnly = True
        Me.txtRadStaz.Size = New System.Drawing.Size(556, 22)
        Me.txtRadStaz.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 334)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(423, 16)
        Me.Label10.TabIndex = 65
        Me.Label10.Tag = ""
        Me.Label10.Text = "Radni staž do stupanja na rad u organizaciji odnosno kod poslodavca"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStrObrazovanje
        '
        Me.txtStrObrazovanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrObrazovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtStrObrazovanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStrObrazovanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStrObrazovanje.Location = New System.Drawing.Point(6, 309)
        Me.txtStrObrazovanje.Name = "txtStrObrazovanje"
        Me.txtStrObrazovanje.ReadOnly = True
        Me.txtStrObrazovanje.Size = New System.Drawing.Size(556, 22)
        Me.txtStrObrazovanje.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 290)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(445, 16)
        Me.Label8.TabIndex = 64
        Me.Label8.Tag = ""
        Me.Label8.Text = "Stručno obrazovanje za obavljanje određenih poslova odnosno zadataka"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSkoSprema
        '
        Me.txtSkoSprema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkoSprema.BackColor = System.Drawing.SystemColors.Window
        Me.txtSkoSprema.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSkoSprema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkoSprema.Location = New System.Drawing.Point(178, 255)
        Me.txtSkoSprema.Name = "txtSkoSprema"
        Me.txtSkoSprema.ReadOnly = True
        Me.txtSkoSprema.Size = New System.Drawing.Size(384, 22)
        Me.txtSkoSprema.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 16)
        Me.Label7.TabIndex = 57
        Me.Label7.Tag = ""
        Me.Label7.Text = "Školska sprema"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZanimanje
        '
        Me.txtZanimanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZanimanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtZanimanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZanimanje.Location = New System.Drawing.Point(178, 227)
        Me.txtZanimanje.Name = "txtZanimanje"
        Me.txtZanimanje.ReadOnly = True
        Me.txtZanimanje.Size = New System.Drawing.Size(384, 22)
        Me.txtZanimanje.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.Tag = ""
        Me.Label6.Text = "Zanimanje"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPreIAdresa
        '
        Me.txtPreIAdresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreIAdresa.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreIAdresa.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPreIAdresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPreIAdresa.Location = New System.Drawing.Point(178, 192)
        Me.txtPreIAdresa.Name = "txtPreIAdresa"
        Me.txtPreIAdresa.ReadOnly = True
        Me.txtPreIAdresa.Size = New System.Drawing.Size(384, 22)
        Me.txtPreIAdresa.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 32)
        Me.Label9.TabIndex = 55
        Me.Label9.Tag = ""
        Me.Label9.Text = "Prebivalište i adresa (mjesto, općina, republika)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 69)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 16)
        Me.Label32.TabIndex = 48
        Me.Label32.Tag = "Spol"
        Me.Label32.Text = "Spol"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = ""
        Me.Label1.Text = "Evidencijski broj radnika"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStvEviBroj
        '
        Me.txtStvEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStvEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStvEviBroj.Location = New System.Drawing.Point(178, 125)
        Me.txtStvEviBroj.Name = "txtStvEviBroj"
        Me.txtStvEviBroj.ReadOnly = True
        Me.txtStvEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtStvEviBroj.TabIndex = 3
        '
        'txtMjeRodenja
        '
        Me.txtMjeRodenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjeRodenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjeRodenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjeRodenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjeRodenja.Location = New System.Drawing.Point(178, 158)
        Me.txtMjeRodenja.Name = "txtMjeRodenja"
        Me.txtMjeRodenja.ReadOnly = True
        Me.txtMjeRodenja.Size = New System.Drawing.Size(384, 22)
        Me.txtMjeRodenja.TabIndex = 4
        '
        'txtPreIIme
        '
        Me.txtPreIIme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreIIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreIIme.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPreIIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPreIIme.Location = New System.Drawing.Point(178, 34)
        Me.txtPreIIme.Name = "txtPreIIme"
        Me.txtPreIIme.ReadOnly = True
        Me.txtPreIIme.Size = New System.Drawing.Size(384, 22)
        Me.txtPreIIme.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 32)
        Me.Label5.TabIndex = 23
        Me.Label5.Tag = ""
        Me.Label5.Text = "Mjesto rođenja (mjesto, općina, republika)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = ""
        Me.Label4.Text = "Datum rođenja"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Tag = ""
        Me.Label2.Text = "Prezime i ime"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.butUcitaj)
        Me.GroupBox1.Controls.Add(Me.butOdustani1)
        Me.GroupBox1.Controls.Add(Me.butSpremi1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.butDodaj1)
        Me.GroupBox1.Controls.Add(Me.butPromijeni1)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.Location = New System.Drawing.Point(5, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 20)
        Me.Label50.TabIndex = 76
        Me.Label50.Tag = "EK-3"
        Me.Label50.Text = "EK-3"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butUcitaj
        '
        Me.butUcitaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butUcitaj.BackColor = System.Drawing.SystemColors.Control
        Me.butUcitaj.Enabled = False
        Me.butUcitaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butUcitaj.Location = New System.Drawing.Point(204, 15)
        Me.butUcitaj.Name = "butUcitaj"
        Me.butUcitaj.Size = New System.Drawing.Size(100, 24)
        Me.butUcitaj.TabIndex = 29
        Me.butUcitaj.TabStop = False
        Me.butUcitaj.Text = "Učitaj radnika"
        Me.butUcitaj.UseVisualStyleBackColor = True
        '
        'butOdustani1
        '
        Me.butOdustani1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani1.Enabled = False
        Me.butOdustani1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani1.Location = New System.Drawing.Point(482, 15)
        Me.butOdustani1.Name = "butOdustani1"
        Me.butOdustani1.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani1.TabIndex = 28
        Me.butOdustani1.TabStop = False
        Me.butOdustani1.Text = "Odustani"
        Me.butOdustani1.UseVisualStyleBackColor = True
        '
        'butSpremi1
        '
        Me.butSpremi1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi1.Enabled = False
        Me.butSpremi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi1.Location = New System.Drawing.Point(396, 14)
        Me.butSpremi1.Name = "butSpremi1"
        Me.butSpremi1.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi1.TabIndex = 27
        Me.butSpremi1.TabStop = False
        Me.butSpremi1.Text = "Spremi"
        Me.butSpremi1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Tag = "Evidencijski broj radnika"
        Me.Label11.Text = "EviBroj"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'butDodaj1
        '
        Me.butDodaj1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj1.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj1.Location = New System.Drawing.Point(108, 15)
        Me.butDodaj1.Name = "butDodaj1"
        Me.butDodaj1.Size = New System.Drawing.Size(90, 24)
        Me.butDodaj1.TabIndex = 0
        Me.butDodaj1.TabStop = False
        Me.butDodaj1.Text = "Novi radnik"
        Me.butDodaj1.UseVisualStyleBackColor = True
        '
        'butPromijeni1
        '
        Me.butPromijeni1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni1.Location = New System.Drawing.Point(310, 15)
        Me.butPromijeni1.Name = "butPromijeni1"
        Me.butPromijeni1.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni1.TabIndex = 1
        Me.butPromijeni1.TabStop = False
        Me.butPromijeni1.Text = "Promijeni"
        Me.butPromijeni1.UseVisualStyleBackColor = True
        '
        'txtEviBroj
        '
        Me.txtEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(67, 16)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.Size = New System.Drawing.Size(35, 22)
        Me.txtEviBroj.TabIndex = 26
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(584, 804)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ozljede na radu"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.cmbOzljDioTijela)
        Me.GroupBox4.Controls.Add(Me.cmbPriOzljede)
        Me.GroupBox4.Controls.Add(Me.cmbUzrOzljede)
        Me.GroupBox4.Controls.Add(Me.cmbNacNasOzljede)
        Me.GroupBox4.Controls.Add(Me.cmbIzvOzljede)
        Me.GroupBox4.Controls.Add(Me.txtDatum1)
        Me.GroupBox4.Controls.Add(Me.GroupBox10)
        Me.GroupBox4.Controls.Add(Me.GroupBox9)
        Me.GroupBox4.Controls.Add(Me.txtMjesto1)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1)
        Me.GroupBox4.Controls.Add(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.txtTraNesRadZaRad)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.txtUzrOzljede)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtNacNasOzljede)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.txtIzvOzljede)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.txtOzlDioTijela)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.txtPriOzljede)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.txtKolJeOsoLakOzlijedeno)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtKolJeOsoTezeOzlijedeno)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.txtKolJeUkuOsoOzl)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtDaNe5)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtDaNe4)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtPosKojiJeRadObaKadaJeOzlijeden)
        Me.GroupBox4.Controls.Add(Me.txtKolJeSatiRadRadKadaSeOzlijedio)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(568, 869)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Podaci o uvjetima rada te o primjeni pravila zaštite na radu na poslovima i radnim" & _
            " zadacima gdje je ozlijeđen radnik"
        '
        'cmbOzljDioTijela
        '
        Me.cmbOzljDioTijela.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOzljDioTijela.Enabled = False
        Me.cmbOzljDioTijela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOzljDioTijela.FormattingEnabled = True
        Me.cmbOzljDioTijela.Location = New System.Drawing.Point(249, 522)
        Me.cmbOzljDioTijela.Name = "cmbOzljDioTijela"
        Me.cmbOzljDioTijela.Size = New System.Drawing.Size(60, 24)
        Me.cmbOzljDioTijela.TabIndex = 14
        '
        'cmbPriOzljede
        '
        Me.cmbPriOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPriOzljede.Enabled = False
        Me.cmbPriOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPriOzljede.FormattingEnabled = True
        Me.cmbPriOzljede.Location = New System.Drawing.Point(249, 494)
        Me.cmbPriOzljede.Name = "cmbPriOzljede"
        Me.cmbPriOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbPriOzljede.TabIndex = 12
        '
        'cmbUzrOzljede
        '
        Me.cmbUzrOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUzrOzljede.Enabled = False
        Me.cmbUzrOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbUzrOzljede.FormattingEnabled = True
        Me.cmbUzrOzljede.Location = New System.Drawing.Point(249, 606)
        Me.cmbUzrOzljede.Name = "cmbUzrOzljede"
        Me.cmbUzrOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbUzrOzljede.TabIndex = 20
        '
        'cmbNacNasOzljede
        '
        Me.cmbNacNasOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNacNasOzljede.Enabled = False
        Me.cmbNacNasOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbNacNasOzljede.FormattingEnabled = True
        Me.cmbNacNasOzljede.Location = New System.Drawing.Point(249, 578)
        Me.cmbNacNasOzljede.Name = "cmbNacNasOzljede"
        Me.cmbNacNasOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbNacNasOzljede.TabIndex = 18
        '
        'cmbIzvOzljede
        '
        Me.cmbIzvOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIzvOzljede.Enabled = False
        Me.cmbIzvOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbIzvOzljede.FormattingEnabled = True
        Me.cmbIzvOzljede.Location = New System.Drawing.Point(249, 550)
        Me.cmbIzvOzljede.Name = "cmbIzvOzljede"
        Me.cmbIzvOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbIzvOzljede.TabIndex = 16
        '
        'txtDatum1
        '
        Me.txtDatum1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatum1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatum1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatum1.Location = New System.Drawing.Point(59, 668)
        Me.txtDatum1.Name = "txtDatum1"
        Me.txtDatum1.ReadOnly = True
        Me.txtDatum1.Size = New System.Drawing.Size(72, 22)
        Me.txtDatum1.TabIndex = 23
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbDa5)
        Me.GroupBox10.Controls.Add(Me.rbNe5)
        Me.GroupBox10.Location = New System.Drawing.Point(201, 152)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        '
        'rbDa5
        '
        Me.rbDa5.AutoSize = True
        Me.rbDa5.Checked = True
        Me.rbDa5.Enabled = False
        Me.rbDa5.Location = New System.Drawing.Point(6, 10)
        Me.rbDa5.Name = "rbDa5"
        Me.rbDa5.Size = New System.Drawing.Size(45, 20)
        Me.rbDa5.TabIndex = 0
        Me.rbDa5.TabStop = True
        Me.rbDa5.Tag = ""
        Me.rbDa5.Text = "DA"
        Me.rbDa5.UseVisualStyleBackColor = True
        '
        'rbNe5
        '
        Me.rbNe5.AutoSize = True
        Me.rbNe5.Enabled = False
        Me.rbNe5.Location = New System.Drawing.Point(57, 10)
        Me.rbNe5.Name = "rbNe5"
        Me.rbNe5.Size = New System.Drawing.Size(45, 20)
        Me.rbNe5.TabIndex = 1
        Me.rbNe5.Tag = ""
        Me.rbNe5.Text = "NE"
        Me.rbNe5.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rbDa4)
        Me.GroupBox9.Controls.Add(Me.rbNe4)
        Me.GroupBox9.Location = New System.Drawing.Point(201, 103)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        '
        'rbDa4
        '
        Me.rbDa4.AutoSize = True
        Me.rbDa4.Checked = True
        Me.rbDa4.Enabled = False
        Me.rbDa4.Location = New System.Drawing.Point(6, 10)
        Me.rbDa4.Name = "rbDa4"
        Me.rbDa4.Size = New System.Drawing.Size(45, 20)
        Me.rbDa4.TabIndex = 0
        Me.rbDa4.TabStop = True
        Me.rbDa4.Tag = ""
        Me.rbDa4.Text = "DA"
        Me.rbDa4.UseVisualStyleBackColor = True
        '
        'rbNe4
        '
        Me.rbNe4.AutoSize = True
        Me.rbNe4.Enabled = False
        Me.rbNe4.Location = New System.Drawing.Point(57, 10)
        Me.rbNe4.Name = "rbNe4"
        Me.rbNe4.Size = New System.Drawing.Size(45, 20)
        Me.rbNe4.TabIndex = 1
        Me.rbNe4.Tag = ""
        Me.rbNe4.Text = "NE"
        Me.rbNe4.UseVisualStyleBackColor = True
        '
        'txtMjesto1
        '
        Me.txtMjesto1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjesto1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjesto1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjesto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjesto1.Location = New System.Drawing.Point(190, 668)
        Me.txtMjesto1.Name = "txtMjesto1"
        Me.txtMjesto1.ReadOnly = True
        Me.txtMjesto1.Size = New System.Drawing.Size(372, 22)
        Me.txtMjesto1.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(137, 671)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 16)
        Me.Label36.TabIndex = 22
        Me.Label36.Tag = "Mjesto"
        Me.Label36.Text = "Mjesto"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 671)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 16)
        Me.Label37.TabIndex = 119
        Me.Label37.Tag = "Datum"
        Me.Label37.Text = "Datum"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddPreIImeRadKojiJeUpiPodUEvidenciju1
        '
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Location = New System.Drawing.Point(318, 711)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Name = "butAddPreIImeRadKojiJeUpiPodUEvidenciju1"
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Size = New System.Drawing.Size(247, 24)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.TabIndex = 116
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.TabStop = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Dodaj/promijeni  rad. koji je upisao podatke"
        '
        'cmbPreIImeRadKojiJeUpiPodUEvidenciju1
        '
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.FormattingEnabled = True
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Location = New System.Drawing.Point(9, 712)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Name = "cmbPreIImeRadKojiJeUpiPodUEvidenciju1"
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Size = New System.Drawing.Size(303, 24)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.TabIndex = 25
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Upisani radnici..."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.Location = New System.Drawing.Point(6, 693)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(351, 16)
        Me.Label38.TabIndex = 114
        Me.Label38.Tag = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label38.Text = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTraNesRadZaRad
        '
        Me.txtTraNesRadZaRad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTraNesRadZaRad.BackColor = System.Drawing.SystemColors.Window
        Me.txtTraNesRadZaRad.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTraNesRadZaRad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTraNesRadZaRad.Location = New System.Drawing.Point(315, 634)
        Me.txtTraNesRadZaRad.Name = "txtTraNesRadZaRad"
        Me.txtTraNesRadZaRad.ReadOnly = True
        Me.txtTraNesRadZaRad.Size = New System.Drawing.Size(247, 22)
        Me.txtTraNesRadZaRad.TabIndex = 22
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 637)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(238, 16)
        Me.Label27.TabIndex = 112
        Me.Label27.Tag = ""
        Me.Label27.Text = "Trajanje nesposobnosti radnika za rad"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUzrOzljede
        '
        Me.txtUzrOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUzrOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.txtUzrOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtUzrOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUzrOzljede.Location = New System.Drawing.Point(315, 606)
        Me.txtUzrOzljede.Name = "txtUzrOzljede"
        Me.txtUzrOzljede.ReadOnly = True
        Me.txtUzrOzljede.Size = New System.Drawing.Size(247, 22)
        Me.txtUzrOzljede.TabIndex = 21
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 609)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 111
        Me.Label28.Tag = ""
        Me.Label28.Text = "Uzrok ozljede"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNacNasOzljede
        '
        Me.txtNacNasOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNacNasOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.txtNacNasOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNacNasOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNacNasOzljede.Location = New System.Drawing.Point(315, 578)
        Me.txtNacNasOzljede.Name = "txtNacNasOzljede"
        Me.txtNacNasOzljede.ReadOnly = True
        Me.txtNacNasOzljede.Size = New System.Drawing.Size(247, 22)
        Me.txtNacNasOzljede.TabIndex = 19
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 581)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(148, 16)
        Me.Label29.TabIndex = 110
        Me.Label29.Tag = ""
        Me.Label29.Text = "Način nastanka ozljede"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIzvOzljede
        '
        Me.txtIzvOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIzvOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.txtIzvOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIzvOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIzvOzljede.Location = New System.Drawing.Point(315, 550)
        Me.txtIzvOzljede.Name = "txtIzvOzljede"
        Me.txtIzvOzljede.ReadOnly = True
        Me.txtIzvOzljede.Size = New System.Drawing.Size(247, 22)
        Me.txtIzvOzljede.TabIndex = 17
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 553)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 16)
        Me.Label30.TabIndex = 109
        Me.Label30.Tag = ""
        Me.Label30.Text = "Izvor ozljede"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOzlDioTijela
        '
        Me.txtOzlDioTijela.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOzlDioTijela.BackColor = System.Drawing.SystemColors.Window
        Me.txtOzlDioTijela.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOzlDioTijela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOzlDioTijela.Location = New System.Drawing.Point(315, 522)
        Me.txtOzlDioTijela.Name = "txtOzlDioTijela"
        Me.txtOzlDioTijela.ReadOnly = True
        Me.txtOzlDioTijela.Size = New System.Drawing.Size(247, 22)
        Me.txtOzlDioTijela.TabIndex = 15
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 525)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 16)
        Me.Label31.TabIndex = 108
        Me.Label31.Tag = ""
        Me.Label31.Text = "Ozlijeđeni dio tijela"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriOzljede
        '
        Me.txtPriOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPriOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPriOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPriOzljede.Location = New System.Drawing.Point(315, 494)
        Me.txtPriOzljede.Name = "txtPriOzljede"
        Me.txtPriOzljede.ReadOnly = True
        Me.txtPriOzljede.Size = New System.Drawing.Size(247, 22)
        Me.txtPriOzljede.TabIndex = 13
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 497)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(99, 16)
        Me.Label33.TabIndex = 107
        Me.Label33.Tag = ""
        Me.Label33.Text = "Priroda ozljede"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKolJeOsoLakOzlijedeno
        '
        Me.txtKolJeOsoLakOzlijedeno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolJeOsoLakOzlijedeno.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolJeOsoLakOzlijedeno.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKolJeOsoLakOzlijedeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolJeOsoLakOzlijedeno.Location = New System.Drawing.Point(315, 458)
        Me.txtKolJeOsoLakOzlijedeno.Name = "txtKolJeOsoLakOzlijedeno"
        Me.txtKolJeOsoLakOzlijedeno.ReadOnly = True
        Me.txtKolJeOsoLakOzlijedeno.Size = New System.Drawing.Size(247, 22)
        Me.txtKolJeOsoLakOzlijedeno.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 453)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(303, 32)
        Me.Label23.TabIndex = 100
        Me.Label23.Tag = ""
        Me.Label23.Text = "Koliko je osoba lakše ozlijeđeno (slučajevi koji nisu navedeni u prethodne dvije t" & _
            "očke)?"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKolJeOsoTezeOzlijedeno
        '
        Me.txtKolJeOsoTezeOzlijedeno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolJeOsoTezeOzlijedeno.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolJeOsoTezeOzlijedeno.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKolJeOsoTezeOzlijedeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolJeOsoTezeOzlijedeno.Location = New System.Drawing.Point(315, 424)
        Me.txtKolJeOsoTezeOzlijedeno.Name = "txtKolJeOsoTezeOzlijedeno"
        Me.txtKolJeOsoTezeOzlijedeno.ReadOnly = True
        Me.txtKolJeOsoTezeOzlijedeno.Size = New System.Drawing.Size(247, 22)
        Me.txtKolJeOsoTezeOzlijedeno.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 427)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(201, 16)
        Me.Label24.TabIndex = 99
        Me.Label24.Tag = ""
        Me.Label24.Text = "Koliko je osoba teže ozlijeđeno?"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove
        '
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Location = New System.Drawing.Point(315, 389)
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Name = "txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove"
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.ReadOnly = True
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.Size = New System.Drawing.Size(247, 22)
        Me.txtKolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 384)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(319, 32)
        Me.Label25.TabIndex = 98
        Me.Label25.Tag = ""
        Me.Label25.Text = "Koliko je osoba poginulo na mjestu rada odnosno umrlo na putu do zdravstvene usta" & _
            "nove?"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKolJeUkuOsoOzl
        '
        Me.txtKolJeUkuOsoOzl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolJeUkuOsoOzl.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolJeUkuOsoOzl.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKolJeUkuOsoOzl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolJeUkuOsoOzl.Location = New System.Drawing.Point(315, 348)
        Me.txtKolJeUkuOsoOzl.Name = "txtKolJeUkuOsoOzl"
        Me.txtKolJeUkuOsoOzl.ReadOnly = True
        Me.txtKolJeUkuOsoOzl.Size = New System.Drawing.Size(247, 22)
        Me.txtKolJeUkuOsoOzl.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 343)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(252, 32)
        Me.Label26.TabIndex = 97
        Me.Label26.Tag = ""
        Me.Label26.Text = "Koliko je ukupno osoba ozlijeđeno (zajedno s poginulima)?"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 235)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(143, 16)
        Me.Label22.TabIndex = 92
        Me.Label22.Tag = ""
        Me.Label22.Text = "Radnik se ozlijedio na:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.txtDruMjestu)
        Me.GroupBox5.Controls.Add(Me.rbDruMjestu)
        Me.GroupBox5.Controls.Add(Me.rbSluPutu)
        Me.GroupBox5.Controls.Add(Me.rbMjeObaPosOdnRadZadataka)
        Me.GroupBox5.Controls.Add(Me.rbPutuDoMjeRadaIObratno)
        Me.GroupBox5.Location = New System.Drawing.Point(155, 220)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(407, 120)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = ""
        '
        'txtDruMjestu
        '
        Me.txtDruMjestu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDruMjestu.BackColor = System.Drawing.SystemColors.Window
        Me.txtDruMjestu.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDruMjestu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDruMjestu.Location = New System.Drawing.Point(160, 90)
        Me.txtDruMjestu.Name = "txtDruMjestu"
        Me.txtDruMjestu.ReadOnly = True
        Me.txtDruMjestu.Size = New System.Drawing.Size(241, 22)
        Me.txtDruMjestu.TabIndex = 4
        '
        'rbDruMjestu
        '
        Me.rbDruMjestu.AutoSize = True
        Me.rbDruMjestu.Enabled = False
        Me.rbDruMjestu.Location = New System.Drawing.Point(6, 91)
        Me.rbDruMjestu.Name = "rbDruMjestu"
        Me.rbDruMjestu.Size = New System.Drawing.Size(121, 20)
        Me.rbDruMjestu.TabIndex = 3
        Me.rbDruMjestu.Tag = ""
        Me.rbDruMjestu.Text = "drugom mjestu?"
        Me.rbDruMjestu.UseVisualStyleBackColor = True
        '
        'rbSluPutu
        '
        Me.rbSluPutu.AutoSize = True
        Me.rbSluPutu.Enabled = False
        Me.rbSluPutu.Location = New System.Drawing.Point(6, 65)
        Me.rbSluPutu.Name = "rbSluPutu"
        Me.rbSluPutu.Size = New System.Drawing.Size(122, 20)
        Me.rbSluPutu.TabIndex = 2
        Me.rbSluPutu.Tag = ""
        Me.rbSluPutu.Text = "službenom putu,"
        Me.rbSluPutu.UseVisualStyleBackColor = True
        '
        'rbMjeObaPosOdnRadZadataka
        '
        Me.rbMjeObaPosOdnRadZadataka.AutoSize = True
        Me.rbMjeObaPosOdnRadZadataka.Checked = True
        Me.rbMjeObaPosOdnRadZadataka.Enabled = False
        Me.rbMjeObaPosOdnRadZadataka.Location = New System.Drawing.Point(6, 13)
        Me.rbMjeObaPosOdnRadZadataka.Name = "rbMjeObaPosOdnRadZadataka"
        Me.rbMjeObaPosOdnRadZadataka.Size = New System.Drawing.Size(341, 20)
        Me.rbMjeObaPosOdnRadZadataka.TabIndex = 0
        Me.rbMjeObaPosOdnRadZadataka.TabStop = True
        Me.rbMjeObaPosOdnRadZadataka.Tag = ""
        Me.rbMjeObaPosOdnRadZadataka.Text = "mjestu obavljanja poslova odnosno radnih zadataka,"
        Me.rbMjeObaPosOdnRadZadataka.UseVisualStyleBackColor = True
        '
        'rbPutuDoMjeRadaIObratno
        '
        Me.rbPutuDoMjeRadaIObratno.AutoSize = True
        Me.rbPutuDoMjeRadaIObratno.Enabled = False
        Me.rbPutuDoMjeRadaIObratno.Location = New System.Drawing.Point(6, 39)
        Me.rbPutuDoMjeRadaIObratno.Name = "rbPutuDoMjeRadaIObratno"
        Me.rbPutuDoMjeRadaIObratno.Size = New System.Drawing.Size(202, 20)
        Me.rbPutuDoMjeRadaIObratno.TabIndex = 1
        Me.rbPutuDoMjeRadaIObratno.Tag = ""
        Me.rbPutuDoMjeRadaIObratno.Text = "putu do mjesta rada i obratno,"
        Me.rbPutuDoMjeRadaIObratno.UseVisualStyleBackColor = True
        '
        'txtDatDanUTjeIDobaDanaKadaJeRadOzljeden
        '
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Location = New System.Drawing.Point(315, 192)
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Name = "txtDatDanUTjeIDobaDanaKadaJeRadOzljeden"
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.ReadOnly = True
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.Size = New System.Drawing.Size(247, 22)
        Me.txtDatDanUTjeIDobaDanaKadaJeRadOzljeden.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 187)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(303, 32)
        Me.Label21.TabIndex = 90
        Me.Label21.Tag = ""
        Me.Label21.Text = "Datum, dan u tjednu i doba dana kada je radnik ozljeđen"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDaNe5
        '
        Me.txtDaNe5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe5.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe5.Location = New System.Drawing.Point(315, 161)
        Me.txtDaNe5.Name = "txtDaNe5"
        Me.txtDaNe5.ReadOnly = True
        Me.txtDaNe5.Size = New System.Drawing.Size(247, 22)
        Me.txtDaNe5.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 136)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(556, 32)
        Me.Label19.TabIndex = 85
        Me.Label19.Tag = ""
        Me.Label19.Text = "Da li se takva ili slična ozljeda već dogodila prije toga na istome mjestu rada i" & _
            "li pri obavljanju istog posla?"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDaNe4
        '
        Me.txtDaNe4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe4.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe4.Location = New System.Drawing.Point(315, 112)
        Me.txtDaNe4.Name = "txtDaNe4"
        Me.txtDaNe4.ReadOnly = True
        Me.txtDaNe4.Size = New System.Drawing.Size(247, 22)
        Me.txtDaNe4.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 87)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(389, 16)
        Me.Label20.TabIndex = 61
        Me.Label20.Tag = ""
        Me.Label20.Text = "Da li je radnik i prije ozljede bio ozlijeđivan na radu i koliko puta?"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPosKojiJeRadObaKadaJeOzlijeden
        '
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Location = New System.Drawing.Point(315, 34)
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Name = "txtPosKojiJeRadObaKadaJeOzlijeden"
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.ReadOnly = True
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.Size = New System.Drawing.Size(247, 22)
        Me.txtPosKojiJeRadObaKadaJeOzlijeden.TabIndex = 0
        '
        'txtKolJeSatiRadRadKadaSeOzlijedio
        '
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Location = New System.Drawing.Point(315, 62)
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Name = "txtKolJeSatiRadRadKadaSeOzlijedio"
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.ReadOnly = True
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.Size = New System.Drawing.Size(247, 22)
        Me.txtKolJeSatiRadRadKadaSeOzlijedio.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(287, 16)
        Me.Label18.TabIndex = 57
        Me.Label18.Tag = ""
        Me.Label18.Text = "Posao koji je radnik obavljao kada je ozlijeđen"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(303, 16)
        Me.Label17.TabIndex = 58
        Me.Label17.Tag = ""
        Me.Label17.Text = "Koliko je sati radnik radio dana kada je ozlijeđen?"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.butOdustani2)
        Me.GroupBox3.Controls.Add(Me.butSpremi2)
        Me.GroupBox3.Controls.Add(Me.butPromijeni2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'butOdustani2
        '
        Me.butOdustani2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani2.Enabled = False
        Me.butOdustani2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani2.Location = New System.Drawing.Point(482, 15)
        Me.butOdustani2.Name = "butOdustani2"
        Me.butOdustani2.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani2.TabIndex = 29
        Me.butOdustani2.TabStop = False
        Me.butOdustani2.Text = "Odustani"
        Me.butOdustani2.UseVisualStyleBackColor = True
        '
        'butSpremi2
        '
        Me.butSpremi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi2.Enabled = False
        Me.butSpremi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi2.Location = New System.Drawing.Point(396, 15)
        Me.butSpremi2.Name = "butSpremi2"
        Me.butSpremi2.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi2.TabIndex = 27
        Me.butSpremi2.TabStop = False
        Me.butSpremi2.Text = "Spremi"
        Me.butSpremi2.UseVisualStyleBackColor = True
        '
        'butPromijeni2
        '
        Me.butPromijeni2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni2.Location = New System.Drawing.Point(310, 15)
        Me.butPromijeni2.Name = "butPromijeni2"
        Me.butPromijeni2.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni2.TabIndex = 1
        Me.butPromijeni2.TabStop = False
        Me.butPromijeni2.Text = "Promijeni"
        Me.butPromijeni2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(584, 877)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Profesionalne bolesti"
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.txtVrsBolesti)
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.GroupBox12.Controls.Add(Me.txtDatum2)
        Me.GroupBox12.Controls.Add(Me.txtMjesto2)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Controls.Add(Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2)
        Me.GroupBox12.Controls.Add(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2)
        Me.GroupBox12.Controls.Add(Me.Label48)
        Me.GroupBox12.Controls.Add(Me.GroupBox19)
        Me.GroupBox12.Controls.Add(Me.txtDaNe12)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.txtSteAgeKojiSuBiliIznGraProVriPro)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.GroupBox18)
        Me.GroupBox12.Controls.Add(Me.txtDaNe11)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.GroupBox17)
        Me.GroupBox12.Controls.Add(Me.txtDaNe10)
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.GroupBox21)
        Me.GroupBox12.Controls.Add(Me.txtDaNe9)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Controls.Add(Me.Label40)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.txtDaNe8)
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.txtDaNe7)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.GroupBox22)
        Me.GroupBox12.Controls.Add(Me.txtDaNe6)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.txtTraNesRadZaRadProBolesti)
        Me.GroupBox12.Controls.Add(Me.Label68)
        Me.GroupBox12.Controls.Add(Me.txtVriProNaMjeGdjeJeUstProBolest)
        Me.GroupBox12.Controls.Add(Me.Label67)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.txtNazProBolPreZakOListiProBolesti)
        Me.GroupBox12.Controls.Add(Me.Label64)
        Me.GroupBox12.Controls.Add(Me.txtNazSteAgeUzrBolesti)
        Me.GroupBox12.Controls.Add(Me.Label60)
        Me.GroupBox12.Controls.Add(Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio)
        Me.GroupBox12.Controls.Add(Me.Label63)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(568, 814)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Podaci o uvjetima rada te primjeni pravila zaštite na radu na poslovima i radnim " & _
            "zadacima gdje je radnik obolio od profesionalne bolesti"
        '
        'txtVrsBolesti
        '
        Me.txtVrsBolesti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVrsBolesti.BackColor = System.Drawing.SystemColors.Window
        Me.txtVrsBolesti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVrsBolesti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrsBolesti.Location = New System.Drawing.Point(94, 703)
        Me.txtVrsBolesti.Name = "txtVrsBolesti"
        Me.txtVrsBolesti.ReadOnly = True
        Me.txtVrsBolesti.Size = New System.Drawing.Size(161, 22)
        Me.txtVrsBolesti.TabIndex = 20
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 706)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(82, 16)
        Me.Label49.TabIndex = 155
        Me.Label49.Tag = "Vrsta bolesti"
        Me.Label49.Text = "Vrsta bolesti"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatum2
        '
        Me.txtDatum2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatum2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatum2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatum2.Location = New System.Drawing.Point(59, 740)
        Me.txtDatum2.Name = "txtDatum2"
        Me.txtDatum2.ReadOnly = True
        Me.txtDatum2.Size = New System.Drawing.Size(72, 22)
        Me.txtDatum2.TabIndex = 22
        '
        'txtMjesto2
        '
        Me.txtMjesto2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjesto2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjesto2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjesto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjesto2.Location = New System.Drawing.Point(190, 740)
        Me.txtMjesto2.Name = "txtMjesto2"
        Me.txtMjesto2.ReadOnly = True
        Me.txtMjesto2.Size = New System.Drawing.Size(372, 22)
        Me.txtMjesto2.TabIndex = 23
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.Location = New System.Drawing.Point(137, 743)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 16)
        Me.Label46.TabIndex = 15
        Me.Label46.Tag = "Mjesto"
        Me.Label46.Text = "Mjesto"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 743)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(47, 16)
        Me.Label47.TabIndex = 151
        Me.Label47.Tag = "Datum"
        Me.Label47.Text = "Datum"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddPreIImeRadKojiJeUpiPodUEvidenciju2
        '
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Location = New System.Drawing.Point(315, 784)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Name = "butAddPreIImeRadKojiJeUpiPodUEvidenciju2"
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Size = New System.Drawing.Size(247, 24)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.TabIndex = 150
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.TabStop = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Dodaj/promijeni  rad. koji je upisao podatke"
        '
        'cmbPreIImeRadKojiJeUpiPodUEvidenciju2
        '
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.FormattingEnabled = True
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Location = New System.Drawing.Point(6, 785)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Name = "cmbPreIImeRadKojiJeUpiPodUEvidenciju2"
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Size = New System.Drawing.Size(303, 24)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.TabIndex = 24
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Upisani radnici..."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.Location = New System.Drawing.Point(6, 765)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(351, 16)
        Me.Label48.TabIndex = 149
        Me.Label48.Tag = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label48.Text = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbDa12)
        Me.GroupBox19.Controls.Add(Me.rbNe12)
        Me.GroupBox19.Location = New System.Drawing.Point(261, 665)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox19.TabIndex = 18
        Me.GroupBox19.TabStop = False
        '
        'rbDa12
        '
        Me.rbDa12.AutoSize = True
        Me.rbDa12.Checked = True
        Me.rbDa12.Enabled = False
        Me.rbDa12.Location = New System.Drawing.Point(6, 10)
        Me.rbDa12.Name = "rbDa12"
        Me.rbDa12.Size = New System.Drawing.Size(45, 20)
        Me.rbDa12.TabIndex = 0
        Me.rbDa12.TabStop = True
        Me.rbDa12.Tag = ""
        Me.rbDa12.Text = "DA"
        Me.rbDa12.UseVisualStyleBackColor = True
        '
        'rbNe12
        '
        Me.rbNe12.AutoSize = True
        Me.rbNe12.Enabled = False
        Me.rbNe12.Location = New System.Drawing.Point(57, 10)
        Me.rbNe12.Name = "rbNe12"
        Me.rbNe12.Size = New System.Drawing.Size(45, 20)
        Me.rbNe12.TabIndex = 1
        Me.rbNe12.Tag = ""
        Me.rbNe12.Text = "NE"
        Me.rbNe12.UseVisualStyleBackColor = True
        '
        'txtDaNe12
        '
        Me.txtDaNe12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe12.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe12.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe12.Location = New System.Drawing.Point(375, 673)
        Me.txtDaNe12.Name = "txtDaNe12"
        Me.txtDaNe12.ReadOnly = True
        Me.txtDaNe12.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe12.TabIndex = 19
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 649)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(556, 32)
        Me.Label45.TabIndex = 143
        Me.Label45.Tag = ""
        Me.Label45.Text = "Da li je na radnom mjestu već bio registriran koji slučaj profesionalene bolesti " & _
            "radnika u posljednje dvije godine?"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSteAgeKojiSuBiliIznGraProVriPro
        '
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.BackColor = System.Drawing.SystemColors.Window
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Location = New System.Drawing.Point(261, 624)
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Name = "txtSteAgeKojiSuBiliIznGraProVriPro"
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.ReadOnly = True
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.Size = New System.Drawing.Size(301, 22)
        Me.txtSteAgeKojiSuBiliIznGraProVriPro.TabIndex = 17
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 603)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(556, 32)
        Me.Label44.TabIndex = 141
        Me.Label44.Tag = ""
        Me.Label44.Text = "Koji su štetni agensi bili iznad granica propisanih vrijedećim propisima i normam" & _
            "a prema podacima koje ima poduzeće?"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rbDa11)
        Me.GroupBox18.Controls.Add(Me.rbNe11)
        Me.GroupBox18.Location = New System.Drawing.Point(261, 568)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox18.TabIndex = 15
        Me.GroupBox18.TabStop = False
        '
        'rbDa11
        '
        Me.rbDa11.AutoSize = True
        Me.rbDa11.Checked = True
        Me.rbDa11.Enabled = False
        Me.rbDa11.Location = New System.Drawing.Point(6, 10)
        Me.rbDa11.Name = "rbDa11"
        Me.rbDa11.Size = New System.Drawing.Size(45, 20)
        Me.rbDa11.TabIndex = 0
        Me.rbDa11.TabStop = True
        Me.rbDa11.Tag = ""
        Me.rbDa11.Text = "DA"
        Me.rbDa11.UseVisualStyleBackColor = True
        '
        'rbNe11
        '
        Me.rbNe11.AutoSize = True
        Me.rbNe11.Enabled = False
        Me.rbNe11.Location = New System.Drawing.Point(57, 10)
        Me.rbNe11.Name = "rbNe11"
        Me.rbNe11.Size = New System.Drawing.Size(45, 20)
        Me.rbNe11.TabIndex = 1
        Me.rbNe11.Tag = ""
        Me.rbNe11.Text = "NE"
        Me.rbNe11.UseVisualStyleBackColor = True
        '
        'txtDaNe11
        '
        Me.txtDaNe11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe11.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe11.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe11.Location = New System.Drawing.Point(375, 576)
        Me.txtDaNe11.Name = "txtDaNe11"
        Me.txtDaNe11.ReadOnly = True
        Me.txtDaNe11.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe11.TabIndex = 16
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.Location = New System.Drawing.Point(6, 552)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(556, 32)
        Me.Label43.TabIndex = 138
        Me.Label43.Tag = ""
        Me.Label43.Text = "Da li rezultati ispitivanja radnog okoliša odgovaraju uvjetima ustanovljenim vrije" & _
            "dećim propisima i standardima?"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.rbDa10)
        Me.GroupBox17.Controls.Add(Me.rbNe10)
        Me.GroupBox17.Location = New System.Drawing.Point(261, 519)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox17.TabIndex = 13
        Me.GroupBox17.TabStop = False
        '
        'rbDa10
        '
        Me.rbDa10.AutoSize = True
        Me.rbDa10.Checked = True
        Me.rbDa10.Enabled = False
        Me.rbDa10.Location = New System.Drawing.Point(6, 10)
        Me.rbDa10.Name = "rbDa10"
        Me.rbDa10.Size = New System.Drawing.Size(45, 20)
        Me.rbDa10.TabIndex = 0
        Me.rbDa10.TabStop = True
        Me.rbDa10.Tag = ""
        Me.rbDa10.Text = "DA"
        Me.rbDa10.UseVisualStyleBackColor = True
        '
        'rbNe10
        '
        Me.rbNe10.AutoSize = True
        Me.rbNe10.Enabled = False
        Me.rbNe10.Location = New System.Drawing.Point(57, 10)
        Me.rbNe10.Name = "rbNe10"
        Me.rbNe10.Size = New System.Drawing.Size(45, 20)
        Me.rbNe10.TabIndex = 1
        Me.rbNe10.Tag = ""
        Me.rbNe10.Text = "NE"
        Me.rbNe10.UseVisualStyleBackColor = True
        '
        'txtDaNe10
        '
        Me.txtDaNe10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe10.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe10.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe10.Location = New System.Drawing.Point(375, 527)
        Me.txtDaNe10.Name = "txtDaNe10"
        Me.txtDaNe10.ReadOnly = True
        Me.txtDaNe10.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe10.TabIndex = 14
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.Location = New System.Drawing.Point(6, 503)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(491, 16)
        Me.Label42.TabIndex = 135
        Me.Label42.Tag = ""
        Me.Label42.Text = "Da li su na osnovu rezultata dobivenih ispitivanjem predlagane sanacijske mjere?"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.rbDa9)
        Me.GroupBox21.Controls.Add(Me.rbNe9)
        Me.GroupBox21.Location = New System.Drawing.Point(261, 468)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox21.TabIndex = 11
        Me.GroupBox21.TabStop = False
        '
        'rbDa9
        '
        Me.rbDa9.AutoSize = True
        Me.rbDa9.Checked = True
        Me.rbDa9.Enabled = False
        Me.rbDa9.Location = New System.Drawing.Point(6, 10)
        Me.rbDa9.Name = "rbDa9"
        Me.rbDa9.Size = New System.Drawing.Size(45, 20)
        Me.rbDa9.TabIndex = 0
        Me.rbDa9.TabStop = True
        Me.rbDa9.Tag = ""
        Me.rbDa9.Text = "DA"
        Me.rbDa9.UseVisualStyleBackColor = True
        '
        'rbNe9
        '
        Me.rbNe9.AutoSize = True
        Me.rbNe9.Enabled = False
        Me.rbNe9.Location = New System.Drawing.Point(57, 10)
        Me.rbNe9.Name = "rbNe9"
        Me.rbNe9.Size = New System.Drawing.Size(45, 20)
        Me.rbNe9.TabIndex = 1
        Me.rbNe9.Tag = ""
        Me.rbNe9.Text = "NE"
        Me.rbNe9.UseVisualStyleBackColor = True
        '
        'txtDaNe9
        '
        Me.txtDaNe9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe9.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe9.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe9.Location = New System.Drawing.Point(375, 477)
        Me.txtDaNe9.Name = "txtDaNe9"
        Me.txtDaNe9.ReadOnly = True
        Me.txtDaNe9.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe9.TabIndex = 12
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 452)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(521, 16)
        Me.Label41.TabIndex = 132
        Me.Label41.Tag = ""
        Me.Label41.Text = "Da li je ispitivanje radne okoline obavljeno u propisanim rokovima i na propisan " & _
            "način?"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 325)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(382, 16)
        Me.Label40.TabIndex = 131
        Me.Label40.Tag = ""
        Me.Label40.Text = "Da li su pri pregledima radnika predlagane zdravstvene mjere: "
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rbDa8)
        Me.GroupBox13.Controls.Add(Me.rbNe8)
        Me.GroupBox13.Location = New System.Drawing.Point(261, 290)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox13.TabIndex = 7
        Me.GroupBox13.TabStop = False
        '
        'rbDa8
        '
        Me.rbDa8.AutoSize = True
        Me.rbDa8.Checked = True
        Me.rbDa8.Enabled = False
        Me.rbDa8.Location = New System.Drawing.Point(6, 10)
        Me.rbDa8.Name = "rbDa8"
        Me.rbDa8.Size = New System.Drawing.Size(45, 20)
        Me.rbDa8.TabIndex = 0
        Me.rbDa8.TabStop = True
        Me.rbDa8.Tag = ""
        Me.rbDa8.Text = "DA"
        Me.rbDa8.UseVisualStyleBackColor = True
        '
        'rbNe8
        '
        Me.rbNe8.AutoSize = True
        Me.rbNe8.Enabled = False
        Me.rbNe8.Location = New System.Drawing.Point(57, 10)
        Me.rbNe8.Name = "rbNe8"
        Me.rbNe8.Size = New System.Drawing.Size(45, 20)
        Me.rbNe8.TabIndex = 1
        Me.rbNe8.Tag = ""
        Me.rbNe8.Text = "NE"
        Me.rbNe8.UseVisualStyleBackColor = True
        '
        'txtDaNe8
        '
        Me.txtDaNe8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe8.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe8.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe8.Location = New System.Drawing.Point(375, 299)
        Me.txtDaNe8.Name = "txtDaNe8"
        Me.txtDaNe8.ReadOnly = True
        Me.txtDaNe8.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe8.TabIndex = 8
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 272)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(510, 16)
        Me.Label39.TabIndex = 128
        Me.Label39.Tag = ""
        Me.Label39.Text = "Da li su obavljani odgovarajući zdravstveni pregledi radnika u propisanim rokovim" & _
            "a?"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rbDa7)
        Me.GroupBox15.Controls.Add(Me.rbNe7)
        Me.GroupBox15.Location = New System.Drawing.Point(261, 237)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = False
        '
        'rbDa7
        '
        Me.rbDa7.AutoSize = True
        Me.rbDa7.Checked = True
        Me.rbDa7.Enabled = False
        Me.rbDa7.Location = New System.Drawing.Point(6, 10)
        Me.rbDa7.Name = "rbDa7"
        Me.rbDa7.Size = New System.Drawing.Size(45, 20)
        Me.rbDa7.TabIndex = 0
        Me.rbDa7.TabStop = True
        Me.rbDa7.Tag = ""
        Me.rbDa7.Text = "DA"
        Me.rbDa7.UseVisualStyleBackColor = True
        '
        'rbNe7
        '
        Me.rbNe7.AutoSize = True
        Me.rbNe7.Enabled = False
        Me.rbNe7.Location = New System.Drawing.Point(57, 10)
        Me.rbNe7.Name = "rbNe7"
        Me.rbNe7.Size = New System.Drawing.Size(45, 20)
        Me.rbNe7.TabIndex = 1
        Me.rbNe7.Tag = ""
        Me.rbNe7.Text = "NE"
        Me.rbNe7.UseVisualStyleBackColor = True
        '
        'txtDaNe7
        '
        Me.txtDaNe7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe7.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe7.Location = New System.Drawing.Point(375, 246)
        Me.txtDaNe7.Name = "txtDaNe7"
        Me.txtDaNe7.ReadOnly = True
        Me.txtDaNe7.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe7.TabIndex = 6
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 219)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(396, 16)
        Me.Label35.TabIndex = 125
        Me.Label35.Tag = ""
        Me.Label35.Text = "Da li je radnik raspoređen na poslove s posebnim uvjetima rada?"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rbDa6)
        Me.GroupBox22.Controls.Add(Me.rbNe6)
        Me.GroupBox22.Location = New System.Drawing.Point(261, 157)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(108, 32)
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        '
        'rbDa6
        '
        Me.rbDa6.AutoSize = True
        Me.rbDa6.Checked = True
        Me.rbDa6.Enabled = False
        Me.rbDa6.Location = New System.Drawing.Point(6, 10)
        Me.rbDa6.Name = "rbDa6"
        Me.rbDa6.Size = New System.Drawing.Size(45, 20)
        Me.rbDa6.TabIndex = 0
        Me.rbDa6.TabStop = True
        Me.rbDa6.Tag = ""
        Me.rbDa6.Text = "DA"
        Me.rbDa6.UseVisualStyleBackColor = True
        '
        'rbNe6
        '
        Me.rbNe6.AutoSize = True
        Me.rbNe6.Enabled = False
        Me.rbNe6.Location = New System.Drawing.Point(57, 10)
        Me.rbNe6.Name = "rbNe6"
        Me.rbNe6.Size = New System.Drawing.Size(45, 20)
        Me.rbNe6.TabIndex = 1
        Me.rbNe6.Tag = ""
        Me.rbNe6.Text = "NE"
        Me.rbNe6.UseVisualStyleBackColor = True
        '
        'txtDaNe6
        '
        Me.txtDaNe6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaNe6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaNe6.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDaNe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDaNe6.Location = New System.Drawing.Point(375, 166)
        Me.txtDaNe6.Name = "txtDaNe6"
        Me.txtDaNe6.ReadOnly = True
        Me.txtDaNe6.Size = New System.Drawing.Size(187, 22)
        Me.txtDaNe6.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 141)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(556, 32)
        Me.Label34.TabIndex = 98
        Me.Label34.Tag = ""
        Me.Label34.Text = "Da li se na poslovima odnosno radnim zadacima koje je radnik obavljao prije bolest" & _
            "i računa staž osiguranja s povećanim trajanjem?"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTraNesRadZaRadProBolesti
        '
        Me.txtTraNesRadZaRadProBolesti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTraNesRadZaRadProBolesti.BackColor = System.Drawing.SystemColors.Window
        Me.txtTraNesRadZaRadProBolesti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTraNesRadZaRadProBolesti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTraNesRadZaRadProBolesti.Location = New System.Drawing.Point(503, 703)
        Me.txtTraNesRadZaRadProBolesti.Name = "txtTraNesRadZaRadProBolesti"
        Me.txtTraNesRadZaRadProBolesti.ReadOnly = True
        Me.txtTraNesRadZaRadProBolesti.Size = New System.Drawing.Size(60, 22)
        Me.txtTraNesRadZaRadProBolesti.TabIndex = 21
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label68.Location = New System.Drawing.Point(259, 706)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(238, 16)
        Me.Label68.TabIndex = 97
        Me.Label68.Tag = "Trajanje nesposobnosti radnika za rad"
        Me.Label68.Text = "Trajanje nesposobnosti radnika za rad"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVriProNaMjeGdjeJeUstProBolest
        '
        Me.txtVriProNaMjeGdjeJeUstProBolest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVriProNaMjeGdjeJeUstProBolest.BackColor = System.Drawing.SystemColors.Window
        Me.txtVriProNaMjeGdjeJeUstProBolest.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVriProNaMjeGdjeJeUstProBolest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVriProNaMjeGdjeJeUstProBolest.Location = New System.Drawing.Point(261, 427)
        Me.txtVriProNaMjeGdjeJeUstProBolest.Name = "txtVriProNaMjeGdjeJeUstProBolest"
        Me.txtVriProNaMjeGdjeJeUstProBolest.ReadOnly = True
        Me.txtVriProNaMjeGdjeJeUstProBolest.Size = New System.Drawing.Size(301, 22)
        Me.txtVriProNaMjeGdjeJeUstProBolest.TabIndex = 10
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 408)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(556, 32)
        Me.Label67.TabIndex = 95
        Me.Label67.Tag = ""
        Me.Label67.Text = "Koliko je vremena radnik proveo na obavljanju poslova i radnih zadataka na mjestu" & _
            " gdje je ustanovljena profesionalna bolest?"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.txtDrugo)
        Me.GroupBox14.Controls.Add(Me.rbDrugo)
        Me.GroupBox14.Controls.Add(Me.rbLijecenje)
        Me.GroupBox14.Controls.Add(Me.rbSkrRadVrijeme)
        Me.GroupBox14.Controls.Add(Me.rbProMjeRada)
        Me.GroupBox14.Controls.Add(Me.rbUpuNaOporavak)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 339)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(556, 66)
        Me.GroupBox14.TabIndex = 9
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Tag = ""
        '
        'txtDrugo
        '
        Me.txtDrugo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDrugo.BackColor = System.Drawing.Color.OldLace
        Me.txtDrugo.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDrugo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDrugo.Location = New System.Drawing.Point(342, 36)
        Me.txtDrugo.Name = "txtDrugo"
        Me.txtDrugo.ReadOnly = True
        Me.txtDrugo.Size = New System.Drawing.Size(208, 22)
        Me.txtDrugo.TabIndex = 5
        '
        'rbDrugo
        '
        Me.rbDrugo.AutoSize = True
        Me.rbDrugo.Enabled = False
        Me.rbDrugo.Location = New System.Drawing.Point(261, 37)
        Me.rbDrugo.Name = "rbDrugo"
        Me.rbDrugo.Size = New System.Drawing.Size(83, 20)
        Me.rbDrugo.TabIndex = 4
        Me.rbDrugo.Tag = ""
        Me.rbDrugo.Text = "e) drugo?"
        Me.rbDrugo.UseVisualStyleBackColor = True
        '
        'rbLijecenje
        '
        Me.rbLijecenje.AutoSize = True
        Me.rbLijecenje.Enabled = False
        Me.rbLijecenje.Location = New System.Drawing.Point(261, 11)
        Me.rbLijecenje.Name = "rbLijecenje"
        Me.rbLijecenje.Size = New System.Drawing.Size(97, 20)
        Me.rbLijecenje.TabIndex = 1
        Me.rbLijecenje.Tag = ""
        Me.rbLijecenje.Text = "d) liječenje, "
        Me.rbLijecenje.UseVisualStyleBackColor = True
        '
        'rbSkrRadVrijeme
        '
        Me.rbSkrRadVrijeme.AutoSize = True
        Me.rbSkrRadVrijeme.Enabled = False
        Me.rbSkrRadVrijeme.Location = New System.Drawing.Point(364, 11)
        Me.rbSkrRadVrijeme.Name = "rbSkrRadVrijeme"
        Me.rbSkrRadVrijeme.Size = New System.Drawing.Size(187, 20)
        Me.rbSkrRadVrijeme.TabIndex = 2
        Me.rbSkrRadVrijeme.Tag = ""
        Me.rbSkrRadVrijeme.Text = "c) skraćeno radno vrijeme, "
        Me.rbSkrRadVrijeme.UseVisualStyleBackColor = True
        '
        'rbProMjeRada
        '
        Me.rbProMjeRada.AutoSize = True
        Me.rbProMjeRada.Checked = True
        Me.rbProMjeRada.Enabled = False
        Me.rbProMjeRada.Location = New System.Drawing.Point(6, 11)
        Me.rbProMjeRada.Name = "rbProMjeRada"
        Me.rbProMjeRada.Size = New System.Drawing.Size(175, 20)
        Me.rbProMjeRada.TabIndex = 0
        Me.rbProMjeRada.TabStop = True
        Me.rbProMjeRada.Tag = ""
        Me.rbProMjeRada.Text = "a) promjena mjesta rada,"
        Me.rbProMjeRada.UseVisualStyleBackColor = True
        '
        'rbUpuNaOporavak
        '
        Me.rbUpuNaOporavak.AutoSize = True
        Me.rbUpuNaOporavak.Enabled = False
        Me.rbUpuNaOporavak.Location = New System.Drawing.Point(6, 37)
        Me.rbUpuNaOporavak.Name = "rbUpuNaOporavak"
        Me.rbUpuNaOporavak.Size = New System.Drawing.Size(188, 20)
        Me.rbUpuNaOporavak.TabIndex = 3
        Me.rbUpuNaOporavak.Tag = ""
        Me.rbUpuNaOporavak.Text = "b) upućivanje na oporavak,"
        Me.rbUpuNaOporavak.UseVisualStyleBackColor = True
        '
        'txtNazProBolPreZakOListiProBolesti
        '
        Me.txtNazProBolPreZakOListiProBolesti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazProBolPreZakOListiProBolesti.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazProBolPreZakOListiProBolesti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazProBolPreZakOListiProBolesti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazProBolPreZakOListiProBolesti.Location = New System.Drawing.Point(6, 116)
        Me.txtNazProBolPreZakOListiProBolesti.Name = "txtNazProBolPreZakOListiProBolesti"
        Me.txtNazProBolPreZakOListiProBolesti.ReadOnly = True
        Me.txtNazProBolPreZakOListiProBolesti.Size = New System.Drawing.Size(556, 22)
        Me.txtNazProBolPreZakOListiProBolesti.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 97)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(423, 16)
        Me.Label64.TabIndex = 58
        Me.Label64.Tag = ""
        Me.Label64.Text = "Naziv profesionalne bolesti prema Zakonu o listi profesionalnih bolesti"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazSteAgeUzrBolesti
        '
        Me.txtNazSteAgeUzrBolesti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazSteAgeUzrBolesti.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazSteAgeUzrBolesti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazSteAgeUzrBolesti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazSteAgeUzrBolesti.Location = New System.Drawing.Point(261, 194)
        Me.txtNazSteAgeUzrBolesti.Name = "txtNazSteAgeUzrBolesti"
        Me.txtNazSteAgeUzrBolesti.ReadOnly = True
        Me.txtNazSteAgeUzrBolesti.Size = New System.Drawing.Size(301, 22)
        Me.txtNazSteAgeUzrBolesti.TabIndex = 4
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label60.Location = New System.Drawing.Point(6, 197)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(249, 16)
        Me.Label60.TabIndex = 56
        Me.Label60.Tag = ""
        Me.Label60.Text = "Naziv štetnog agensa – uzročnika bolesti"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio
        '
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Location = New System.Drawing.Point(6, 72)
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Name = "txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio"
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.ReadOnly = True
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.Size = New System.Drawing.Size(556, 22)
        Me.txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label63.Location = New System.Drawing.Point(6, 37)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(556, 32)
        Me.Label63.TabIndex = 53
        Me.Label63.Tag = ""
        Me.Label63.Text = "Naziv nadležne zdravstvene ustanove koje je ustanovila profesionalnu bolest i datu" & _
            "m kada je ustanovljeno da je radnik obolio"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.butOdustani3)
        Me.GroupBox11.Controls.Add(Me.butSpremi3)
        Me.GroupBox11.Controls.Add(Me.butPromijeni3)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        '
        'butOdustani3
        '
        Me.butOdustani3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani3.Enabled = False
        Me.butOdustani3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani3.Location = New System.Drawing.Point(482, 15)
        Me.butOdustani3.Name = "butOdustani3"
        Me.butOdustani3.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani3.TabIndex = 30
        Me.butOdustani3.TabStop = False
        Me.butOdustani3.Text = "Odustani"
        Me.butOdustani3.UseVisualStyleBackColor = True
        '
        'butSpremi3
        '
        Me.butSpremi3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi3.Enabled = False
        Me.butSpremi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi3.Location = New System.Drawing.Point(396, 15)
        Me.butSpremi3.Name = "butSpremi3"
        Me.butSpremi3.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi3.TabIndex = 27
        Me.butSpremi3.TabStop = False
        Me.butSpremi3.Text = "Spremi"
        Me.butSpremi3.UseVisualStyleBackColor = True
        '
        'butPromijeni3
        '
        Me.butPromijeni3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni3.Location = New System.Drawing.Point(310, 15)
        Me.butPromijeni3.Name = "butPromijeni3"
        Me.butPromijeni3.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni3.TabIndex = 1
        Me.butPromijeni3.TabStop = False
        Me.butPromijeni3.Text = "Promijeni"
        Me.butPromijeni3.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.GroupBox20)
        Me.TabPage8.Controls.Add(Me.GroupBox16)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(584, 877)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "Poremećaji u tehnološkom procesu ..."
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.txtDatPorUTehProcesu)
        Me.GroupBox20.Controls.Add(Me.txtPodMjere)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.txtPosljedice)
        Me.GroupBox20.Controls.Add(Me.Label73)
        Me.GroupBox20.Controls.Add(Me.txtUzrok)
        Me.GroupBox20.Controls.Add(Me.Label72)
        Me.GroupBox20.Controls.Add(Me.txtOpisDogadaja)
        Me.GroupBox20.Controls.Add(Me.Label71)
        Me.GroupBox20.Controls.Add(Me.Label69)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(568, 943)
        Me.GroupBox20.TabIndex = 1
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Poremećaji u tehnološkom procesu koji su mogli izazvati štetne posledice po sigur" & _
            "nost i zdravlje radnika"
        '
        'txtDatPorUTehProcesu
        '
        Me.txtDatPorUTehProcesu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatPorUTehProcesu.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPorUTehProcesu.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPorUTehProcesu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPorUTehProcesu.Location = New System.Drawing.Point(115, 34)
        Me.txtDatPorUTehProcesu.Name = "txtDatPorUTehProcesu"
        Me.txtDatPorUTehProcesu.ReadOnly = True
        Me.txtDatPorUTehProcesu.Size = New System.Drawing.Size(72, 22)
        Me.txtDatPorUTehProcesu.TabIndex = 0
        '
        'txtPodMjere
        '
        Me.txtPodMjere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPodMjere.BackColor = System.Drawing.SystemColors.Window
        Me.txtPodMjere.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPodMjere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPodMjere.Location = New System.Drawing.Point(114, 212)
        Me.txtPodMjere.Multiline = True
        Me.txtPodMjere.Name = "txtPodMjere"
        Me.txtPodMjere.ReadOnly = True
        Me.txtPodMjere.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPodMjere.Size = New System.Drawing.Size(448, 44)
        Me.txtPodMjere.TabIndex = 4
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label74.Location = New System.Drawing.Point(7, 215)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(102, 16)
        Me.Label74.TabIndex = 84
        Me.Label74.Tag = "Poduzete mjere"
        Me.Label74.Text = "Poduzete mjere"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPosljedice
        '
        Me.txtPosljedice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosljedice.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosljedice.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosljedice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosljedice.Location = New System.Drawing.Point(115, 162)
        Me.txtPosljedice.Multiline = True
        Me.txtPosljedice.Name = "txtPosljedice"
        Me.txtPosljedice.ReadOnly = True
        Me.txtPosljedice.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPosljedice.Size = New System.Drawing.Size(447, 44)
        Me.txtPosljedice.TabIndex = 3
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label73.Location = New System.Drawing.Point(6, 165)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 82
        Me.Label73.Tag = "Posljedice"
        Me.Label73.Text = "Posljedice"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUzrok
        '
        Me.txtUzrok.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUzrok.BackColor = System.Drawing.SystemColors.Window
        Me.txtUzrok.Cursor = System.Windows.Forms.Cursors.No
        Me.txtUzrok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUzrok.Location = New System.Drawing.Point(115, 112)
        Me.txtUzrok.Multiline = True
        Me.txtUzrok.Name = "txtUzrok"
        Me.txtUzrok.ReadOnly = True
        Me.txtUzrok.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUzrok.Size = New System.Drawing.Size(447, 44)
        Me.txtUzrok.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label72.Location = New System.Drawing.Point(6, 115)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(43, 16)
        Me.Label72.TabIndex = 80
        Me.Label72.Tag = "Uzrok"
        Me.Label72.Text = "Uzrok"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOpisDogadaja
        '
        Me.txtOpisDogadaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpisDogadaja.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpisDogadaja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOpisDogadaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpisDogadaja.Location = New System.Drawing.Point(115, 62)
        Me.txtOpisDogadaja.Multiline = True
        Me.txtOpisDogadaja.Name = "txtOpisDogadaja"
        Me.txtOpisDogadaja.ReadOnly = True
        Me.txtOpisDogadaja.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtOpisDogadaja.Size = New System.Drawing.Size(447, 44)
        Me.txtOpisDogadaja.TabIndex = 1
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 65)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(98, 16)
        Me.Label71.TabIndex = 78
        Me.Label71.Tag = "Opis događaja"
        Me.Label71.Text = "Opis događaja"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 37)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(47, 16)
        Me.Label69.TabIndex = 76
        Me.Label69.Tag = "Datum"
        Me.Label69.Text = "Datum"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox16.Controls.Add(Me.butDodaj)
        Me.GroupBox16.Controls.Add(Me.butOdustani4)
        Me.GroupBox16.Controls.Add(Me.butSpremi4)
        Me.GroupBox16.Controls.Add(Me.butPromijeni4)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox16.TabIndex = 0
        Me.GroupBox16.TabStop = False
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(224, 15)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(80, 24)
        Me.butDodaj.TabIndex = 32
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Dodaj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butOdustani4
        '
        Me.butOdustani4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani4.Enabled = False
        Me.butOdustani4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani4.Location = New System.Drawing.Point(482, 15)
        Me.butOdustani4.Name = "butOdustani4"
        Me.butOdustani4.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani4.TabIndex = 31
        Me.butOdustani4.TabStop = False
        Me.butOdustani4.Text = "Odustani"
        Me.butOdustani4.UseVisualStyleBackColor = True
        '
        'butSpremi4
        '
        Me.butSpremi4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi4.Enabled = False
        Me.butSpremi4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi4.Location = New System.Drawing.Point(396, 15)
        Me.butSpremi4.Name = "butSpremi4"
        Me.butSpremi4.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi4.TabIndex = 27
        Me.butSpremi4.TabStop = False
        Me.butSpremi4.Text = "Spremi"
        Me.butSpremi4.UseVisualStyleBackColor = True
        '
        'butPromijeni4
        '
        Me.butPromijeni4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni4.Location = New System.Drawing.Point(310, 15)
        Me.butPromijeni4.Name = "butPromijeni4"
        Me.butPromijeni4.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni4.TabIndex = 1
        Me.butPromijeni4.TabStop = False
        Me.butPromijeni4.Text = "Promijeni"
        Me.butPromijeni4.UseVisualStyleBackColor = True
        '
        'frmOzljBolIPorUTehProcesu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(592, 906)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 1280)
        Me.MinimumSize = New System.Drawing.Size(608, 944)
        Me.Name = "frmOzljBolIPorUTehProcesu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Ozljede_bolesti_poremecaji"
        Me.Text = "Ozljede, bolesti i poremećaji u tehnološkom procesu - EK-3"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDaNe3 As System.Windows.Forms.TextBox
    Friend WithEvents rbDa3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDaNe2 As System.Windows.Forms.TextBox
    Friend WithEvents rbDa2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents rbDa1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRadVriRadUSatima As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMjeRada As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDjeOrganizacije As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRadStaz As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtStrObrazovanje As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSkoSprema As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtZanimanje As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPreIAdresa As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbZenski As System.Windows.Forms.RadioButton
    Friend WithEvents rbMuski As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStvEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtMjeRodenja As System.Windows.Forms.TextBox
    Friend WithEvents txtPreIIme As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj1 As System.Windows.Forms.Button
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
    Friend WithEvents rbNe5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDaNe4 As System.Windows.Forms.TextBox
    Friend WithEvents rbDa4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPosKojiJeRadObaKadaJeOzlijeden As System.Windows.Forms.TextBox
    Friend WithEvents txtKolJeSatiRadRadKadaSeOzlijedio As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi2 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi3 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTraNesRadZaRadProBolesti As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtVriProNaMjeGdjeJeUstProBolest As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDrugo As System.Windows.Forms.RadioButton
    Friend WithEvents rbLijecenje As System.Windows.Forms.RadioButton
    Friend WithEvents rbSkrRadVrijeme As System.Windows.Forms.RadioButton
    Friend WithEvents rbProMjeRada As System.Windows.Forms.RadioButton
    Friend WithEvents rbUpuNaOporavak As System.Windows.Forms.RadioButton
    Friend WithEvents txtNazProBolPreZakOListiProBolesti As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtNazSteAgeUzrBolesti As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtNazNadZdrUstIDatKadaJeUstDaJeRadObolio As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe6 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe7 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe7 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe8 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe8 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtDrugo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe9 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe9 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe11 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe11 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe10 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe10 As System.Windows.Forms.TextBox
    Friend WithEvents txtSteAgeKojiSuBiliIznGraProVriPro As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDa12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe12 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDaNe12 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtMjesto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents butAddPreIImeRadKojiJeUpiPodUEvidenciju2 As System.Windows.Forms.Button
    Friend WithEvents cmbPreIImeRadKojiJeUpiPodUEvidenciju2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi4 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPodMjere As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtPosljedice As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtUzrok As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtOpisDogadaja As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatRodenja As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani1 As System.Windows.Forms.Button
    Friend WithEvents butOdustani2 As System.Windows.Forms.Button
    Friend WithEvents txtDatum1 As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani3 As System.Windows.Forms.Button
    Friend WithEvents txtDatum2 As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani4 As System.Windows.Forms.Button
End Class
