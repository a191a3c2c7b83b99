Partial Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpuRA1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butUcitaj = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chbPosPreMirOsiguranju = New System.Windows.Forms.CheckBox
        Me.chbPosPreClanku = New System.Windows.Forms.CheckBox
        Me.chbPosPreDruZakonima = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtPosSuPreDrugimPropisima = New System.Windows.Forms.TextBox
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtTocka = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtPosSuPreClanku = New System.Windows.Forms.TextBox
        Me.txtJMBG = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPreRada = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtStrAlaAparati = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtKraOpisPoslova = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtTocki = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPreClanku = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPosZdrPreJeUcinjen = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.rbIzvanredni = New System.Windows.Forms.RadioButton
        Me.rbPeriodski = New System.Windows.Forms.RadioButton
        Me.rbPrethodni = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost = New System.Windows.Forms.TextBox
        Me.txtUkuRadStaz = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPosZaKojeSeUtvZdrSposobnost = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSkoSprema = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDatIMjeRodenja = New System.Windows.Forms.TextBox
        Me.txtZanimanje = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtImeOcaMajke = New System.Windows.Forms.TextBox
        Me.txtPreIIme = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDatum = New System.Windows.Forms.TextBox
        Me.txtBroj = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.butOdustani2 = New System.Windows.Forms.Button
        Me.butSpremi2 = New System.Windows.Forms.Button
        Me.butPromijeni2 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtBioStetnosti = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtKemTvari = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.chkbPrasina = New System.Windows.Forms.CheckBox
        Me.chkbNeiZracenja = New System.Windows.Forms.CheckBox
        Me.chkbIonZracenja = New System.Windows.Forms.CheckBox
        Me.chkbPovIzlOzljedama = New System.Windows.Forms.CheckBox
        Me.chkbPovAtmTlak = New System.Windows.Forms.CheckBox
        Me.chkbVibPoda = New System.Windows.Forms.CheckBox
        Me.chkbVibStrIliAlata = New System.Windows.Forms.CheckBox
        Me.chkbBuka = New System.Windows.Forms.CheckBox
        Me.chkbNisTemperatura = New System.Windows.Forms.CheckBox
        Me.chkbVisVlaznost = New System.Windows.Forms.CheckBox
        Me.chkbVisTemperatura = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkbJasGovor = New System.Windows.Forms.CheckBox
        Me.chkbRasBoja = New System.Windows.Forms.CheckBox
        Me.chkbVidNaBlizinu = New System.Windows.Forms.CheckBox
        Me.chkbVidNaDaljinu = New System.Windows.Forms.CheckBox
        Me.chkbDobSluh = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtKGGurTereta = New System.Windows.Forms.TextBox
        Me.txtKGPreTereta = New System.Windows.Forms.TextBox
        Me.txtKGDizTereta = New System.Windows.Forms.TextBox
        Me.chkbCucanje = New System.Windows.Forms.CheckBox
        Me.chkbUspStepenicama = New System.Windows.Forms.CheckBox
        Me.chkbDizTereta = New System.Windows.Forms.CheckBox
        Me.chkbPreTereta = New System.Windows.Forms.CheckBox
        Me.chkbGurTereta = New System.Windows.Forms.CheckBox
        Me.chkbUspLjestvama = New System.Windows.Forms.CheckBox
        Me.chkbKlecanje = New System.Windows.Forms.CheckBox
        Me.chkbUPokretu = New System.Windows.Forms.CheckBox
        Me.chkbBalansiranje = New System.Windows.Forms.CheckBox
        Me.chkbZakTrupa = New System.Windows.Forms.CheckBox
        Me.chkbRadSjedeci = New System.Windows.Forms.CheckBox
        Me.chkbKombinirano = New System.Windows.Forms.CheckBox
        Me.chkbPodvlacenje = New System.Windows.Forms.CheckBox
        Me.chkbUceSagibanje = New System.Windows.Forms.CheckBox
        Me.chkbRadStojeci = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.chkbMonotonija = New System.Windows.Forms.CheckBox
        Me.chkbRitOdreden = New System.Windows.Forms.CheckBox
        Me.chkbBrziTemRada = New System.Windows.Forms.CheckBox
        Me.chkbRadiNaTraci = New System.Windows.Forms.CheckBox
        Me.chkbRadiSaStrankama = New System.Windows.Forms.CheckBox
        Me.chkbRadiSGrupom = New System.Windows.Forms.CheckBox
        Me.chkbRadiSam = New System.Windows.Forms.CheckBox
        Me.chkbTerRad = New System.Windows.Forms.CheckBox
        Me.chkbNocRad = New System.Windows.Forms.CheckBox
        Me.chkbUSmjenama = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.chkbUMokrom = New System.Windows.Forms.CheckBox
        Me.chkbPodVodom = New System.Windows.Forms.CheckBox
        Me.chkbUVodi = New System.Windows.Forms.CheckBox
        Me.chkbUJami = New System.Windows.Forms.CheckBox
        Me.chkbNaVisini = New System.Windows.Forms.CheckBox
        Me.chkbNaOtvorenom = New System.Windows.Forms.CheckBox
        Me.chkbUZatvorenom = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(620, 750)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(612, 721)
        Me.TabPage1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.butUcitaj)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butUcitaj
        '
        Me.butUcitaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butUcitaj.BackColor = System.Drawing.SystemColors.Control
        Me.butUcitaj.Enabled = False
        Me.butUcitaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butUcitaj.Location = New System.Drawing.Point(236, 14)
        Me.butUcitaj.Name = "butUcitaj"
        Me.butUcitaj.Size = New System.Drawing.Size(100, 24)
        Me.butUcitaj.TabIndex = 30
        Me.butUcitaj.TabStop = False
        Me.butUcitaj.Text = "Učitaj radnika"
        Me.butUcitaj.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 16)
        Me.Label26.TabIndex = 28
        Me.Label26.Tag = "Evidencijski broj radnika"
        Me.Label26.Text = "EviBroj"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Info
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(60, 16)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 27
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(514, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 3
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(428, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 2
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(134, 14)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(96, 24)
        Me.butDodaj.TabIndex = 0
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Novi obrazac"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(342, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.chbPosPreMirOsiguranju)
        Me.GroupBox3.Controls.Add(Me.chbPosPreClanku)
        Me.GroupBox3.Controls.Add(Me.chbPosPreDruZakonima)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtPosSuPreDrugimPropisima)
        Me.GroupBox3.Controls.Add(Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtTocka)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtPosSuPreClanku)
        Me.GroupBox3.Controls.Add(Me.txtJMBG)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtPreRada)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtStrAlaAparati)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtKraOpisPoslova)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtTocki)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtPreClanku)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtPosZdrPreJeUcinjen)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.rbIzvanredni)
        Me.GroupBox3.Controls.Add(Me.rbPeriodski)
        Me.GroupBox3.Controls.Add(Me.rbPrethodni)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost)
        Me.GroupBox3.Controls.Add(Me.txtUkuRadStaz)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtPosZaKojeSeUtvZdrSposobnost)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtSkoSprema)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtDatIMjeRodenja)
        Me.GroupBox3.Controls.Add(Me.txtZanimanje)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtImeOcaMajke)
        Me.GroupBox3.Controls.Add(Me.txtPreIIme)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 612)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'chbPosPreMirOsiguranju
        '
        Me.chbPosPreMirOsiguranju.Enabled = False
        Me.chbPosPreMirOsiguranju.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chbPosPreMirOsiguranju.Location = New System.Drawing.Point(9, 261)
        Me.chbPosPreMirOsiguranju.Name = "chbPosPreMirOsiguranju"
        Me.chbPosPreMirOsiguranju.Size = New System.Drawing.Size(423, 52)
        Me.chbPosPreMirOsiguranju.TabIndex = 50
        Me.chbPosPreMirOsiguranju.Text = "Poslovi prema propisima o mirovinskom osiguranju utvrđeni kao poslovi na koijma s" & _
            "e staž osiguranja računa s povećanim trajanjem"
        Me.chbPosPreMirOsiguranju.UseVisualStyleBackColor = True
        '
        'chbPosPreClanku
        '
        Me.chbPosPreClanku.AutoSize = True
        Me.chbPosPreClanku.Enabled = False
        Me.chbPosPreClanku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chbPosPreClanku.Location = New System.Drawing.Point(9, 181)
        Me.chbPosPreClanku.Name = "chbPosPreClanku"
        Me.chbPosPreClanku.Size = New System.Drawing.Size(173, 20)
        Me.chbPosPreClanku.TabIndex = 49
        Me.chbPosPreClanku.Text = "Poslovi su prema članku"
        Me.chbPosPreClanku.UseVisualStyleBackColor = True
        '
        'chbPosPreDruZakonima
        '
        Me.chbPosPreDruZakonima.AutoSize = True
        Me.chbPosPreDruZakonima.Enabled = False
        Me.chbPosPreDruZakonima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chbPosPreDruZakonima.Location = New System.Drawing.Point(9, 207)
        Me.chbPosPreDruZakonima.Name = "chbPosPreDruZakonima"
        Me.chbPosPreDruZakonima.Size = New System.Drawing.Size(423, 20)
        Me.chbPosPreDruZakonima.TabIndex = 48
        Me.chbPosPreDruZakonima.Text = "Poslovi prema dugim zakonima, propisima ili kolektivnom Ugovoru"
        Me.chbPosPreDruZakonima.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 586)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(575, 16)
        Me.Label30.TabIndex = 47
        Me.Label30.Tag = ""
        Me.Label30.Text = "Pravilnika o sig. i zaš. zdravlja pri radu s računalom (N.N. 69/05), s ocjenom zd" & _
            "ravst. sposobnosti"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Visible = False
        '
        'txtPosSuPreDrugimPropisima
        '
        Me.txtPosSuPreDrugimPropisima.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosSuPreDrugimPropisima.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosSuPreDrugimPropisima.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosSuPreDrugimPropisima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosSuPreDrugimPropisima.Location = New System.Drawing.Point(9, 233)
        Me.txtPosSuPreDrugimPropisima.Name = "txtPosSuPreDrugimPropisima"
        Me.txtPosSuPreDrugimPropisima.ReadOnly = True
        Me.txtPosSuPreDrugimPropisima.Size = New System.Drawing.Size(581, 22)
        Me.txtPosSuPreDrugimPropisima.TabIndex = 10
        '
        'txtPraOPosSPosUvjRadaSOcjZdrSposobnosti
        '
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.BackColor = System.Drawing.SystemColors.Window
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Location = New System.Drawing.Point(236, 457)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Name = "txtPraOPosSPosUvjRadaSOcjZdrSposobnosti"
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.ReadOnly = True
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.Size = New System.Drawing.Size(355, 22)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnosti.TabIndex = 36
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(306, 182)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(274, 16)
        Me.Label25.TabIndex = 20
        Me.Label25.Tag = ""
        Me.Label25.Text = "Pravilnika o poslovima s posebnim uvj. rada."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTocka
        '
        Me.txtTocka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTocka.BackColor = System.Drawing.SystemColors.Window
        Me.txtTocka.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTocka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTocka.Location = New System.Drawing.Point(277, 179)
        Me.txtTocka.Name = "txtTocka"
        Me.txtTocka.ReadOnly = True
        Me.txtTocka.Size = New System.Drawing.Size(27, 22)
        Me.txtTocka.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(219, 182)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 18
        Me.Label24.Tag = ""
        Me.Label24.Text = ",    točka"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPosSuPreClanku
        '
        Me.txtPosSuPreClanku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosSuPreClanku.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosSuPreClanku.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosSuPreClanku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosSuPreClanku.Location = New System.Drawing.Point(184, 179)
        Me.txtPosSuPreClanku.Name = "txtPosSuPreClanku"
        Me.txtPosSuPreClanku.ReadOnly = True
        Me.txtPosSuPreClanku.Size = New System.Drawing.Size(34, 22)
        Me.txtPosSuPreClanku.TabIndex = 8
        '
        'txtJMBG
        '
        Me.txtJMBG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJMBG.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMBG.Cursor = System.Windows.Forms.Cursors.No
        Me.txtJMBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJMBG.Location = New System.Drawing.Point(455, 41)
        Me.txtJMBG.Name = "txtJMBG"
        Me.txtJMBG.ReadOnly = True
        Me.txtJMBG.Size = New System.Drawing.Size(139, 22)
        Me.txtJMBG.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(419, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Tag = ""
        Me.Label6.Text = "OIB"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPreRada
        '
        Me.txtPreRada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreRada.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreRada.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPreRada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPreRada.Location = New System.Drawing.Point(147, 545)
        Me.txtPreRada.Multiline = True
        Me.txtPreRada.Name = "txtPreRada"
        Me.txtPreRada.ReadOnly = True
        Me.txtPreRada.Size = New System.Drawing.Size(446, 44)
        Me.txtPreRada.TabIndex = 42
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 548)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Tag = ""
        Me.Label20.Text = "Predmet rada:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStrAlaAparati
        '
        Me.txtStrAlaAparati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrAlaAparati.BackColor = System.Drawing.SystemColors.Window
        Me.txtStrAlaAparati.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStrAlaAparati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStrAlaAparati.Location = New System.Drawing.Point(147, 514)
        Me.txtStrAlaAparati.Multiline = True
        Me.txtStrAlaAparati.Name = "txtStrAlaAparati"
        Me.txtStrAlaAparati.ReadOnly = True
        Me.txtStrAlaAparati.Size = New System.Drawing.Size(447, 25)
        Me.txtStrAlaAparati.TabIndex = 40
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 514)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(135, 16)
        Me.Label19.TabIndex = 39
        Me.Label19.Tag = ""
        Me.Label19.Text = "Strojevi, alati, aparati:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKraOpisPoslova
        '
        Me.txtKraOpisPoslova.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKraOpisPoslova.BackColor = System.Drawing.SystemColors.Window
        Me.txtKraOpisPoslova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKraOpisPoslova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKraOpisPoslova.Location = New System.Drawing.Point(147, 485)
        Me.txtKraOpisPoslova.Multiline = True
        Me.txtKraOpisPoslova.Name = "txtKraOpisPoslova"
        Me.txtKraOpisPoslova.ReadOnly = True
        Me.txtKraOpisPoslova.Size = New System.Drawing.Size(447, 23)
        Me.txtKraOpisPoslova.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 488)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 16)
        Me.Label18.TabIndex = 37
        Me.Label18.Tag = ""
        Me.Label18.Text = "Kratak opis poslova:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 401)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(316, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Tag = ""
        Me.Label17.Text = "Pravilnika o poslovima s posebnim uvjetima rada, ili"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTocki
        '
        Me.txtTocki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTocki.BackColor = System.Drawing.SystemColors.Window
        Me.txtTocki.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTocki.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTocki.Location = New System.Drawing.Point(521, 370)
        Me.txtTocki.Name = "txtTocki"
        Me.txtTocki.ReadOnly = True
        Me.txtTocki.Size = New System.Drawing.Size(26, 22)
        Me.txtTocki.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(467, 373)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 33
        Me.Label16.Tag = ""
        Me.Label16.Text = ",   točki"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPreClanku
        '
        Me.txtPreClanku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreClanku.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreClanku.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPreClanku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPreClanku.Location = New System.Drawing.Point(440, 370)
        Me.txtPreClanku.Name = "txtPreClanku"
        Me.txtPreClanku.ReadOnly = True
        Me.txtPreClanku.Size = New System.Drawing.Size(27, 22)
        Me.txtPreClanku.TabIndex = 32
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(345, 373)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 16)
        Me.Label15.TabIndex = 31
        Me.Label15.Tag = ""
        Me.Label15.Text = "prema članku"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPosZdrPreJeUcinjen
        '
        Me.txtPosZdrPreJeUcinjen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosZdrPreJeUcinjen.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosZdrPreJeUcinjen.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosZdrPreJeUcinjen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosZdrPreJeUcinjen.Location = New System.Drawing.Point(259, 370)
        Me.txtPosZdrPreJeUcinjen.Name = "txtPosZdrPreJeUcinjen"
        Me.txtPosZdrPreJeUcinjen.ReadOnly = True
        Me.txtPosZdrPreJeUcinjen.Size = New System.Drawing.Size(80, 22)
        Me.txtPosZdrPreJeUcinjen.TabIndex = 30
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 373)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(247, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Tag = ""
        Me.Label14.Text = "Posljednji zdravstveni pregled je učinjen"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbIzvanredni
        '
        Me.rbIzvanredni.AutoSize = True
        Me.rbIzvanredni.Enabled = False
        Me.rbIzvanredni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbIzvanredni.Location = New System.Drawing.Point(344, 344)
        Me.rbIzvanredni.Name = "rbIzvanredni"
        Me.rbIzvanredni.Size = New System.Drawing.Size(87, 20)
        Me.rbIzvanredni.TabIndex = 28
        Me.rbIzvanredni.Tag = ""
        Me.rbIzvanredni.Text = "Izvanredni"
        Me.rbIzvanredni.UseVisualStyleBackColor = True
        '
        'rbPeriodski
        '
        Me.rbPeriodski.AutoSize = True
        Me.rbPeriodski.Enabled = False
        Me.rbPeriodski.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPeriodski.Location = New System.Drawing.Point(255, 344)
        Me.rbPeriodski.Name = "rbPeriodski"
        Me.rbPeriodski.Size = New System.Drawing.Size(83, 20)
        Me.rbPeriodski.TabIndex = 27
        Me.rbPeriodski.Tag = ""
        Me.rbPeriodski.Text = "Periodski"
        Me.rbPeriodski.UseVisualStyleBackColor = True
        '
        'rbPrethodni
        '
        Me.rbPrethodni.AutoSize = True
        Me.rbPrethodni.Enabled = False
        Me.rbPrethodni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPrethodni.Location = New System.Drawing.Point(166, 344)
        Me.rbPrethodni.Name = "rbPrethodni"
        Me.rbPrethodni.Size = New System.Drawing.Size(83, 20)
        Me.rbPrethodni.TabIndex = 26
        Me.rbPrethodni.Tag = ""
        Me.rbPrethodni.Text = "Prethodni"
        Me.rbPrethodni.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 346)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(131, 16)
        Me.Label28.TabIndex = 25
        Me.Label28.Tag = ""
        Me.Label28.Text = "Zdravstveni pregled:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRadStazNaPosZaKojeSeUtvZdrSposobnost
        '
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Location = New System.Drawing.Point(533, 313)
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Name = "txtRadStazNaPosZaKojeSeUtvZdrSposobnost"
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.Size = New System.Drawing.Size(60, 22)
        Me.txtRadStazNaPosZaKojeSeUtvZdrSposobnost.TabIndex = 24
        '
        'txtUkuRadStaz
        '
        Me.txtUkuRadStaz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUkuRadStaz.BackColor = System.Drawing.SystemColors.Window
        Me.txtUkuRadStaz.Cursor = System.Windows.Forms.Cursors.No
        Me.txtUkuRadStaz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUkuRadStaz.Location = New System.Drawing.Point(122, 313)
        Me.txtUkuRadStaz.Name = "txtUkuRadStaz"
        Me.txtUkuRadStaz.ReadOnly = True
        Me.txtUkuRadStaz.Size = New System.Drawing.Size(49, 22)
        Me.txtUkuRadStaz.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(173, 316)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(359, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Tag = ""
        Me.Label12.Text = ".    Radni staž na poslovima za koje se utvrđuje zdrav. spos."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 316)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 16)
        Me.Label13.TabIndex = 21
        Me.Label13.Tag = ""
        Me.Label13.Text = "Ukupni radni staž"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPosZaKojeSeUtvZdrSposobnost
        '
        Me.txtPosZaKojeSeUtvZdrSposobnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosZaKojeSeUtvZdrSposobnost.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosZaKojeSeUtvZdrSposobnost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosZaKojeSeUtvZdrSposobnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosZaKojeSeUtvZdrSposobnost.Location = New System.Drawing.Point(9, 150)
        Me.txtPosZaKojeSeUtvZdrSposobnost.Multiline = True
        Me.txtPosZaKojeSeUtvZdrSposobnost.Name = "txtPosZaKojeSeUtvZdrSposobnost"
        Me.txtPosZaKojeSeUtvZdrSposobnost.ReadOnly = True
        Me.txtPosZaKojeSeUtvZdrSposobnost.Size = New System.Drawing.Size(584, 25)
        Me.txtPosZaKojeSeUtvZdrSposobnost.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(589, 27)
        Me.Label10.TabIndex = 14
        Me.Label10.Tag = ""
        Me.Label10.Text = "Poslovi za koje se utvrđuje zdravstvena sposobnost"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSkoSprema
        '
        Me.txtSkoSprema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkoSprema.BackColor = System.Drawing.SystemColors.Window
        Me.txtSkoSprema.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSkoSprema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkoSprema.Location = New System.Drawing.Point(455, 99)
        Me.txtSkoSprema.Name = "txtSkoSprema"
        Me.txtSkoSprema.ReadOnly = True
        Me.txtSkoSprema.Size = New System.Drawing.Size(139, 22)
        Me.txtSkoSprema.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(346, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Tag = ""
        Me.Label1.Text = "Školska sprema"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatIMjeRodenja
        '
        Me.txtDatIMjeRodenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatIMjeRodenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIMjeRodenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIMjeRodenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIMjeRodenja.Location = New System.Drawing.Point(157, 69)
        Me.txtDatIMjeRodenja.Name = "txtDatIMjeRodenja"
        Me.txtDatIMjeRodenja.ReadOnly = True
        Me.txtDatIMjeRodenja.Size = New System.Drawing.Size(437, 22)
        Me.txtDatIMjeRodenja.TabIndex = 4
        '
        'txtZanimanje
        '
        Me.txtZanimanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZanimanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtZanimanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZanimanje.Location = New System.Drawing.Point(100, 99)
        Me.txtZanimanje.Name = "txtZanimanje"
        Me.txtZanimanje.ReadOnly = True
        Me.txtZanimanje.Size = New System.Drawing.Size(236, 22)
        Me.txtZanimanje.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = ""
        Me.Label9.Text = "Zanimanje"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImeOcaMajke
        '
        Me.txtImeOcaMajke.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImeOcaMajke.BackColor = System.Drawing.SystemColors.Window
        Me.txtImeOcaMajke.Cursor = System.Windows.Forms.Cursors.No
        Me.txtImeOcaMajke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtImeOcaMajke.Location = New System.Drawing.Point(455, 13)
        Me.txtImeOcaMajke.Name = "txtImeOcaMajke"
        Me.txtImeOcaMajke.ReadOnly = True
        Me.txtImeOcaMajke.Size = New System.Drawing.Size(139, 22)
        Me.txtImeOcaMajke.TabIndex = 1
        '
        'txtPreIIme
        '
        Me.txtPreIIme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreIIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreIIme.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPreIIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPreIIme.Location = New System.Drawing.Point(100, 13)
        Me.txtPreIIme.Name = "txtPreIIme"
        Me.txtPreIIme.ReadOnly = True
        Me.txtPreIIme.Size = New System.Drawing.Size(236, 22)
        Me.txtPreIIme.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = ""
        Me.Label4.Text = "Datum i mjesto rođenja"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(346, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = ""
        Me.Label3.Text = "Ime oca - majke"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = ""
        Me.Label2.Text = "Ime i prezime"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtDatum)
        Me.GroupBox2.Controls.Add(Me.txtBroj)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 44)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(407, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Tag = ""
        Me.Label8.Text = "Datum"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = ""
        Me.Label7.Text = "Broj"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatum
        '
        Me.txtDatum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatum.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatum.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatum.Location = New System.Drawing.Point(489, 15)
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.ReadOnly = True
        Me.txtDatum.Size = New System.Drawing.Size(104, 22)
        Me.txtDatum.TabIndex = 1
        '
        'txtBroj
        '
        Me.txtBroj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBroj.Location = New System.Drawing.Point(78, 15)
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.ReadOnly = True
        Me.txtBroj.Size = New System.Drawing.Size(104, 22)
        Me.txtBroj.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(612, 755)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nastavak"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.butOdustani2)
        Me.GroupBox4.Controls.Add(Me.butSpremi2)
        Me.GroupBox4.Controls.Add(Me.butPromijeni2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 45)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'butOdustani2
        '
        Me.butOdustani2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani2.Enabled = False
        Me.butOdustani2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani2.Location = New System.Drawing.Point(514, 14)
        Me.butOdustani2.Name = "butOdustani2"
        Me.butOdustani2.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani2.TabIndex = 2
        Me.butOdustani2.TabStop = False
        Me.butOdustani2.Text = "Odustani"
        Me.butOdustani2.UseVisualStyleBackColor = True
        '
        'butSpremi2
        '
        Me.butSpremi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi2.Enabled = False
        Me.butSpremi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi2.Location = New System.Drawing.Point(428, 14)
        Me.butSpremi2.Name = "butSpremi2"
        Me.butSpremi2.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi2.TabIndex = 0
        Me.butSpremi2.TabStop = False
        Me.butSpremi2.Text = "Spremi"
        Me.butSpremi2.UseVisualStyleBackColor = True
        '
        'butPromijeni2
        '
        Me.butPromijeni2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni2.Location = New System.Drawing.Point(342, 14)
        Me.butPromijeni2.Name = "butPromijeni2"
        Me.butPromijeni2.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni2.TabIndex = 1
        Me.butPromijeni2.TabStop = False
        Me.butPromijeni2.Text = "Promijeni"
        Me.butPromijeni2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.txtBioStetnosti)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txtKemTvari)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.chkbPrasina)
        Me.GroupBox5.Controls.Add(Me.chkbNeiZracenja)
        Me.GroupBox5.Controls.Add(Me.chkbIonZracenja)
        Me.GroupBox5.Controls.Add(Me.chkbPovIzlOzljedama)
        Me.GroupBox5.Controls.Add(Me.chkbPovAtmTlak)
        Me.GroupBox5.Controls.Add(Me.chkbVibPoda)
        Me.GroupBox5.Controls.Add(Me.chkbVibStrIliAlata)
        Me.GroupBox5.Controls.Add(Me.chkbBuka)
        Me.GroupBox5.Controls.Add(Me.chkbNisTemperatura)
        Me.GroupBox5.Controls.Add(Me.chkbVisVlaznost)
        Me.GroupBox5.Controls.Add(Me.chkbVisTemperatura)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.chkbJasGovor)
        Me.GroupBox5.Controls.Add(Me.chkbRasBoja)
        Me.GroupBox5.Controls.Add(Me.chkbVidNaBlizinu)
        Me.GroupBox5.Controls.Add(Me.chkbVidNaDaljinu)
        Me.GroupBox5.Controls.Add(Me.chkbDobSluh)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.txtKGGurTereta)
        Me.GroupBox5.Controls.Add(Me.txtKGPreTereta)
        Me.GroupBox5.Controls.Add(Me.txtKGDizTereta)
        Me.GroupBox5.Controls.Add(Me.chkbCucanje)
        Me.GroupBox5.Controls.Add(Me.chkbUspStepenicama)
        Me.GroupBox5.Controls.Add(Me.chkbDizTereta)
        Me.GroupBox5.Controls.Add(Me.chkbPreTereta)
        Me.GroupBox5.Controls.Add(Me.chkbGurTereta)
        Me.GroupBox5.Controls.Add(Me.chkbUspLjestvama)
        Me.GroupBox5.Controls.Add(Me.chkbKlecanje)
        Me.GroupBox5.Controls.Add(Me.chkbUPokretu)
        Me.GroupBox5.Controls.Add(Me.chkbBalansiranje)
        Me.GroupBox5.Controls.Add(Me.chkbZakTrupa)
        Me.GroupBox5.Controls.Add(Me.chkbRadSjedeci)
        Me.GroupBox5.Controls.Add(Me.chkbKombinirano)
        Me.GroupBox5.Controls.Add(Me.chkbPodvlacenje)
        Me.GroupBox5.Controls.Add(Me.chkbUceSagibanje)
        Me.GroupBox5.Controls.Add(Me.chkbRadStojeci)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.chkbMonotonija)
        Me.GroupBox5.Controls.Add(Me.chkbRitOdreden)
        Me.GroupBox5.Controls.Add(Me.chkbBrziTemRada)
        Me.GroupBox5.Controls.Add(Me.chkbRadiNaTraci)
        Me.GroupBox5.Controls.Add(Me.chkbRadiSaStrankama)
        Me.GroupBox5.Controls.Add(Me.chkbRadiSGrupom)
        Me.GroupBox5.Controls.Add(Me.chkbRadiSam)
        Me.GroupBox5.Controls.Add(Me.chkbTerRad)
        Me.GroupBox5.Controls.Add(Me.chkbNocRad)
        Me.GroupBox5.Controls.Add(Me.chkbUSmjenama)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.chkbUMokrom)
        Me.GroupBox5.Controls.Add(Me.chkbPodVodom)
        Me.GroupBox5.Controls.Add(Me.chkbUVodi)
        Me.GroupBox5.Controls.Add(Me.chkbUJami)
        Me.GroupBox5.Controls.Add(Me.chkbNaVisini)
        Me.GroupBox5.Controls.Add(Me.chkbNaOtvorenom)
        Me.GroupBox5.Controls.Add(Me.chkbUZatvorenom)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(600, 554)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'txtBioStetnosti
        '
        Me.txtBioStetnosti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBioStetnosti.BackColor = System.Drawing.SystemColors.Window
        Me.txtBioStetnosti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBioStetnosti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBioStetnosti.Location = New System.Drawing.Point(128, 497)
        Me.txtBioStetnosti.Name = "txtBioStetnosti"
        Me.txtBioStetnosti.ReadOnly = True
        Me.txtBioStetnosti.Size = New System.Drawing.Size(466, 22)
        Me.txtBioStetnosti.TabIndex = 62
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 500)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 16)
        Me.Label22.TabIndex = 61
        Me.Label22.Tag = ""
        Me.Label22.Text = "Biološke štetnosti:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKemTvari
        '
        Me.txtKemTvari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKemTvari.BackColor = System.Drawing.SystemColors.Window
        Me.txtKemTvari.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKemTvari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKemTvari.Location = New System.Drawing.Point(128, 469)
        Me.txtKemTvari.Name = "txtKemTvari"
        Me.txtKemTvari.ReadOnly = True
        Me.txtKemTvari.Size = New System.Drawing.Size(466, 22)
        Me.txtKemTvari.TabIndex = 60
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 472)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 16)
        Me.Label21.TabIndex = 59
        Me.Label21.Tag = ""
        Me.Label21.Text = "Kemijske tvari:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkbPrasina
        '
        Me.chkbPrasina.AutoSize = True
        Me.chkbPrasina.Enabled = False
        Me.chkbPrasina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPrasina.Location = New System.Drawing.Point(88, 411)
        Me.chkbPrasina.Name = "chkbPrasina"
        Me.chkbPrasina.Size = New System.Drawing.Size(72, 20)
        Me.chkbPrasina.TabIndex = 54
        Me.chkbPrasina.Text = "prašina"
        Me.chkbPrasina.UseVisualStyleBackColor = True
        '
        'chkbNeiZracenja
        '
        Me.chkbNeiZracenja.AutoSize = True
        Me.chkbNeiZracenja.Enabled = False
        Me.chkbNeiZracenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbNeiZracenja.Location = New System.Drawing.Point(88, 437)
        Me.chkbNeiZracenja.Name = "chkbNeiZracenja"
        Me.chkbNeiZracenja.Size = New System.Drawing.Size(166, 20)
        Me.chkbNeiZracenja.TabIndex = 57
        Me.chkbNeiZracenja.Text = "neionizacijska zračenja"
        Me.chkbNeiZracenja.UseVisualStyleBackColor = True
        '
        'chkbIonZracenja
        '
        Me.chkbIonZracenja.AutoSize = True
        Me.chkbIonZracenja.Enabled = False
        Me.chkbIonZracenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbIonZracenja.Location = New System.Drawing.Point(361, 437)
        Me.chkbIonZracenja.Name = "chkbIonZracenja"
        Me.chkbIonZracenja.Size = New System.Drawing.Size(151, 20)
        Me.chkbIonZracenja.TabIndex = 58
        Me.chkbIonZracenja.Text = "ionizacijska zračenja"
        Me.chkbIonZracenja.UseVisualStyleBackColor = True
        '
        'chkbPovIzlOzljedama
        '
        Me.chkbPovIzlOzljedama.AutoSize = True
        Me.chkbPovIzlOzljedama.Enabled = False
        Me.chkbPovIzlOzljedama.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPovIzlOzljedama.Location = New System.Drawing.Point(361, 411)
        Me.chkbPovIzlOzljedama.Name = "chkbPovIzlOzljedama"
        Me.chkbPovIzlOzljedama.Size = New System.Drawing.Size(216, 20)
        Me.chkbPovIzlOzljedama.TabIndex = 56
        Me.chkbPovIzlOzljedama.Text = "povećana izloženost ozljedama"
        Me.chkbPovIzlOzljedama.UseVisualStyleBackColor = True
        '
        'chkbPovAtmTlak
        '
        Me.chkbPovAtmTlak.AutoSize = True
        Me.chkbPovAtmTlak.Enabled = False
        Me.chkbPovAtmTlak.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPovAtmTlak.Location = New System.Drawing.Point(361, 359)
        Me.chkbPovAtmTlak.Name = "chkbPovAtmTlak"
        Me.chkbPovAtmTlak.Size = New System.Drawing.Size(174, 20)
        Me.chkbPovAtmTlak.TabIndex = 50
        Me.chkbPovAtmTlak.Text = "povišeni atmosferski tlak"
        Me.chkbPovAtmTlak.UseVisualStyleBackColor = True
        '
        'chkbVibPoda
        '
        Me.chkbVibPoda.AutoSize = True
        Me.chkbVibPoda.Enabled = False
        Me.chkbVibPoda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVibPoda.Location = New System.Drawing.Point(236, 385)
        Me.chkbVibPoda.Name = "chkbVibPoda"
        Me.chkbVibPoda.Size = New System.Drawing.Size(113, 20)
        Me.chkbVibPoda.TabIndex = 52
        Me.chkbVibPoda.Text = "vibracije poda"
        Me.chkbVibPoda.UseVisualStyleBackColor = True
        '
        'chkbVibStrIliAlata
        '
        Me.chkbVibStrIliAlata.AutoSize = True
        Me.chkbVibStrIliAlata.Enabled = False
        Me.chkbVibStrIliAlata.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVibStrIliAlata.Location = New System.Drawing.Point(361, 385)
        Me.chkbVibStrIliAlata.Name = "chkbVibStrIliAlata"
        Me.chkbVibStrIliAlata.Size = New System.Drawing.Size(159, 20)
        Me.chkbVibStrIliAlata.TabIndex = 53
        Me.chkbVibStrIliAlata.Text = "vibracije stroja ili alata"
        Me.chkbVibStrIliAlata.UseVisualStyleBackColor = True
        '
        'chkbBuka
        '
        Me.chkbBuka.AutoSize = True
        Me.chkbBuka.Enabled = False
        Me.chkbBuka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbBuka.Location = New System.Drawing.Point(236, 411)
        Me.chkbBuka.Name = "chkbBuka"
        Me.chkbBuka.Size = New System.Drawing.Size(57, 20)
        Me.chkbBuka.TabIndex = 55
        Me.chkbBuka.Text = "buka"
        Me.chkbBuka.UseVisualStyleBackColor = True
        '
        'chkbNisTemperatura
        '
        Me.chkbNisTemperatura.AutoSize = True
        Me.chkbNisTemperatura.Enabled = False
        Me.chkbNisTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbNisTemperatura.Location = New System.Drawing.Point(88, 385)
        Me.chkbNisTemperatura.Name = "chkbNisTemperatura"
        Me.chkbNisTemperatura.Size = New System.Drawing.Size(134, 20)
        Me.chkbNisTemperatura.TabIndex = 51
        Me.chkbNisTemperatura.Text = "niska temperatura"
        Me.chkbNisTemperatura.UseVisualStyleBackColor = True
        '
        'chkbVisVlaznost
        '
        Me.chkbVisVlaznost.AutoSize = True
        Me.chkbVisVlaznost.Enabled = False
        Me.chkbVisVlaznost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVisVlaznost.Location = New System.Drawing.Point(236, 359)
        Me.chkbVisVlaznost.Name = "chkbVisVlaznost"
        Me.chkbVisVlaznost.Size = New System.Drawing.Size(119, 20)
        Me.chkbVisVlaznost.TabIndex = 49
        Me.chkbVisVlaznost.Text = "visoka vlažnost"
        Me.chkbVisVlaznost.UseVisualStyleBackColor = True
        '
        'chkbVisTemperatura
        '
        Me.chkbVisTemperatura.AutoSize = True
        Me.chkbVisTemperatura.Enabled = False
        Me.chkbVisTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVisTemperatura.Location = New System.Drawing.Point(88, 359)
        Me.chkbVisTemperatura.Name = "chkbVisTemperatura"
        Me.chkbVisTemperatura.Size = New System.Drawing.Size(142, 20)
        Me.chkbVisTemperatura.TabIndex = 48
        Me.chkbVisTemperatura.Text = "visoka temperatura"
        Me.chkbVisTemperatura.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 359)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 16)
        Me.Label11.TabIndex = 47
        Me.Label11.Tag = ""
        Me.Label11.Text = "Uvjeti rada:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkbJasGovor
        '
        Me.chkbJasGovor.AutoSize = True
        Me.chkbJasGovor.Enabled = False
        Me.chkbJasGovor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbJasGovor.Location = New System.Drawing.Point(233, 326)
        Me.chkbJasGovor.Name = "chkbJasGovor"
        Me.chkbJasGovor.Size = New System.Drawing.Size(98, 20)
        Me.chkbJasGovor.TabIndex = 46
        Me.chkbJasGovor.Text = "jasan govor"
        Me.chkbJasGovor.UseVisualStyleBackColor = True
        '
        'chkbRasBoja
        '
        Me.chkbRasBoja.AutoSize = True
        Me.chkbRasBoja.Enabled = False
        Me.chkbRasBoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRasBoja.Location = New System.Drawing.Point(342, 300)
        Me.chkbRasBoja.Name = "chkbRasBoja"
        Me.chkbRasBoja.Size = New System.Drawing.Size(146, 20)
        Me.chkbRasBoja.TabIndex = 44
        Me.chkbRasBoja.Text = "raspoznavanje boja"
        Me.chkbRasBoja.UseVisualStyleBackColor = True
        '
        'chkbVidNaBlizinu
        '
        Me.chkbVidNaBlizinu.AutoSize = True
        Me.chkbVidNaBlizinu.Enabled = False
        Me.chkbVidNaBlizinu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVidNaBlizinu.Location = New System.Drawing.Point(233, 300)
        Me.chkbVidNaBlizinu.Name = "chkbVidNaBlizinu"
        Me.chkbVidNaBlizinu.Size = New System.Drawing.Size(103, 20)
        Me.chkbVidNaBlizinu.TabIndex = 43
        Me.chkbVidNaBlizinu.Text = "vid na blizinu"
        Me.chkbVidNaBlizinu.UseVisualStyleBackColor = True
        '
        'chkbVidNaDaljinu
        '
        Me.chkbVidNaDaljinu.AutoSize = True
        Me.chkbVidNaDaljinu.Enabled = False
        Me.chkbVidNaDaljinu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbVidNaDaljinu.Location = New System.Drawing.Point(122, 300)
        Me.chkbVidNaDaljinu.Name = "chkbVidNaDaljinu"
        Me.chkbVidNaDaljinu.Size = New System.Drawing.Size(105, 20)
        Me.chkbVidNaDaljinu.TabIndex = 42
        Me.chkbVidNaDaljinu.Text = "vid na daljinu"
        Me.chkbVidNaDaljinu.UseVisualStyleBackColor = True
        '
        'chkbDobSluh
        '
        Me.chkbDobSluh.AutoSize = True
        Me.chkbDobSluh.Enabled = False
        Me.chkbDobSluh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbDobSluh.Location = New System.Drawing.Point(122, 326)
        Me.chkbDobSluh.Name = "chkbDobSluh"
        Me.chkbDobSluh.Size = New System.Drawing.Size(90, 20)
        Me.chkbDobSluh.TabIndex = 45
        Me.chkbDobSluh.Text = "dobar sluh"
        Me.chkbDobSluh.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 301)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 16)
        Me.Label31.TabIndex = 41
        Me.Label31.Tag = ""
        Me.Label31.Text = "U poslu je važan:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(564, 265)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 16)
        Me.Label32.TabIndex = 40
        Me.Label32.Tag = ""
        Me.Label32.Text = "kg"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(392, 265)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 16)
        Me.Label33.TabIndex = 37
        Me.Label33.Tag = ""
        Me.Label33.Text = "kg"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(220, 265)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 16)
        Me.Label34.TabIndex = 34
        Me.Label34.Tag = ""
        Me.Label34.Text = "kg"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKGGurTereta
        '
        Me.txtKGGurTereta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKGGurTereta.BackColor = System.Drawing.SystemColors.Window
        Me.txtKGGurTereta.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKGGurTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKGGurTereta.Location = New System.Drawing.Point(531, 262)
        Me.txtKGGurTereta.Name = "txtKGGurTereta"
        Me.txtKGGurTereta.ReadOnly = True
        Me.txtKGGurTereta.Size = New System.Drawing.Size(31, 22)
        Me.txtKGGurTereta.TabIndex = 39
        '
        'txtKGPreTereta
        '
        Me.txtKGPreTereta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKGPreTereta.BackColor = System.Drawing.SystemColors.Window
        Me.txtKGPreTereta.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKGPreTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKGPreTereta.Location = New System.Drawing.Point(359, 262)
        Me.txtKGPreTereta.Name = "txtKGPreTereta"
        Me.txtKGPreTereta.ReadOnly = True
        Me.txtKGPreTereta.Size = New System.Drawing.Size(31, 22)
        Me.txtKGPreTereta.TabIndex = 36
        '
        'txtKGDizTereta
        '
        Me.txtKGDizTereta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKGDizTereta.BackColor = System.Drawing.SystemColors.Window
        Me.txtKGDizTereta.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKGDizTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKGDizTereta.Location = New System.Drawing.Point(189, 262)
        Me.txtKGDizTereta.Name = "txtKGDizTereta"
        Me.txtKGDizTereta.ReadOnly = True
        Me.txtKGDizTereta.Size = New System.Drawing.Size(31, 22)
        Me.txtKGDizTereta.TabIndex = 33
        '
        'chkbCucanje
        '
        Me.chkbCucanje.AutoSize = True
        Me.chkbCucanje.Enabled = False
        Me.chkbCucanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbCucanje.Location = New System.Drawing.Point(249, 238)
        Me.chkbCucanje.Name = "chkbCucanje"
        Me.chkbCucanje.Size = New System.Drawing.Size(74, 20)
        Me.chkbCucanje.TabIndex = 30
        Me.chkbCucanje.Text = "čučanje"
        Me.chkbCucanje.UseVisualStyleBackColor = True
        '
        'chkbUspStepenicama
        '
        Me.chkbUspStepenicama.AutoSize = True
        Me.chkbUspStepenicama.Enabled = False
        Me.chkbUspStepenicama.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUspStepenicama.Location = New System.Drawing.Point(421, 238)
        Me.chkbUspStepenicama.Name = "chkbUspStepenicama"
        Me.chkbUspStepenicama.Size = New System.Drawing.Size(169, 20)
        Me.chkbUspStepenicama.TabIndex = 31
        Me.chkbUspStepenicama.Text = "uspinjanje stepenicama"
        Me.chkbUspStepenicama.UseVisualStyleBackColor = True
        '
        'chkbDizTereta
        '
        Me.chkbDizTereta.AutoSize = True
        Me.chkbDizTereta.Enabled = False
        Me.chkbDizTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbDizTereta.Location = New System.Drawing.Point(104, 264)
        Me.chkbDizTereta.Name = "chkbDizTereta"
        Me.chkbDizTereta.Size = New System.Drawing.Size(84, 20)
        Me.chkbDizTereta.TabIndex = 32
        Me.chkbDizTereta.Text = "diz. tereta"
        Me.chkbDizTereta.UseVisualStyleBackColor = True
        '
        'chkbPreTereta
        '
        Me.chkbPreTereta.AutoSize = True
        Me.chkbPreTereta.Enabled = False
        Me.chkbPreTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPreTereta.Location = New System.Drawing.Point(249, 264)
        Me.chkbPreTereta.Name = "chkbPreTereta"
        Me.chkbPreTereta.Size = New System.Drawing.Size(109, 20)
        Me.chkbPreTereta.TabIndex = 35
        Me.chkbPreTereta.Text = "prenoš. tereta"
        Me.chkbPreTereta.UseVisualStyleBackColor = True
        '
        'chkbGurTereta
        '
        Me.chkbGurTereta.AutoSize = True
        Me.chkbGurTereta.Enabled = False
        Me.chkbGurTereta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbGurTereta.Location = New System.Drawing.Point(421, 264)
        Me.chkbGurTereta.Name = "chkbGurTereta"
        Me.chkbGurTereta.Size = New System.Drawing.Size(109, 20)
        Me.chkbGurTereta.TabIndex = 38
        Me.chkbGurTereta.Text = "guranje tereta"
        Me.chkbGurTereta.UseVisualStyleBackColor = True
        '
        'chkbUspLjestvama
        '
        Me.chkbUspLjestvama.AutoSize = True
        Me.chkbUspLjestvama.Enabled = False
        Me.chkbUspLjestvama.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUspLjestvama.Location = New System.Drawing.Point(421, 212)
        Me.chkbUspLjestvama.Name = "chkbUspLjestvama"
        Me.chkbUspLjestvama.Size = New System.Drawing.Size(149, 20)
        Me.chkbUspLjestvama.TabIndex = 28
        Me.chkbUspLjestvama.Text = "uspinjanje ljestvama"
        Me.chkbUspLjestvama.UseVisualStyleBackColor = True
        '
        'chkbKlecanje
        '
        Me.chkbKlecanje.AutoSize = True
        Me.chkbKlecanje.Enabled = False
        Me.chkbKlecanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbKlecanje.Location = New System.Drawing.Point(249, 212)
        Me.chkbKlecanje.Name = "chkbKlecanje"
        Me.chkbKlecanje.Size = New System.Drawing.Size(78, 20)
        Me.chkbKlecanje.TabIndex = 27
        Me.chkbKlecanje.Text = "klečanje"
        Me.chkbKlecanje.UseVisualStyleBackColor = True
        '
        'chkbUPokretu
        '
        Me.chkbUPokretu.AutoSize = True
        Me.chkbUPokretu.Enabled = False
        Me.chkbUPokretu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUPokretu.Location = New System.Drawing.Point(104, 212)
        Me.chkbUPokretu.Name = "chkbUPokretu"
        Me.chkbUPokretu.Size = New System.Drawing.Size(82, 20)
        Me.chkbUPokretu.TabIndex = 26
        Me.chkbUPokretu.Text = "u pokretu"
        Me.chkbUPokretu.UseVisualStyleBackColor = True
        '
        'chkbBalansiranje
        '
        Me.chkbBalansiranje.AutoSize = True
        Me.chkbBalansiranje.Enabled = False
        Me.chkbBalansiranje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbBalansiranje.Location = New System.Drawing.Point(421, 186)
        Me.chkbBalansiranje.Name = "chkbBalansiranje"
        Me.chkbBalansiranje.Size = New System.Drawing.Size(101, 20)
        Me.chkbBalansiranje.TabIndex = 25
        Me.chkbBalansiranje.Text = "balansiranje"
        Me.chkbBalansiranje.UseVisualStyleBackColor = True
        '
        'chkbZakTrupa
        '
        Me.chkbZakTrupa.AutoSize = True
        Me.chkbZakTrupa.Enabled = False
        Me.chkbZakTrupa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbZakTrupa.Location = New System.Drawing.Point(249, 186)
        Me.chkbZakTrupa.Name = "chkbZakTrupa"
        Me.chkbZakTrupa.Size = New System.Drawing.Size(122, 20)
        Me.chkbZakTrupa.TabIndex = 24
        Me.chkbZakTrupa.Text = "zakretanje trupa"
        Me.chkbZakTrupa.UseVisualStyleBackColor = True
        '
        'chkbRadSjedeci
        '
        Me.chkbRadSjedeci.AutoSize = True
        Me.chkbRadSjedeci.Enabled = False
        Me.chkbRadSjedeci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadSjedeci.Location = New System.Drawing.Point(104, 186)
        Me.chkbRadSjedeci.Name = "chkbRadSjedeci"
        Me.chkbRadSjedeci.Size = New System.Drawing.Size(94, 20)
        Me.chkbRadSjedeci.TabIndex = 23
        Me.chkbRadSjedeci.Text = "rad sjedeći"
        Me.chkbRadSjedeci.UseVisualStyleBackColor = True
        '
        'chkbKombinirano
        '
        Me.chkbKombinirano.AutoSize = True
        Me.chkbKombinirano.Enabled = False
        Me.chkbKombinirano.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbKombinirano.Location = New System.Drawing.Point(104, 238)
        Me.chkbKombinirano.Name = "chkbKombinirano"
        Me.chkbKombinirano.Size = New System.Drawing.Size(101, 20)
        Me.chkbKombinirano.TabIndex = 29
        Me.chkbKombinirano.Text = "kombinirano"
        Me.chkbKombinirano.UseVisualStyleBackColor = True
        '
        'chkbPodvlacenje
        '
        Me.chkbPodvlacenje.AutoSize = True
        Me.chkbPodvlacenje.Enabled = False
        Me.chkbPodvlacenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPodvlacenje.Location = New System.Drawing.Point(421, 159)
        Me.chkbPodvlacenje.Name = "chkbPodvlacenje"
        Me.chkbPodvlacenje.Size = New System.Drawing.Size(102, 20)
        Me.chkbPodvlacenje.TabIndex = 22
        Me.chkbPodvlacenje.Text = "podvlačenje"
        Me.chkbPodvlacenje.UseVisualStyleBackColor = True
        '
        'chkbUceSagibanje
        '
        Me.chkbUceSagibanje.AutoSize = True
        Me.chkbUceSagibanje.Enabled = False
        Me.chkbUceSagibanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUceSagibanje.Location = New System.Drawing.Point(249, 160)
        Me.chkbUceSagibanje.Name = "chkbUceSagibanje"
        Me.chkbUceSagibanje.Size = New System.Drawing.Size(141, 20)
        Me.chkbUceSagibanje.TabIndex = 21
        Me.chkbUceSagibanje.Text = "učestalo sagibanje"
        Me.chkbUceSagibanje.UseVisualStyleBackColor = True
        '
        'chkbRadStojeci
        '
        Me.chkbRadStojeci.AutoSize = True
        Me.chkbRadStojeci.Enabled = False
        Me.chkbRadStojeci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadStojeci.Location = New System.Drawing.Point(104, 160)
        Me.chkbRadStojeci.Name = "chkbRadStojeci"
        Me.chkbRadStojeci.Size = New System.Drawing.Size(89, 20)
        Me.chkbRadStojeci.TabIndex = 20
        Me.chkbRadStojeci.Text = "rad stojeći"
        Me.chkbRadStojeci.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 160)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 45)
        Me.Label35.TabIndex = 19
        Me.Label35.Tag = ""
        Me.Label35.Text = "Položaj tijela i aktivnosti:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkbMonotonija
        '
        Me.chkbMonotonija.AutoSize = True
        Me.chkbMonotonija.Enabled = False
        Me.chkbMonotonija.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbMonotonija.Location = New System.Drawing.Point(412, 128)
        Me.chkbMonotonija.Name = "chkbMonotonija"
        Me.chkbMonotonija.Size = New System.Drawing.Size(93, 20)
        Me.chkbMonotonija.TabIndex = 18
        Me.chkbMonotonija.Text = "monotonija"
        Me.chkbMonotonija.UseVisualStyleBackColor = True
        '
        'chkbRitOdreden
        '
        Me.chkbRitOdreden.AutoSize = True
        Me.chkbRitOdreden.Enabled = False
        Me.chkbRitOdreden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRitOdreden.Location = New System.Drawing.Point(272, 128)
        Me.chkbRitOdreden.Name = "chkbRitOdreden"
        Me.chkbRitOdreden.Size = New System.Drawing.Size(110, 20)
        Me.chkbRitOdreden.TabIndex = 17
        Me.chkbRitOdreden.Text = "ritam određen"
        Me.chkbRitOdreden.UseVisualStyleBackColor = True
        '
        'chkbBrziTemRada
        '
        Me.chkbBrziTemRada.AutoSize = True
        Me.chkbBrziTemRada.Enabled = False
        Me.chkbBrziTemRada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbBrziTemRada.Location = New System.Drawing.Point(146, 128)
        Me.chkbBrziTemRada.Name = "chkbBrziTemRada"
        Me.chkbBrziTemRada.Size = New System.Drawing.Size(120, 20)
        Me.chkbBrziTemRada.TabIndex = 16
        Me.chkbBrziTemRada.Text = "brzi tempo rada"
        Me.chkbBrziTemRada.UseVisualStyleBackColor = True
        '
        'chkbRadiNaTraci
        '
        Me.chkbRadiNaTraci.AutoSize = True
        Me.chkbRadiNaTraci.Enabled = False
        Me.chkbRadiNaTraci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadiNaTraci.Location = New System.Drawing.Point(412, 102)
        Me.chkbRadiNaTraci.Name = "chkbRadiNaTraci"
        Me.chkbRadiNaTraci.Size = New System.Drawing.Size(96, 20)
        Me.chkbRadiNaTraci.TabIndex = 15
        Me.chkbRadiNaTraci.Text = "radi na traci"
        Me.chkbRadiNaTraci.UseVisualStyleBackColor = True
        '
        'chkbRadiSaStrankama
        '
        Me.chkbRadiSaStrankama.AutoSize = True
        Me.chkbRadiSaStrankama.Enabled = False
        Me.chkbRadiSaStrankama.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadiSaStrankama.Location = New System.Drawing.Point(272, 102)
        Me.chkbRadiSaStrankama.Name = "chkbRadiSaStrankama"
        Me.chkbRadiSaStrankama.Size = New System.Drawing.Size(134, 20)
        Me.chkbRadiSaStrankama.TabIndex = 14
        Me.chkbRadiSaStrankama.Text = "radi sa strankama"
        Me.chkbRadiSaStrankama.UseVisualStyleBackColor = True
        '
        'chkbRadiSGrupom
        '
        Me.chkbRadiSGrupom.AutoSize = True
        Me.chkbRadiSGrupom.Enabled = False
        Me.chkbRadiSGrupom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadiSGrupom.Location = New System.Drawing.Point(146, 102)
        Me.chkbRadiSGrupom.Name = "chkbRadiSGrupom"
        Me.chkbRadiSGrupom.Size = New System.Drawing.Size(109, 20)
        Me.chkbRadiSGrupom.TabIndex = 13
        Me.chkbRadiSGrupom.Text = "radi s grupom"
        Me.chkbRadiSGrupom.UseVisualStyleBackColor = True
        '
        'chkbRadiSam
        '
        Me.chkbRadiSam.AutoSize = True
        Me.chkbRadiSam.Enabled = False
        Me.chkbRadiSam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbRadiSam.Location = New System.Drawing.Point(515, 76)
        Me.chkbRadiSam.Name = "chkbRadiSam"
        Me.chkbRadiSam.Size = New System.Drawing.Size(79, 20)
        Me.chkbRadiSam.TabIndex = 12
        Me.chkbRadiSam.Text = "radi sam"
        Me.chkbRadiSam.UseVisualStyleBackColor = True
        '
        'chkbTerRad
        '
        Me.chkbTerRad.AutoSize = True
        Me.chkbTerRad.Enabled = False
        Me.chkbTerRad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbTerRad.Location = New System.Drawing.Point(412, 76)
        Me.chkbTerRad.Name = "chkbTerRad"
        Me.chkbTerRad.Size = New System.Drawing.Size(97, 20)
        Me.chkbTerRad.TabIndex = 11
        Me.chkbTerRad.Text = "terenski rad"
        Me.chkbTerRad.UseVisualStyleBackColor = True
        '
        'chkbNocRad
        '
        Me.chkbNocRad.AutoSize = True
        Me.chkbNocRad.Enabled = False
        Me.chkbNocRad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbNocRad.Location = New System.Drawing.Point(272, 76)
        Me.chkbNocRad.Name = "chkbNocRad"
        Me.chkbNocRad.Size = New System.Drawing.Size(82, 20)
        Me.chkbNocRad.TabIndex = 10
        Me.chkbNocRad.Text = "noćni rad"
        Me.chkbNocRad.UseVisualStyleBackColor = True
        '
        'chkbUSmjenama
        '
        Me.chkbUSmjenama.AutoSize = True
        Me.chkbUSmjenama.Enabled = False
        Me.chkbUSmjenama.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUSmjenama.Location = New System.Drawing.Point(146, 76)
        Me.chkbUSmjenama.Name = "chkbUSmjenama"
        Me.chkbUSmjenama.Size = New System.Drawing.Size(100, 20)
        Me.chkbUSmjenama.TabIndex = 9
        Me.chkbUSmjenama.Text = "u smjenama"
        Me.chkbUSmjenama.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 77)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 16)
        Me.Label40.TabIndex = 8
        Me.Label40.Tag = ""
        Me.Label40.Text = "Organizacija rada:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkbUMokrom
        '
        Me.chkbUMokrom.AutoSize = True
        Me.chkbUMokrom.Enabled = False
        Me.chkbUMokrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUMokrom.Location = New System.Drawing.Point(375, 42)
        Me.chkbUMokrom.Name = "chkbUMokrom"
        Me.chkbUMokrom.Size = New System.Drawing.Size(86, 20)
        Me.chkbUMokrom.TabIndex = 7
        Me.chkbUMokrom.Text = "u mokrom"
        Me.chkbUMokrom.UseVisualStyleBackColor = True
        '
        'chkbPodVodom
        '
        Me.chkbPodVodom.AutoSize = True
        Me.chkbPodVodom.Enabled = False
        Me.chkbPodVodom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbPodVodom.Location = New System.Drawing.Point(260, 42)
        Me.chkbPodVodom.Name = "chkbPodVodom"
        Me.chkbPodVodom.Size = New System.Drawing.Size(96, 20)
        Me.chkbPodVodom.TabIndex = 6
        Me.chkbPodVodom.Text = "pod vodom"
        Me.chkbPodVodom.UseVisualStyleBackColor = True
        '
        'chkbUVodi
        '
        Me.chkbUVodi.AutoSize = True
        Me.chkbUVodi.Enabled = False
        Me.chkbUVodi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUVodi.Location = New System.Drawing.Point(146, 42)
        Me.chkbUVodi.Name = "chkbUVodi"
        Me.chkbUVodi.Size = New System.Drawing.Size(63, 20)
        Me.chkbUVodi.TabIndex = 5
        Me.chkbUVodi.Text = "u vodi"
        Me.chkbUVodi.UseVisualStyleBackColor = True
        '
        'chkbUJami
        '
        Me.chkbUJami.AutoSize = True
        Me.chkbUJami.Enabled = False
        Me.chkbUJami.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUJami.Location = New System.Drawing.Point(467, 16)
        Me.chkbUJami.Name = "chkbUJami"
        Me.chkbUJami.Size = New System.Drawing.Size(62, 20)
        Me.chkbUJami.TabIndex = 4
        Me.chkbUJami.Text = "u jami"
        Me.chkbUJami.UseVisualStyleBackColor = True
        '
        'chkbNaVisini
        '
        Me.chkbNaVisini.AutoSize = True
        Me.chkbNaVisini.Enabled = False
        Me.chkbNaVisini.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbNaVisini.Location = New System.Drawing.Point(375, 16)
        Me.chkbNaVisini.Name = "chkbNaVisini"
        Me.chkbNaVisini.Size = New System.Drawing.Size(75, 20)
        Me.chkbNaVisini.TabIndex = 3
        Me.chkbNaVisini.Text = "na visini"
        Me.chkbNaVisini.UseVisualStyleBackColor = True
        '
        'chkbNaOtvorenom
        '
        Me.chkbNaOtvorenom.AutoSize = True
        Me.chkbNaOtvorenom.Enabled = False
        Me.chkbNaOtvorenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbNaOtvorenom.Location = New System.Drawing.Point(260, 16)
        Me.chkbNaOtvorenom.Name = "chkbNaOtvorenom"
        Me.chkbNaOtvorenom.Size = New System.Drawing.Size(109, 20)
        Me.chkbNaOtvorenom.TabIndex = 2
        Me.chkbNaOtvorenom.Text = "na otvorenom"
        Me.chkbNaOtvorenom.UseVisualStyleBackColor = True
        '
        'chkbUZatvorenom
        '
        Me.chkbUZatvorenom.AutoSize = True
        Me.chkbUZatvorenom.Enabled = False
        Me.chkbUZatvorenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbUZatvorenom.Location = New System.Drawing.Point(146, 16)
        Me.chkbUZatvorenom.Name = "chkbUZatvorenom"
        Me.chkbUZatvorenom.Size = New System.Drawing.Size(107, 20)
        Me.chkbUZatvorenom.TabIndex = 1
        Me.chkbUZatvorenom.Text = "u zatvorenom"
        Me.chkbUZatvorenom.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 17)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(82, 16)
        Me.Label41.TabIndex = 0
        Me.Label41.Tag = ""
        Me.Label41.Text = "Mjesto rada:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 460)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(223, 16)
        Me.Label5.TabIndex = 51
        Me.Label5.Tag = ""
        Me.Label5.Text = "s ocjenom zdravstvene sposobnosti"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA
        '
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.BackColor = System.Drawing.SystemColors.Window
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Location = New System.Drawing.Point(6, 429)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Name = "txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA"
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.ReadOnly = True
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.Size = New System.Drawing.Size(584, 22)
        Me.txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA.TabIndex = 52
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(322, 401)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(255, 16)
        Me.Label23.TabIndex = 53
        Me.Label23.Tag = ""
        Me.Label23.Text = "(navesti zakon propis ili kolektivni ugovor)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUpuRA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 750)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(636, 900)
        Me.MinimumSize = New System.Drawing.Size(636, 698)
        Me.Name = "frmUpuRA1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//OstaliObrasci/UpuRA1"
        Me.Text = "Obrazac RA-1 - UPUTNICA za utvrđivanje zdravstvene sposobnosti radnika"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPraOPosSPosUvjRadaSOcjZdrSposobnosti As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtTocka As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPosSuPreClanku As System.Windows.Forms.TextBox
    Friend WithEvents txtJMBG As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPreRada As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtStrAlaAparati As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtKraOpisPoslova As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTocki As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPreClanku As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPosZdrPreJeUcinjen As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rbIzvanredni As System.Windows.Forms.RadioButton
    Friend WithEvents rbPeriodski As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrethodni As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtRadStazNaPosZaKojeSeUtvZdrSposobnost As System.Windows.Forms.TextBox
    Friend WithEvents txtUkuRadStaz As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPosZaKojeSeUtvZdrSposobnost As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSkoSprema As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDatIMjeRodenja As System.Windows.Forms.TextBox
    Friend WithEvents txtZanimanje As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtImeOcaMajke As System.Windows.Forms.TextBox
    Friend WithEvents txtPreIIme As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDatum As System.Windows.Forms.TextBox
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
