<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaSusZaDojDetIGasPozara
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStaSusZaDojDetIGasPozara))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.grbStaSusZaDojDetIGasPozara = New System.Windows.Forms.GroupBox
        Me.txtDatPonIspitivanja = New System.Windows.Forms.TextBox
        Me.grbIspEleInstalacije = New System.Windows.Forms.GroupBox
        Me.txtVrsInstalacije = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.butDodIspitivanje = New System.Windows.Forms.Button
        Me.cmbDatObaIspitivanja = New System.Windows.Forms.ComboBox
        Me.butObrIspitivanje = New System.Windows.Forms.Button
        Me.txtObjProstor = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.butAddOvlUstTrgDrustvo = New System.Windows.Forms.Button
        Me.cmbOvlUstIliTrgDrustvo = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.rbNe = New System.Windows.Forms.RadioButton
        Me.rbDa = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtBrojIDatIzdIspOIspitivanju = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtRokIspitivanja = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grbStaSusZaDojDetIGasPozara.SuspendLayout()
        Me.grbIspEleInstalacije.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(569, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(482, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 30
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(396, 14)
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
        Me.Label11.Location = New System.Drawing.Point(7, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Tag = "Evidencijski broj radnika"
        Me.Label11.Text = "EviBroj"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(115, 15)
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
        Me.butDodaj.Location = New System.Drawing.Point(226, 14)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(80, 24)
        Me.butDodaj.TabIndex = 0
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Dodaj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(310, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'grbStaSusZaDojDetIGasPozara
        '
        Me.grbStaSusZaDojDetIGasPozara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.txtDatPonIspitivanja)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.grbIspEleInstalacije)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.butAddOvlUstTrgDrustvo)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.cmbOvlUstIliTrgDrustvo)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.Label29)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.rbNe)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.rbDa)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.Label28)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.txtBrojIDatIzdIspOIspitivanju)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.Label24)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.Label19)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.txtRokIspitivanja)
        Me.grbStaSusZaDojDetIGasPozara.Controls.Add(Me.Label25)
        Me.grbStaSusZaDojDetIGasPozara.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.grbStaSusZaDojDetIGasPozara.Location = New System.Drawing.Point(12, 63)
        Me.grbStaSusZaDojDetIGasPozara.Name = "grbStaSusZaDojDetIGasPozara"
        Me.grbStaSusZaDojDetIGasPozara.Size = New System.Drawing.Size(569, 287)
        Me.grbStaSusZaDojDetIGasPozara.TabIndex = 1
        Me.grbStaSusZaDojDetIGasPozara.TabStop = False
        '
        'txtDatPonIspitivanja
        '
        Me.txtDatPonIspitivanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPonIspitivanja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPonIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPonIspitivanja.Location = New System.Drawing.Point(193, 253)
        Me.txtDatPonIspitivanja.Name = "txtDatPonIspitivanja"
        Me.txtDatPonIspitivanja.ReadOnly = True
        Me.txtDatPonIspitivanja.Size = New System.Drawing.Size(72, 22)
        Me.txtDatPonIspitivanja.TabIndex = 6
        '
        'grbIspEleInstalacije
        '
        Me.grbIspEleInstalacije.Controls.Add(Me.txtVrsInstalacije)
        Me.grbIspEleInstalacije.Controls.Add(Me.Label2)
        Me.grbIspEleInstalacije.Controls.Add(Me.Label1)
        Me.grbIspEleInstalacije.Controls.Add(Me.butDodIspitivanje)
        Me.grbIspEleInstalacije.Controls.Add(Me.cmbDatObaIspitivanja)
        Me.grbIspEleInstalacije.Controls.Add(Me.butObrIspitivanje)
        Me.grbIspEleInstalacije.Controls.Add(Me.Label26)
        Me.grbIspEleInstalacije.Controls.Add(Me.txtObjProstor)
        Me.grbIspEleInstalacije.Location = New System.Drawing.Point(6, 21)
        Me.grbIspEleInstalacije.Name = "grbIspEleInstalacije"
        Me.grbIspEleInstalacije.Size = New System.Drawing.Size(556, 88)
        Me.grbIspEleInstalacije.TabIndex = 0
        Me.grbIspEleInstalacije.TabStop = False
        Me.grbIspEleInstalacije.Text = "Ispitivanje"
        '
        'txtVrsInstalacije
        '
        Me.txtVrsInstalacije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVrsInstalacije.BackColor = System.Drawing.SystemColors.Window
        Me.txtVrsInstalacije.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVrsInstalacije.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrsInstalacije.Location = New System.Drawing.Point(420, 21)
        Me.txtVrsInstalacije.Name = "txtVrsInstalacije"
        Me.txtVrsInstalacije.ReadOnly = True
        Me.txtVrsInstalacije.Size = New System.Drawing.Size(130, 22)
        Me.txtVrsInstalacije.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Tag = ""
        Me.Label2.Text = "Datum ispitivanja"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 16)
        Me.Label1.TabIndex = 82
        Me.Label1.Tag = "Vrsta plina"
        Me.Label1.Text = "Vrsta instalacije"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butDodIspitivanje
        '
        Me.butDodIspitivanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodIspitivanje.BackColor = System.Drawing.SystemColors.Control
        Me.butDodIspitivanje.Enabled = False
        Me.butDodIspitivanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodIspitivanje.Location = New System.Drawing.Point(381, 48)
        Me.butDodIspitivanje.Name = "butDodIspitivanje"
        Me.butDodIspitivanje.Size = New System.Drawing.Size(80, 24)
        Me.butDodIspitivanje.TabIndex = 32
        Me.butDodIspitivanje.TabStop = False
        Me.butDodIspitivanje.Text = "Dodaj"
        Me.butDodIspitivanje.UseVisualStyleBackColor = True
        '
        'cmbDatObaIspitivanja
        '
        Me.cmbDatObaIspitivanja.Enabled = False
        Me.cmbDatObaIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbDatObaIspitivanja.FormattingEnabled = True
        Me.cmbDatObaIspitivanja.Location = New System.Drawing.Point(122, 49)
        Me.cmbDatObaIspitivanja.Name = "cmbDatObaIspitivanja"
        Me.cmbDatObaIspitivanja.Size = New System.Drawing.Size(90, 24)
        Me.cmbDatObaIspitivanja.TabIndex = 2
        '
        'butObrIspitivanje
        '
        Me.butObrIspitivanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butObrIspitivanje.Enabled = False
        Me.butObrIspitivanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butObrIspitivanje.Location = New System.Drawing.Point(467, 48)
        Me.butObrIspitivanje.Name = "butObrIspitivanje"
        Me.butObrIspitivanje.Size = New System.Drawing.Size(80, 24)
        Me.butObrIspitivanje.TabIndex = 29
        Me.butObrIspitivanje.TabStop = False
        Me.butObrIspitivanje.Text = "Obriši"
        Me.butObrIspitivanje.UseVisualStyleBackColor = True
        '
        'txtObjProstor
        '
        Me.txtObjProstor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObjProstor.BackColor = System.Drawing.SystemColors.Window
        Me.txtObjProstor.Cursor = System.Windows.Forms.Cursors.No
        Me.txtObjProstor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtObjProstor.Location = New System.Drawing.Point(122, 21)
        Me.txtObjProstor.Name = "txtObjProstor"
        Me.txtObjProstor.ReadOnly = True
        Me.txtObjProstor.Size = New System.Drawing.Size(176, 22)
        Me.txtObjProstor.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 16)
        Me.Label26.TabIndex = 52
        Me.Label26.Tag = "Objekt / prostor"
        Me.Label26.Text = "Objekt / prostor"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddOvlUstTrgDrustvo
        '
        Me.butAddOvlUstTrgDrustvo.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOvlUstTrgDrustvo.Enabled = False
        Me.butAddOvlUstTrgDrustvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOvlUstTrgDrustvo.Location = New System.Drawing.Point(310, 169)
        Me.butAddOvlUstTrgDrustvo.Name = "butAddOvlUstTrgDrustvo"
        Me.butAddOvlUstTrgDrustvo.Size = New System.Drawing.Size(250, 24)
        Me.butAddOvlUstTrgDrustvo.TabIndex = 76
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
        Me.cmbOvlUstIliTrgDrustvo.Location = New System.Drawing.Point(13, 170)
        Me.cmbOvlUstIliTrgDrustvo.Name = "cmbOvlUstIliTrgDrustvo"
        Me.cmbOvlUstIliTrgDrustvo.Size = New System.Drawing.Size(291, 24)
        Me.cmbOvlUstIliTrgDrustvo.TabIndex = 2
        Me.cmbOvlUstIliTrgDrustvo.Text = "Upisane ovl. ust. / trg. društva..."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.Location = New System.Drawing.Point(10, 256)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(177, 16)
        Me.Label29.TabIndex = 67
        Me.Label29.Tag = "Datum ponovnog ispitivanja "
        Me.Label29.Text = "Datum ponovnog ispitivanja "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbNe
        '
        Me.rbNe.AutoSize = True
        Me.rbNe.Enabled = False
        Me.rbNe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe.Location = New System.Drawing.Point(380, 227)
        Me.rbNe.Name = "rbNe"
        Me.rbNe.Size = New System.Drawing.Size(45, 20)
        Me.rbNe.TabIndex = 5
        Me.rbNe.TabStop = True
        Me.rbNe.Tag = "Ne"
        Me.rbNe.Text = "NE"
        Me.rbNe.UseVisualStyleBackColor = True
        '
        'rbDa
        '
        Me.rbDa.AutoSize = True
        Me.rbDa.Checked = True
        Me.rbDa.Enabled = False
        Me.rbDa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa.Location = New System.Drawing.Point(329, 227)
        Me.rbDa.Name = "rbDa"
        Me.rbDa.Size = New System.Drawing.Size(45, 20)
        Me.rbDa.TabIndex = 4
        Me.rbDa.TabStop = True
        Me.rbDa.Tag = "Da"
        Me.rbDa.Text = "DA"
        Me.rbDa.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 229)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(323, 16)
        Me.Label28.TabIndex = 65
        Me.Label28.Tag = ""
        Me.Label28.Text = "Ispunjava li instalacija propisane uvjete za uporabu    "
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBrojIDatIzdIspOIspitivanju
        '
        Me.txtBrojIDatIzdIspOIspitivanju.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIDatIzdIspOIspitivanju.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIDatIzdIspOIspitivanju.Location = New System.Drawing.Point(310, 199)
        Me.txtBrojIDatIzdIspOIspitivanju.Name = "txtBrojIDatIzdIspOIspitivanju"
        Me.txtBrojIDatIzdIspOIspitivanju.ReadOnly = True
        Me.txtBrojIDatIzdIspOIspitivanju.Size = New System.Drawing.Size(250, 22)
        Me.txtBrojIDatIzdIspOIspitivanju.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 202)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(272, 16)
        Me.Label24.TabIndex = 62
        Me.Label24.Tag = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label24.Text = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 147)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(272, 16)
        Me.Label19.TabIndex = 60
        Me.Label19.Tag = "Naziv organizacije koja je obavila ispitivanje"
        Me.Label19.Text = "Naziv organizacije koja je obavila ispitivanje"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRokIspitivanja
        '
        Me.txtRokIspitivanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtRokIspitivanja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtRokIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRokIspitivanja.Location = New System.Drawing.Point(170, 115)
        Me.txtRokIspitivanja.Name = "txtRokIspitivanja"
        Me.txtRokIspitivanja.ReadOnly = True
        Me.txtRokIspitivanja.Size = New System.Drawing.Size(48, 22)
        Me.txtRokIspitivanja.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(10, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(154, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Tag = "Rok ispitivanja "
        Me.Label25.Text = "Rok ispitivanja (mjeseci)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmStaSusZaDojDetIGasPozara
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(593, 364)
        Me.Controls.Add(Me.grbStaSusZaDojDetIGasPozara)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 100)
        Me.MaximumSize = New System.Drawing.Size(609, 400)
        Me.MinimumSize = New System.Drawing.Size(609, 400)
        Me.Name = "frmStaSusZaDojDetIGasPozara"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara"
        Me.Text = "Stabilini sustavi za dojavu i gašenje požara"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbStaSusZaDojDetIGasPozara.ResumeLayout(False)
        Me.grbStaSusZaDojDetIGasPozara.PerformLayout()
        Me.grbIspEleInstalacije.ResumeLayout(False)
        Me.grbIspEleInstalacije.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents grbStaSusZaDojDetIGasPozara As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents rbNe As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtBrojIDatIzdIspOIspitivanju As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRokIspitivanja As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtObjProstor As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents butAddOvlUstTrgDrustvo As System.Windows.Forms.Button
    Friend WithEvents cmbOvlUstIliTrgDrustvo As System.Windows.Forms.ComboBox
    Friend WithEvents grbIspEleInstalacije As System.Windows.Forms.GroupBox
    Friend WithEvents butObrIspitivanje As System.Windows.Forms.Button
    Friend WithEvents cmbDatObaIspitivanja As System.Windows.Forms.ComboBox
    Friend WithEvents butDodIspitivanje As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDatPonIspitivanja As System.Windows.Forms.TextBox
    Friend WithEvents txtVrsInstalacije As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butOdustani As System.Windows.Forms.Button
End Class
