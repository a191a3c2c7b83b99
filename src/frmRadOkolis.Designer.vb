<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadOkolis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRadOkolis))
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.butDelDatIspitivanja = New System.Windows.Forms.Button()
        Me.butAddDatIspitivanja = New System.Windows.Forms.Button()
        Me.cmbOdaDatIspitivanja = New System.Windows.Forms.ComboBox()
        Me.butAddOsobaKojaJeUpiPodatke = New System.Windows.Forms.Button()
        Me.cmbOsobaKojaJeUpiPodatke = New System.Windows.Forms.ComboBox()
        Me.txtNapomena = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDatPonIspitivanja = New System.Windows.Forms.TextBox()
        Me.rbNe = New System.Windows.Forms.RadioButton()
        Me.rbDa = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.butAddOvlUstTrgDrustvo = New System.Windows.Forms.Button()
        Me.cmbOvlUstIliTrgDrustvo = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAeroZagadenje = New System.Windows.Forms.TextBox()
        Me.chkbAeroZagadenje = New System.Windows.Forms.CheckBox()
        Me.txtZracenje = New System.Windows.Forms.TextBox()
        Me.txtBuka = New System.Windows.Forms.TextBox()
        Me.txtOsvijetljenost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMikParametri = New System.Windows.Forms.TextBox()
        Me.chkbZracenje = New System.Windows.Forms.CheckBox()
        Me.chkbBuka = New System.Windows.Forms.CheckBox()
        Me.chkbOsvijetljenost = New System.Windows.Forms.CheckBox()
        Me.chkbMikParametri = New System.Windows.Forms.CheckBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtNazIBrojIsprave = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.butOdustani = New System.Windows.Forms.Button()
        Me.butSpremi = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtEviBroj = New System.Windows.Forms.TextBox()
        Me.butDodaj = New System.Windows.Forms.Button()
        Me.butPromijeni = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbLokacija = New System.Windows.Forms.ComboBox()
        Me.cmbAdresa = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatPocRadKojiUvjeIspitivanje = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNazRadProIliRadProstora = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.Label9)
        Me.GroupBox20.Controls.Add(Me.butDelDatIspitivanja)
        Me.GroupBox20.Controls.Add(Me.butAddDatIspitivanja)
        Me.GroupBox20.Controls.Add(Me.cmbOdaDatIspitivanja)
        Me.GroupBox20.Controls.Add(Me.butAddOsobaKojaJeUpiPodatke)
        Me.GroupBox20.Controls.Add(Me.cmbOsobaKojaJeUpiPodatke)
        Me.GroupBox20.Controls.Add(Me.txtNapomena)
        Me.GroupBox20.Controls.Add(Me.Label8)
        Me.GroupBox20.Controls.Add(Me.Label7)
        Me.GroupBox20.Controls.Add(Me.txtDatPonIspitivanja)
        Me.GroupBox20.Controls.Add(Me.rbNe)
        Me.GroupBox20.Controls.Add(Me.rbDa)
        Me.GroupBox20.Controls.Add(Me.Label10)
        Me.GroupBox20.Controls.Add(Me.butAddOvlUstTrgDrustvo)
        Me.GroupBox20.Controls.Add(Me.cmbOvlUstIliTrgDrustvo)
        Me.GroupBox20.Controls.Add(Me.Label19)
        Me.GroupBox20.Controls.Add(Me.txtAeroZagadenje)
        Me.GroupBox20.Controls.Add(Me.chkbAeroZagadenje)
        Me.GroupBox20.Controls.Add(Me.txtZracenje)
        Me.GroupBox20.Controls.Add(Me.txtBuka)
        Me.GroupBox20.Controls.Add(Me.txtOsvijetljenost)
        Me.GroupBox20.Controls.Add(Me.Label3)
        Me.GroupBox20.Controls.Add(Me.txtMikParametri)
        Me.GroupBox20.Controls.Add(Me.chkbZracenje)
        Me.GroupBox20.Controls.Add(Me.chkbBuka)
        Me.GroupBox20.Controls.Add(Me.chkbOsvijetljenost)
        Me.GroupBox20.Controls.Add(Me.chkbMikParametri)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Controls.Add(Me.txtNazIBrojIsprave)
        Me.GroupBox20.Controls.Add(Me.Label81)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(12, 204)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(568, 474)
        Me.GroupBox20.TabIndex = 1
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Podaci o ispitivanju"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 16)
        Me.Label9.TabIndex = 129
        Me.Label9.Tag = ""
        Me.Label9.Text = "Datum obavljenog ispitivanja"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butDelDatIspitivanja
        '
        Me.butDelDatIspitivanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelDatIspitivanja.Enabled = False
        Me.butDelDatIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelDatIspitivanja.Location = New System.Drawing.Point(480, 21)
        Me.butDelDatIspitivanja.Name = "butDelDatIspitivanja"
        Me.butDelDatIspitivanja.Size = New System.Drawing.Size(80, 24)
        Me.butDelDatIspitivanja.TabIndex = 128
        Me.butDelDatIspitivanja.TabStop = False
        Me.butDelDatIspitivanja.Text = "Obriši"
        '
        'butAddDatIspitivanja
        '
        Me.butAddDatIspitivanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddDatIspitivanja.Enabled = False
        Me.butAddDatIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddDatIspitivanja.Location = New System.Drawing.Point(394, 21)
        Me.butAddDatIspitivanja.Name = "butAddDatIspitivanja"
        Me.butAddDatIspitivanja.Size = New System.Drawing.Size(80, 24)
        Me.butAddDatIspitivanja.TabIndex = 127
        Me.butAddDatIspitivanja.TabStop = False
        Me.butAddDatIspitivanja.Text = "Dodaj"
        '
        'cmbOdaDatIspitivanja
        '
        Me.cmbOdaDatIspitivanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOdaDatIspitivanja.Enabled = False
        Me.cmbOdaDatIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOdaDatIspitivanja.FormatString = "d"
        Me.cmbOdaDatIspitivanja.Location = New System.Drawing.Point(282, 22)
        Me.cmbOdaDatIspitivanja.Name = "cmbOdaDatIspitivanja"
        Me.cmbOdaDatIspitivanja.Size = New System.Drawing.Size(106, 24)
        Me.cmbOdaDatIspitivanja.TabIndex = 126
        '
        'butAddOsobaKojaJeUpiPodatke
        '
        Me.butAddOsobaKojaJeUpiPodatke.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOsobaKojaJeUpiPodatke.Enabled = False
        Me.butAddOsobaKojaJeUpiPodatke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOsobaKojaJeUpiPodatke.Location = New System.Drawing.Point(306, 327)
        Me.butAddOsobaKojaJeUpiPodatke.Name = "butAddOsobaKojaJeUpiPodatke"
        Me.butAddOsobaKojaJeUpiPodatke.Size = New System.Drawing.Size(255, 24)
        Me.butAddOsobaKojaJeUpiPodatke.TabIndex = 125
        Me.butAddOsobaKojaJeUpiPodatke.TabStop = False
        Me.butAddOsobaKojaJeUpiPodatke.Tag = ""
        Me.butAddOsobaKojaJeUpiPodatke.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbOsobaKojaJeUpiPodatke
        '
        Me.cmbOsobaKojaJeUpiPodatke.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOsobaKojaJeUpiPodatke.Enabled = False
        Me.cmbOsobaKojaJeUpiPodatke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOsobaKojaJeUpiPodatke.Location = New System.Drawing.Point(9, 327)
        Me.cmbOsobaKojaJeUpiPodatke.Name = "cmbOsobaKojaJeUpiPodatke"
        Me.cmbOsobaKojaJeUpiPodatke.Size = New System.Drawing.Size(284, 24)
        Me.cmbOsobaKojaJeUpiPodatke.TabIndex = 15
        Me.cmbOsobaKojaJeUpiPodatke.Text = "Upisani ovlašteni radnici..."
        '
        'txtNapomena
        '
        Me.txtNapomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.SystemColors.Window
        Me.txtNapomena.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNapomena.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNapomena.Location = New System.Drawing.Point(89, 442)
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ReadOnly = True
        Me.txtNapomena.Size = New System.Drawing.Size(471, 24)
        Me.txtNapomena.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 442)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 123
        Me.Label8.Tag = ""
        Me.Label8.Text = "Napomena"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 308)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 16)
        Me.Label7.TabIndex = 121
        Me.Label7.Tag = ""
        Me.Label7.Text = "Ime i prezime osobe koja je upisala podatke"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatPonIspitivanja
        '
        Me.txtDatPonIspitivanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatPonIspitivanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPonIspitivanja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPonIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPonIspitivanja.Location = New System.Drawing.Point(489, 411)
        Me.txtDatPonIspitivanja.Name = "txtDatPonIspitivanja"
        Me.txtDatPonIspitivanja.ReadOnly = True
        Me.txtDatPonIspitivanja.Size = New System.Drawing.Size(72, 22)
        Me.txtDatPonIspitivanja.TabIndex = 19
        '
        'rbNe
        '
        Me.rbNe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNe.AutoSize = True
        Me.rbNe.Enabled = False
        Me.rbNe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe.Location = New System.Drawing.Point(466, 385)
        Me.rbNe.Name = "rbNe"
        Me.rbNe.Size = New System.Drawing.Size(45, 20)
        Me.rbNe.TabIndex = 17
        Me.rbNe.Tag = ""
        Me.rbNe.Text = "NE"
        Me.rbNe.UseVisualStyleBackColor = True
        '
        'rbDa
        '
        Me.rbDa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDa.AutoSize = True
        Me.rbDa.Checked = True
        Me.rbDa.Enabled = False
        Me.rbDa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa.Location = New System.Drawing.Point(517, 385)
        Me.rbDa.Name = "rbDa"
        Me.rbDa.Size = New System.Drawing.Size(45, 20)
        Me.rbDa.TabIndex = 18
        Me.rbDa.TabStop = True
        Me.rbDa.Tag = ""
        Me.rbDa.Text = "DA"
        Me.rbDa.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 387)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(340, 16)
        Me.Label10.TabIndex = 106
        Me.Label10.Tag = ""
        Me.Label10.Text = "Ispunjava li radna okolina propisane uvjete za uporabu?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddOvlUstTrgDrustvo
        '
        Me.butAddOvlUstTrgDrustvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddOvlUstTrgDrustvo.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOvlUstTrgDrustvo.Enabled = False
        Me.butAddOvlUstTrgDrustvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOvlUstTrgDrustvo.Location = New System.Drawing.Point(305, 244)
        Me.butAddOvlUstTrgDrustvo.Name = "butAddOvlUstTrgDrustvo"
        Me.butAddOvlUstTrgDrustvo.Size = New System.Drawing.Size(256, 24)
        Me.butAddOvlUstTrgDrustvo.TabIndex = 103
        Me.butAddOvlUstTrgDrustvo.TabStop = False
        Me.butAddOvlUstTrgDrustvo.Tag = ""
        Me.butAddOvlUstTrgDrustvo.Text = "Dodaj / promijeni  ovl.ust./ trg.društvo"
        '
        'cmbOvlUstIliTrgDrustvo
        '
        Me.cmbOvlUstIliTrgDrustvo.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOvlUstIliTrgDrustvo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOvlUstIliTrgDrustvo.Enabled = False
        Me.cmbOvlUstIliTrgDrustvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOvlUstIliTrgDrustvo.FormattingEnabled = True
        Me.cmbOvlUstIliTrgDrustvo.Location = New System.Drawing.Point(8, 244)
        Me.cmbOvlUstIliTrgDrustvo.Name = "cmbOvlUstIliTrgDrustvo"
        Me.cmbOvlUstIliTrgDrustvo.Size = New System.Drawing.Size(285, 24)
        Me.cmbOvlUstIliTrgDrustvo.TabIndex = 13
        Me.cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 225)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(441, 16)
        Me.Label19.TabIndex = 102
        Me.Label19.Tag = ""
        Me.Label19.Text = "Naziv ovlaštene ustanove / trgovačkog društva koje je obavilo ispitivanje"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAeroZagadenje
        '
        Me.txtAeroZagadenje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAeroZagadenje.BackColor = System.Drawing.SystemColors.Window
        Me.txtAeroZagadenje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAeroZagadenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAeroZagadenje.Location = New System.Drawing.Point(194, 158)
        Me.txtAeroZagadenje.Name = "txtAeroZagadenje"
        Me.txtAeroZagadenje.ReadOnly = True
        Me.txtAeroZagadenje.Size = New System.Drawing.Size(367, 22)
        Me.txtAeroZagadenje.TabIndex = 10
        '
        'chkbAeroZagadenje
        '
        Me.chkbAeroZagadenje.AutoSize = True
        Me.chkbAeroZagadenje.Enabled = False
        Me.chkbAeroZagadenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbAeroZagadenje.Location = New System.Drawing.Point(16, 160)
        Me.chkbAeroZagadenje.Name = "chkbAeroZagadenje"
        Me.chkbAeroZagadenje.Size = New System.Drawing.Size(122, 20)
        Me.chkbAeroZagadenje.TabIndex = 9
        Me.chkbAeroZagadenje.Tag = ""
        Me.chkbAeroZagadenje.Text = "aero zagađenje"
        Me.chkbAeroZagadenje.UseVisualStyleBackColor = True
        '
        'txtZracenje
        '
        Me.txtZracenje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZracenje.BackColor = System.Drawing.SystemColors.Window
        Me.txtZracenje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZracenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZracenje.Location = New System.Drawing.Point(194, 186)
        Me.txtZracenje.Name = "txtZracenje"
        Me.txtZracenje.ReadOnly = True
        Me.txtZracenje.Size = New System.Drawing.Size(367, 22)
        Me.txtZracenje.TabIndex = 12
        '
        'txtBuka
        '
        Me.txtBuka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuka.BackColor = System.Drawing.SystemColors.Window
        Me.txtBuka.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBuka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBuka.Location = New System.Drawing.Point(194, 130)
        Me.txtBuka.Name = "txtBuka"
        Me.txtBuka.ReadOnly = True
        Me.txtBuka.Size = New System.Drawing.Size(367, 22)
        Me.txtBuka.TabIndex = 8
        '
        'txtOsvijetljenost
        '
        Me.txtOsvijetljenost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOsvijetljenost.BackColor = System.Drawing.SystemColors.Window
        Me.txtOsvijetljenost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOsvijetljenost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOsvijetljenost.Location = New System.Drawing.Point(194, 102)
        Me.txtOsvijetljenost.Name = "txtOsvijetljenost"
        Me.txtOsvijetljenost.ReadOnly = True
        Me.txtOsvijetljenost.Size = New System.Drawing.Size(367, 22)
        Me.txtOsvijetljenost.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Tag = ""
        Me.Label3.Text = "Mjereni parametri:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMikParametri
        '
        Me.txtMikParametri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMikParametri.BackColor = System.Drawing.SystemColors.Window
        Me.txtMikParametri.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMikParametri.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMikParametri.Location = New System.Drawing.Point(194, 74)
        Me.txtMikParametri.Name = "txtMikParametri"
        Me.txtMikParametri.ReadOnly = True
        Me.txtMikParametri.Size = New System.Drawing.Size(367, 22)
        Me.txtMikParametri.TabIndex = 4
        '
        'chkbZracenje
        '
        Me.chkbZracenje.AutoSize = True
        Me.chkbZracenje.Enabled = False
        Me.chkbZracenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbZracenje.Location = New System.Drawing.Point(16, 188)
        Me.chkbZracenje.Name = "chkbZracenje"
        Me.chkbZracenje.Size = New System.Drawing.Size(78, 20)
        Me.chkbZracenje.TabIndex = 11
        Me.chkbZracenje.Tag = "zračenje"
        Me.chkbZracenje.Text = "zračenje"
        Me.chkbZracenje.UseVisualStyleBackColor = True
        '
        'chkbBuka
        '
        Me.chkbBuka.AutoSize = True
        Me.chkbBuka.Enabled = False
        Me.chkbBuka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbBuka.Location = New System.Drawing.Point(16, 132)
        Me.chkbBuka.Name = "chkbBuka"
        Me.chkbBuka.Size = New System.Drawing.Size(57, 20)
        Me.chkbBuka.TabIndex = 7
        Me.chkbBuka.Tag = ""
        Me.chkbBuka.Text = "buka"
        Me.chkbBuka.UseVisualStyleBackColor = True
        '
        'chkbOsvijetljenost
        '
        Me.chkbOsvijetljenost.AutoSize = True
        Me.chkbOsvijetljenost.Enabled = False
        Me.chkbOsvijetljenost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbOsvijetljenost.Location = New System.Drawing.Point(16, 104)
        Me.chkbOsvijetljenost.Name = "chkbOsvijetljenost"
        Me.chkbOsvijetljenost.Size = New System.Drawing.Size(105, 20)
        Me.chkbOsvijetljenost.TabIndex = 5
        Me.chkbOsvijetljenost.Tag = ""
        Me.chkbOsvijetljenost.Text = "osvijetljenost"
        Me.chkbOsvijetljenost.UseVisualStyleBackColor = True
        '
        'chkbMikParametri
        '
        Me.chkbMikParametri.AutoSize = True
        Me.chkbMikParametri.Enabled = False
        Me.chkbMikParametri.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkbMikParametri.Location = New System.Drawing.Point(16, 74)
        Me.chkbMikParametri.Name = "chkbMikParametri"
        Me.chkbMikParametri.Size = New System.Drawing.Size(172, 20)
        Me.chkbMikParametri.TabIndex = 3
        Me.chkbMikParametri.Tag = ""
        Me.chkbMikParametri.Text = "mikroklimatski parametri"
        Me.chkbMikParametri.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label79.Location = New System.Drawing.Point(6, 414)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(177, 16)
        Me.Label79.TabIndex = 83
        Me.Label79.Tag = "Datum ponovnog ispitivanja "
        Me.Label79.Text = "Datum ponovnog ispitivanja "
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazIBrojIsprave
        '
        Me.txtNazIBrojIsprave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIBrojIsprave.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIBrojIsprave.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIBrojIsprave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIBrojIsprave.Location = New System.Drawing.Point(133, 277)
        Me.txtNazIBrojIsprave.Name = "txtNazIBrojIsprave"
        Me.txtNazIBrojIsprave.ReadOnly = True
        Me.txtNazIBrojIsprave.Size = New System.Drawing.Size(427, 22)
        Me.txtNazIBrojIsprave.TabIndex = 14
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label81.Location = New System.Drawing.Point(5, 280)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(122, 16)
        Me.Label81.TabIndex = 80
        Me.Label81.Tag = ""
        Me.Label81.Text = "Naziv i broj isprave"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.butOdustani)
        Me.GroupBox2.Controls.Add(Me.butSpremi)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtEviBroj)
        Me.GroupBox2.Controls.Add(Me.butDodaj)
        Me.GroupBox2.Controls.Add(Me.butPromijeni)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 20)
        Me.Label50.TabIndex = 76
        Me.Label50.Tag = "EK-5"
        Me.Label50.Text = "EK-5"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(481, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 29
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(395, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 27
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Tag = "Evidencijski broj radnika"
        Me.Label11.Text = "Evidencijski broj"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(145, 15)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 26
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(220, 14)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(83, 24)
        Me.butDodaj.TabIndex = 0
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Dodaj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(309, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbLokacija)
        Me.GroupBox1.Controls.Add(Me.cmbAdresa)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtDatPocRadKojiUvjeIspitivanje)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNazRadProIliRadProstora)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 135)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'cmbLokacija
        '
        Me.cmbLokacija.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLokacija.Enabled = False
        Me.cmbLokacija.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbLokacija.Location = New System.Drawing.Point(151, 47)
        Me.cmbLokacija.Name = "cmbLokacija"
        Me.cmbLokacija.Size = New System.Drawing.Size(409, 24)
        Me.cmbLokacija.TabIndex = 137
        '
        'cmbAdresa
        '
        Me.cmbAdresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAdresa.Enabled = False
        Me.cmbAdresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbAdresa.Location = New System.Drawing.Point(151, 75)
        Me.cmbAdresa.Name = "cmbAdresa"
        Me.cmbAdresa.Size = New System.Drawing.Size(409, 24)
        Me.cmbAdresa.TabIndex = 136
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 135
        Me.Label5.Tag = ""
        Me.Label5.Text = "Mjesto i adresa"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatPocRadKojiUvjeIspitivanje
        '
        Me.txtDatPocRadKojiUvjeIspitivanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPocRadKojiUvjeIspitivanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPocRadKojiUvjeIspitivanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPocRadKojiUvjeIspitivanje.Location = New System.Drawing.Point(278, 105)
        Me.txtDatPocRadKojiUvjeIspitivanje.Name = "txtDatPocRadKojiUvjeIspitivanje"
        Me.txtDatPocRadKojiUvjeIspitivanje.ReadOnly = True
        Me.txtDatPocRadKojiUvjeIspitivanje.Size = New System.Drawing.Size(80, 22)
        Me.txtDatPocRadKojiUvjeIspitivanje.TabIndex = 131
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(266, 16)
        Me.Label6.TabIndex = 134
        Me.Label6.Tag = ""
        Me.Label6.Text = "Datum početka rada koji uvjetuje ispitivanje"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 133
        Me.Label2.Tag = ""
        Me.Label2.Text = "Lokacija"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazRadProIliRadProstora
        '
        Me.txtNazRadProIliRadProstora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazRadProIliRadProstora.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazRadProIliRadProstora.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazRadProIliRadProstora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazRadProIliRadProstora.Location = New System.Drawing.Point(151, 19)
        Me.txtNazRadProIliRadProstora.Name = "txtNazRadProIliRadProstora"
        Me.txtNazRadProIliRadProstora.ReadOnly = True
        Me.txtNazRadProIliRadProstora.Size = New System.Drawing.Size(410, 22)
        Me.txtNazRadProIliRadProstora.TabIndex = 130
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 32)
        Me.Label1.TabIndex = 132
        Me.Label1.Tag = ""
        Me.Label1.Text = "Naziv radne prostorije ili radnog prostora"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRadOkolis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 682)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox20)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 720)
        Me.MinimumSize = New System.Drawing.Size(608, 720)
        Me.Name = "frmRadOkolis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//RadOkolis"
        Me.Text = "Radni okoliš - EK-5"
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents txtNazIBrojIsprave As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents txtAeroZagadenje As System.Windows.Forms.TextBox
    Friend WithEvents chkbAeroZagadenje As System.Windows.Forms.CheckBox
    Friend WithEvents txtZracenje As System.Windows.Forms.TextBox
    Friend WithEvents txtBuka As System.Windows.Forms.TextBox
    Friend WithEvents txtOsvijetljenost As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMikParametri As System.Windows.Forms.TextBox
    Friend WithEvents chkbZracenje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbBuka As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOsvijetljenost As System.Windows.Forms.CheckBox
    Friend WithEvents chkbMikParametri As System.Windows.Forms.CheckBox
    Friend WithEvents butAddOvlUstTrgDrustvo As System.Windows.Forms.Button
    Friend WithEvents cmbOvlUstIliTrgDrustvo As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rbNe As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDatPonIspitivanja As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents txtNapomena As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents butAddOsobaKojaJeUpiPodatke As System.Windows.Forms.Button
    Friend WithEvents cmbOsobaKojaJeUpiPodatke As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLokacija As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAdresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDatPocRadKojiUvjeIspitivanje As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNazRadProIliRadProstora As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents butDelDatIspitivanja As System.Windows.Forms.Button
    Friend WithEvents butAddDatIspitivanja As System.Windows.Forms.Button
    Friend WithEvents cmbOdaDatIspitivanja As System.Windows.Forms.ComboBox
End Class
