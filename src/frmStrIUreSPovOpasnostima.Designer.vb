<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStrIUreSPovOpasnostima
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStrIUreSPovOpasnostima))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.butOdustani = New System.Windows.Forms.Button()
        Me.butSpremi = New System.Windows.Forms.Button()
        Me.butDodaj = New System.Windows.Forms.Button()
        Me.butPromijeni = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEviBroj = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbSmjStrUredaja1 = New System.Windows.Forms.ComboBox()
        Me.cmbProizvodac1 = New System.Windows.Forms.ComboBox()
        Me.cmbNazStrUredaja1 = New System.Windows.Forms.ComboBox()
        Me.txtDatStaUPogon = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStvEviBroj = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtInvBroj1 = New System.Windows.Forms.TextBox()
        Me.txtTvoBroj1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbNazOrgKojaJeObaIspitivanje1 = New System.Windows.Forms.ComboBox()
        Me.txtDatPonIspitivanja1 = New System.Windows.Forms.TextBox()
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju = New System.Windows.Forms.Button()
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.butDelDatIspitivanja = New System.Windows.Forms.Button()
        Me.butAddDatIspitivanja = New System.Windows.Forms.Button()
        Me.cmbOdaDatIspitivanja = New System.Windows.Forms.ComboBox()
        Me.rbNe1 = New System.Windows.Forms.RadioButton()
        Me.rbDa1 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBrojIDatIzdIspOIspitivanju1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.butAddOvlUstTrgDrustvo = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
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
        Me.Label50.Location = New System.Drawing.Point(5, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 20)
        Me.Label50.TabIndex = 76
        Me.Label50.Tag = "EK-4"
        Me.Label50.Text = "EK-4"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(482, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 31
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
        Me.butSpremi.TabIndex = 30
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(204, 14)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(100, 24)
        Me.butDodaj.TabIndex = 28
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Novi stroj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(310, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 29
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "Evidencijski broj radnika"
        Me.Label1.Text = "Evidencijski broj"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Info
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(114, 15)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.ReadOnly = True
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 0
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmbSmjStrUredaja1)
        Me.GroupBox2.Controls.Add(Me.cmbProizvodac1)
        Me.GroupBox2.Controls.Add(Me.cmbNazStrUredaja1)
        Me.GroupBox2.Controls.Add(Me.txtDatStaUPogon)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtStvEviBroj)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtInvBroj1)
        Me.GroupBox2.Controls.Add(Me.txtTvoBroj1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 221)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cmbSmjStrUredaja1
        '
        Me.cmbSmjStrUredaja1.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbSmjStrUredaja1.Enabled = False
        Me.cmbSmjStrUredaja1.FormattingEnabled = True
        Me.cmbSmjStrUredaja1.Location = New System.Drawing.Point(171, 161)
        Me.cmbSmjStrUredaja1.Name = "cmbSmjStrUredaja1"
        Me.cmbSmjStrUredaja1.Size = New System.Drawing.Size(391, 21)
        Me.cmbSmjStrUredaja1.TabIndex = 5
        '
        'cmbProizvodac1
        '
        Me.cmbProizvodac1.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbProizvodac1.Enabled = False
        Me.cmbProizvodac1.FormattingEnabled = True
        Me.cmbProizvodac1.Location = New System.Drawing.Point(171, 77)
        Me.cmbProizvodac1.Name = "cmbProizvodac1"
        Me.cmbProizvodac1.Size = New System.Drawing.Size(391, 21)
        Me.cmbProizvodac1.TabIndex = 2
        '
        'cmbNazStrUredaja1
        '
        Me.cmbNazStrUredaja1.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbNazStrUredaja1.Enabled = False
        Me.cmbNazStrUredaja1.FormattingEnabled = True
        Me.cmbNazStrUredaja1.Location = New System.Drawing.Point(171, 49)
        Me.cmbNazStrUredaja1.Name = "cmbNazStrUredaja1"
        Me.cmbNazStrUredaja1.Size = New System.Drawing.Size(391, 21)
        Me.cmbNazStrUredaja1.TabIndex = 1
        '
        'txtDatStaUPogon
        '
        Me.txtDatStaUPogon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatStaUPogon.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatStaUPogon.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatStaUPogon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatStaUPogon.Location = New System.Drawing.Point(171, 188)
        Me.txtDatStaUPogon.Name = "txtDatStaUPogon"
        Me.txtDatStaUPogon.ReadOnly = True
        Me.txtDatStaUPogon.Size = New System.Drawing.Size(80, 22)
        Me.txtDatStaUPogon.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 191)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Tag = "Datum stavljanja u pogon"
        Me.Label14.Text = "Datum stavljanja u pogon"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(225, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 16)
        Me.Label13.TabIndex = 27
        Me.Label13.Tag = "Evidencijski broj radnika"
        Me.Label13.Text = "Evidencijski broj"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStvEviBroj
        '
        Me.txtStvEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStvEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStvEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStvEviBroj.Location = New System.Drawing.Point(337, 21)
        Me.txtStvEviBroj.Name = "txtStvEviBroj"
        Me.txtStvEviBroj.ReadOnly = True
        Me.txtStvEviBroj.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtStvEviBroj.Size = New System.Drawing.Size(225, 22)
        Me.txtStvEviBroj.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(146, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Tag = "Smještaj stroja/uređaja"
        Me.Label9.Text = "Smještaj stroja/uređaja"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvBroj1
        '
        Me.txtInvBroj1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInvBroj1.BackColor = System.Drawing.SystemColors.Window
        Me.txtInvBroj1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtInvBroj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInvBroj1.Location = New System.Drawing.Point(171, 131)
        Me.txtInvBroj1.Name = "txtInvBroj1"
        Me.txtInvBroj1.ReadOnly = True
        Me.txtInvBroj1.Size = New System.Drawing.Size(391, 22)
        Me.txtInvBroj1.TabIndex = 4
        '
        'txtTvoBroj1
        '
        Me.txtTvoBroj1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTvoBroj1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTvoBroj1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTvoBroj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTvoBroj1.Location = New System.Drawing.Point(171, 103)
        Me.txtTvoBroj1.Name = "txtTvoBroj1"
        Me.txtTvoBroj1.ReadOnly = True
        Me.txtTvoBroj1.Size = New System.Drawing.Size(391, 22)
        Me.txtTvoBroj1.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Tag = "Inventarni broj"
        Me.Label5.Text = "Inventarni broj"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = "Tvornički broj"
        Me.Label4.Text = "Tvornički broj"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Tag = "Proizvođač"
        Me.Label3.Text = "Proizvođač"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Tag = "Naziv stroja/uređaja"
        Me.Label2.Text = "Naziv stroja/uređaja"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.butAddOvlUstTrgDrustvo)
        Me.GroupBox3.Controls.Add(Me.cmbNazOrgKojaJeObaIspitivanje1)
        Me.GroupBox3.Controls.Add(Me.txtDatPonIspitivanja1)
        Me.GroupBox3.Controls.Add(Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju)
        Me.GroupBox3.Controls.Add(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.butDelDatIspitivanja)
        Me.GroupBox3.Controls.Add(Me.butAddDatIspitivanja)
        Me.GroupBox3.Controls.Add(Me.cmbOdaDatIspitivanja)
        Me.GroupBox3.Controls.Add(Me.rbNe1)
        Me.GroupBox3.Controls.Add(Me.rbDa1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtBrojIDatIzdIspOIspitivanju1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(568, 259)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Podaci o ispitivanju"
        '
        'cmbNazOrgKojaJeObaIspitivanje1
        '
        Me.cmbNazOrgKojaJeObaIspitivanje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNazOrgKojaJeObaIspitivanje1.Enabled = False
        Me.cmbNazOrgKojaJeObaIspitivanje1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbNazOrgKojaJeObaIspitivanje1.FormattingEnabled = True
        Me.cmbNazOrgKojaJeObaIspitivanje1.Location = New System.Drawing.Point(6, 73)
        Me.cmbNazOrgKojaJeObaIspitivanje1.Name = "cmbNazOrgKojaJeObaIspitivanje1"
        Me.cmbNazOrgKojaJeObaIspitivanje1.Size = New System.Drawing.Size(278, 24)
        Me.cmbNazOrgKojaJeObaIspitivanje1.TabIndex = 1
        '
        'txtDatPonIspitivanja1
        '
        Me.txtDatPonIspitivanja1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatPonIspitivanja1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPonIspitivanja1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPonIspitivanja1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPonIspitivanja1.Location = New System.Drawing.Point(490, 157)
        Me.txtDatPonIspitivanja1.Name = "txtDatPonIspitivanja1"
        Me.txtDatPonIspitivanja1.Size = New System.Drawing.Size(72, 22)
        Me.txtDatPonIspitivanja1.TabIndex = 5
        '
        'butAddPreIImeRadKojiJeUpiPodUEvidenciju
        '
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Location = New System.Drawing.Point(285, 215)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Name = "butAddPreIImeRadKojiJeUpiPodUEvidenciju"
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Size = New System.Drawing.Size(277, 24)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.TabIndex = 37
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.TabStop = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Dodaj/promijeni  rad. koji je upisao podatke"
        '
        'cmbPreIImeRadKojiJeUpiPodUEvidenciju1
        '
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.FormattingEnabled = True
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Location = New System.Drawing.Point(9, 216)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Name = "cmbPreIImeRadKojiJeUpiPodUEvidenciju1"
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Size = New System.Drawing.Size(270, 24)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.TabIndex = 6
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Upisani radnici..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 16)
        Me.Label6.TabIndex = 35
        Me.Label6.Tag = ""
        Me.Label6.Text = "Datum obavljenog ispitivanja"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butDelDatIspitivanja
        '
        Me.butDelDatIspitivanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelDatIspitivanja.Enabled = False
        Me.butDelDatIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelDatIspitivanja.Location = New System.Drawing.Point(482, 21)
        Me.butDelDatIspitivanja.Name = "butDelDatIspitivanja"
        Me.butDelDatIspitivanja.Size = New System.Drawing.Size(80, 24)
        Me.butDelDatIspitivanja.TabIndex = 2
        Me.butDelDatIspitivanja.TabStop = False
        Me.butDelDatIspitivanja.Text = "Obriši"
        '
        'butAddDatIspitivanja
        '
        Me.butAddDatIspitivanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddDatIspitivanja.Enabled = False
        Me.butAddDatIspitivanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddDatIspitivanja.Location = New System.Drawing.Point(396, 21)
        Me.butAddDatIspitivanja.Name = "butAddDatIspitivanja"
        Me.butAddDatIspitivanja.Size = New System.Drawing.Size(80, 24)
        Me.butAddDatIspitivanja.TabIndex = 1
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
        Me.cmbOdaDatIspitivanja.Location = New System.Drawing.Point(284, 22)
        Me.cmbOdaDatIspitivanja.Name = "cmbOdaDatIspitivanja"
        Me.cmbOdaDatIspitivanja.Size = New System.Drawing.Size(106, 24)
        Me.cmbOdaDatIspitivanja.TabIndex = 0
        '
        'rbNe1
        '
        Me.rbNe1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNe1.AutoSize = True
        Me.rbNe1.Enabled = False
        Me.rbNe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe1.Location = New System.Drawing.Point(517, 131)
        Me.rbNe1.Name = "rbNe1"
        Me.rbNe1.Size = New System.Drawing.Size(45, 20)
        Me.rbNe1.TabIndex = 4
        Me.rbNe1.Tag = ""
        Me.rbNe1.Text = "NE"
        Me.rbNe1.UseVisualStyleBackColor = True
        '
        'rbDa1
        '
        Me.rbDa1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDa1.AutoSize = True
        Me.rbDa1.Checked = True
        Me.rbDa1.Enabled = False
        Me.rbDa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa1.Location = New System.Drawing.Point(466, 131)
        Me.rbDa1.Name = "rbDa1"
        Me.rbDa1.Size = New System.Drawing.Size(45, 20)
        Me.rbDa1.TabIndex = 3
        Me.rbDa1.TabStop = True
        Me.rbDa1.Tag = ""
        Me.rbDa1.Text = "DA"
        Me.rbDa1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 187)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(348, 16)
        Me.Label12.TabIndex = 34
        Me.Label12.Tag = "Prezime i ime radnika koji je upisao podatke u evidenciju "
        Me.Label12.Text = "Prezime i ime radnika koji je upisao podatke u evidenciju "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(177, 16)
        Me.Label11.TabIndex = 32
        Me.Label11.Tag = "Datum ponovnog ispitivanja "
        Me.Label11.Text = "Datum ponovnog ispitivanja "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(325, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Tag = ""
        Me.Label10.Text = "Ispunjava li stroj/uređaj propisane uvjete za uporabu?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBrojIDatIzdIspOIspitivanju1
        '
        Me.txtBrojIDatIzdIspOIspitivanju1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIDatIzdIspOIspitivanju1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIDatIzdIspOIspitivanju1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIDatIzdIspOIspitivanju1.Location = New System.Drawing.Point(284, 103)
        Me.txtBrojIDatIzdIspOIspitivanju1.Name = "txtBrojIDatIzdIspOIspitivanju1"
        Me.txtBrojIDatIzdIspOIspitivanju1.ReadOnly = True
        Me.txtBrojIDatIzdIspOIspitivanju1.Size = New System.Drawing.Size(278, 22)
        Me.txtBrojIDatIzdIspOIspitivanju1.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(272, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Tag = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label8.Text = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Tag = "Naziv organizacije koja je obavila ispitivanje"
        Me.Label7.Text = "Naziv organizacije koja je obavila ispitivanje"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddOvlUstTrgDrustvo
        '
        Me.butAddOvlUstTrgDrustvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddOvlUstTrgDrustvo.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOvlUstTrgDrustvo.Enabled = False
        Me.butAddOvlUstTrgDrustvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOvlUstTrgDrustvo.Location = New System.Drawing.Point(290, 72)
        Me.butAddOvlUstTrgDrustvo.Name = "butAddOvlUstTrgDrustvo"
        Me.butAddOvlUstTrgDrustvo.Size = New System.Drawing.Size(278, 24)
        Me.butAddOvlUstTrgDrustvo.TabIndex = 105
        Me.butAddOvlUstTrgDrustvo.TabStop = False
        Me.butAddOvlUstTrgDrustvo.Tag = ""
        Me.butAddOvlUstTrgDrustvo.Text = "Dodaj / promijeni  ovl.ust./ trg.društvo"
        '
        'frmStrIUreSPovOpasnostima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 561)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 650)
        Me.MinimumSize = New System.Drawing.Size(608, 570)
        Me.Name = "frmStrIUreSPovOpasnostima"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Sredstva_rada/StrIUreSPovOpasnostima"
        Me.Text = "Strojevi i uređaji s povećanim opasnostima - EK-4"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtEviBroj As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtInvBroj1 As TextBox
    Friend WithEvents txtTvoBroj1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents rbNe1 As RadioButton
    Friend WithEvents rbDa1 As RadioButton
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtBrojIDatIzdIspOIspitivanju1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbOdaDatIspitivanja As ComboBox
    Friend WithEvents butDelDatIspitivanja As Button
    Friend WithEvents butAddDatIspitivanja As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents butSpremi As Button
    Friend WithEvents butDodaj As Button
    Friend WithEvents butPromijeni As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents txtStvEviBroj As TextBox
    Friend WithEvents butAddPreIImeRadKojiJeUpiPodUEvidenciju As Button
    Friend WithEvents cmbPreIImeRadKojiJeUpiPodUEvidenciju1 As ComboBox
    Friend WithEvents txtDatPonIspitivanja1 As TextBox
    Friend WithEvents cmbNazOrgKojaJeObaIspitivanje1 As ComboBox
    Friend WithEvents butOdustani As Button
    Friend WithEvents txtDatStaUPogon As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents cmbNazStrUredaja1 As ComboBox
    Friend WithEvents cmbProizvodac1 As ComboBox
    Friend WithEvents cmbSmjStrUredaja1 As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents butAddOvlUstTrgDrustvo As Button
End Class
