<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOstStrIUredaji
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOstStrIUredaji))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.butDodaj = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbSmjStrUredaja2 = New System.Windows.Forms.ComboBox
        Me.cmbProizvodac2 = New System.Windows.Forms.ComboBox
        Me.cmbNazStrUredaja2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtInvBroj2 = New System.Windows.Forms.TextBox
        Me.txtTvoBroj2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDatPonIspitivanja2 = New System.Windows.Forms.TextBox
        Me.cmbNazOrgKojaJeObaIspitivanje2 = New System.Windows.Forms.ComboBox
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2 = New System.Windows.Forms.Button
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.butDelDatIspitivanja2 = New System.Windows.Forms.Button
        Me.butAddDatIspitivanja2 = New System.Windows.Forms.Button
        Me.cmbOdaDatIspitivanja2 = New System.Windows.Forms.ComboBox
        Me.rbNe2 = New System.Windows.Forms.RadioButton
        Me.rbDa2 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBrojIDatIzdIspOIspitivanju2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.butAddOvlUstTrgDrustvo = New System.Windows.Forms.Button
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
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 45)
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
        Me.butSpremi.TabIndex = 3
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
        Me.butDodaj.TabIndex = 0
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Novi stroj"
        Me.butDodaj.UseVisualStyleBackColor = True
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
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(310, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 2
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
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
        Me.GroupBox2.Controls.Add(Me.cmbSmjStrUredaja2)
        Me.GroupBox2.Controls.Add(Me.cmbProizvodac2)
        Me.GroupBox2.Controls.Add(Me.cmbNazStrUredaja2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtInvBroj2)
        Me.GroupBox2.Controls.Add(Me.txtTvoBroj2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 165)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cmbSmjStrUredaja2
        '
        Me.cmbSmjStrUredaja2.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbSmjStrUredaja2.Enabled = False
        Me.cmbSmjStrUredaja2.FormattingEnabled = True
        Me.cmbSmjStrUredaja2.Location = New System.Drawing.Point(158, 133)
        Me.cmbSmjStrUredaja2.Name = "cmbSmjStrUredaja2"
        Me.cmbSmjStrUredaja2.Size = New System.Drawing.Size(404, 21)
        Me.cmbSmjStrUredaja2.TabIndex = 4
        '
        'cmbProizvodac2
        '
        Me.cmbProizvodac2.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbProizvodac2.Enabled = False
        Me.cmbProizvodac2.FormattingEnabled = True
        Me.cmbProizvodac2.Location = New System.Drawing.Point(158, 49)
        Me.cmbProizvodac2.Name = "cmbProizvodac2"
        Me.cmbProizvodac2.Size = New System.Drawing.Size(404, 21)
        Me.cmbProizvodac2.TabIndex = 1
        '
        'cmbNazStrUredaja2
        '
        Me.cmbNazStrUredaja2.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbNazStrUredaja2.Enabled = False
        Me.cmbNazStrUredaja2.FormattingEnabled = True
        Me.cmbNazStrUredaja2.Location = New System.Drawing.Point(158, 21)
        Me.cmbNazStrUredaja2.Name = "cmbNazStrUredaja2"
        Me.cmbNazStrUredaja2.Size = New System.Drawing.Size(404, 21)
        Me.cmbNazStrUredaja2.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(146, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Tag = "Smještaj stroja/uređaja"
        Me.Label9.Text = "Smještaj stroja/uređaja"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvBroj2
        '
        Me.txtInvBroj2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInvBroj2.BackColor = System.Drawing.SystemColors.Window
        Me.txtInvBroj2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtInvBroj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInvBroj2.Location = New System.Drawing.Point(158, 103)
        Me.txtInvBroj2.Name = "txtInvBroj2"
        Me.txtInvBroj2.ReadOnly = True
        Me.txtInvBroj2.Size = New System.Drawing.Size(404, 22)
        Me.txtInvBroj2.TabIndex = 3
        '
        'txtTvoBroj2
        '
        Me.txtTvoBroj2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTvoBroj2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTvoBroj2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTvoBroj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTvoBroj2.Location = New System.Drawing.Point(158, 75)
        Me.txtTvoBroj2.Name = "txtTvoBroj2"
        Me.txtTvoBroj2.ReadOnly = True
        Me.txtTvoBroj2.Size = New System.Drawing.Size(404, 22)
        Me.txtTvoBroj2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 106)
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
        Me.Label4.Location = New System.Drawing.Point(6, 78)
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
        Me.Label3.Location = New System.Drawing.Point(6, 50)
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
        Me.Label2.Location = New System.Drawing.Point(6, 22)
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
        Me.GroupBox3.Controls.Add(Me.txtDatPonIspitivanja2)
        Me.GroupBox3.Controls.Add(Me.cmbNazOrgKojaJeObaIspitivanje2)
        Me.GroupBox3.Controls.Add(Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2)
        Me.GroupBox3.Controls.Add(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.butDelDatIspitivanja2)
        Me.GroupBox3.Controls.Add(Me.butAddDatIspitivanja2)
        Me.GroupBox3.Controls.Add(Me.cmbOdaDatIspitivanja2)
        Me.GroupBox3.Controls.Add(Me.rbNe2)
        Me.GroupBox3.Controls.Add(Me.rbDa2)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtBrojIDatIzdIspOIspitivanju2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 234)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(568, 259)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Podaci o ispitivanju"
        '
        'txtDatPonIspitivanja2
        '
        Me.txtDatPonIspitivanja2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatPonIspitivanja2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPonIspitivanja2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPonIspitivanja2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPonIspitivanja2.Location = New System.Drawing.Point(490, 163)
        Me.txtDatPonIspitivanja2.Name = "txtDatPonIspitivanja2"
        Me.txtDatPonIspitivanja2.ReadOnly = True
        Me.txtDatPonIspitivanja2.Size = New System.Drawing.Size(72, 22)
        Me.txtDatPonIspitivanja2.TabIndex = 5
        '
        'cmbNazOrgKojaJeObaIspitivanje2
        '
        Me.cmbNazOrgKojaJeObaIspitivanje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNazOrgKojaJeObaIspitivanje2.Enabled = False
        Me.cmbNazOrgKojaJeObaIspitivanje2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbNazOrgKojaJeObaIspitivanje2.FormattingEnabled = True
        Me.cmbNazOrgKojaJeObaIspitivanje2.Location = New System.Drawing.Point(6, 78)
        Me.cmbNazOrgKojaJeObaIspitivanje2.Name = "cmbNazOrgKojaJeObaIspitivanje2"
        Me.cmbNazOrgKojaJeObaIspitivanje2.Size = New System.Drawing.Size(278, 24)
        Me.cmbNazOrgKojaJeObaIspitivanje2.TabIndex = 1
        '
        'butAddPreIImeRadKojiJeUpiPodUEvidenciju2
        '
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Location = New System.Drawing.Point(284, 220)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Name = "butAddPreIImeRadKojiJeUpiPodUEvidenciju2"
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Size = New System.Drawing.Size(278, 24)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.TabIndex = 9
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.TabStop = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Dodaj/promijeni  rad. koji je upisao podatke"
        '
        'cmbPreIImeRadKojiJeUpiPodUEvidenciju2
        '
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Enabled = False
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.FormattingEnabled = True
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Location = New System.Drawing.Point(6, 221)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Name = "cmbPreIImeRadKojiJeUpiPodUEvidenciju2"
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Size = New System.Drawing.Size(272, 24)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.TabIndex = 6
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju2.Text = "Upisani radnici..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Tag = ""
        Me.Label6.Text = "Datum obavljenog ispitivanja"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butDelDatIspitivanja2
        '
        Me.butDelDatIspitivanja2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelDatIspitivanja2.Enabled = False
        Me.butDelDatIspitivanja2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelDatIspitivanja2.Location = New System.Drawing.Point(482, 21)
        Me.butDelDatIspitivanja2.Name = "butDelDatIspitivanja2"
        Me.butDelDatIspitivanja2.Size = New System.Drawing.Size(80, 24)
        Me.butDelDatIspitivanja2.TabIndex = 2
        Me.butDelDatIspitivanja2.TabStop = False
        Me.butDelDatIspitivanja2.Text = "Obriši"
        '
        'butAddDatIspitivanja2
        '
        Me.butAddDatIspitivanja2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddDatIspitivanja2.Enabled = False
        Me.butAddDatIspitivanja2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddDatIspitivanja2.Location = New System.Drawing.Point(396, 21)
        Me.butAddDatIspitivanja2.Name = "butAddDatIspitivanja2"
        Me.butAddDatIspitivanja2.Size = New System.Drawing.Size(80, 24)
        Me.butAddDatIspitivanja2.TabIndex = 1
        Me.butAddDatIspitivanja2.TabStop = False
        Me.butAddDatIspitivanja2.Text = "Dodaj"
        '
        'cmbOdaDatIspitivanja2
        '
        Me.cmbOdaDatIspitivanja2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOdaDatIspitivanja2.Enabled = False
        Me.cmbOdaDatIspitivanja2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOdaDatIspitivanja2.FormatString = "d"
        Me.cmbOdaDatIspitivanja2.Location = New System.Drawing.Point(284, 22)
        Me.cmbOdaDatIspitivanja2.Name = "cmbOdaDatIspitivanja2"
        Me.cmbOdaDatIspitivanja2.Size = New System.Drawing.Size(106, 24)
        Me.cmbOdaDatIspitivanja2.TabIndex = 0
        '
        'rbNe2
        '
        Me.rbNe2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNe2.AutoSize = True
        Me.rbNe2.Enabled = False
        Me.rbNe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe2.Location = New System.Drawing.Point(517, 137)
        Me.rbNe2.Name = "rbNe2"
        Me.rbNe2.Size = New System.Drawing.Size(45, 20)
        Me.rbNe2.TabIndex = 4
        Me.rbNe2.Tag = ""
        Me.rbNe2.Text = "NE"
        Me.rbNe2.UseVisualStyleBackColor = True
        '
        'rbDa2
        '
        Me.rbDa2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDa2.AutoSize = True
        Me.rbDa2.Checked = True
        Me.rbDa2.Enabled = False
        Me.rbDa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa2.Location = New System.Drawing.Point(466, 137)
        Me.rbDa2.Name = "rbDa2"
        Me.rbDa2.Size = New System.Drawing.Size(45, 20)
        Me.rbDa2.TabIndex = 3
        Me.rbDa2.TabStop = True
        Me.rbDa2.Tag = ""
        Me.rbDa2.Text = "DA"
        Me.rbDa2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(348, 16)
        Me.Label12.TabIndex = 50
        Me.Label12.Tag = "Prezime i ime radnika koji je upisao podatke u evidenciju "
        Me.Label12.Text = "Prezime i ime radnika koji je upisao podatke u evidenciju "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(177, 16)
        Me.Label11.TabIndex = 49
        Me.Label11.Tag = "Datum ponovnog ispitivanja "
        Me.Label11.Text = "Datum ponovnog ispitivanja "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(325, 16)
        Me.Label10.TabIndex = 48
        Me.Label10.Tag = ""
        Me.Label10.Text = "Ispunjava li stroj/uređaj propisane uvjete za uporabu?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(272, 16)
        Me.Label8.TabIndex = 47
        Me.Label8.Tag = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label8.Text = "Broj i datum izdavanja isprave o ispitivanju    "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBrojIDatIzdIspOIspitivanju2
        '
        Me.txtBrojIDatIzdIspOIspitivanju2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIDatIzdIspOIspitivanju2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIDatIzdIspOIspitivanju2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIDatIzdIspOIspitivanju2.Location = New System.Drawing.Point(284, 109)
        Me.txtBrojIDatIzdIspOIspitivanju2.Name = "txtBrojIDatIzdIspOIspitivanju2"
        Me.txtBrojIDatIzdIspOIspitivanju2.ReadOnly = True
        Me.txtBrojIDatIzdIspOIspitivanju2.Size = New System.Drawing.Size(278, 22)
        Me.txtBrojIDatIzdIspOIspitivanju2.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 16)
        Me.Label7.TabIndex = 46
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
        Me.butAddOvlUstTrgDrustvo.Location = New System.Drawing.Point(290, 78)
        Me.butAddOvlUstTrgDrustvo.Name = "butAddOvlUstTrgDrustvo"
        Me.butAddOvlUstTrgDrustvo.Size = New System.Drawing.Size(278, 24)
        Me.butAddOvlUstTrgDrustvo.TabIndex = 104
        Me.butAddOvlUstTrgDrustvo.TabStop = False
        Me.butAddOvlUstTrgDrustvo.Tag = ""
        Me.butAddOvlUstTrgDrustvo.Text = "Dodaj / promijeni  ovl.ust./ trg.društvo"
        '
        'frmOstStrIUredaji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 505)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 543)
        Me.MinimumSize = New System.Drawing.Size(608, 543)
        Me.Name = "frmOstStrIUredaji"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Sredstva_rada/OstStrIUredaji"
        Me.Text = "Ostali strojevi i uređaji"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtInvBroj2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTvoBroj2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butAddPreIImeRadKojiJeUpiPodUEvidenciju2 As System.Windows.Forms.Button
    Friend WithEvents cmbPreIImeRadKojiJeUpiPodUEvidenciju2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents butDelDatIspitivanja2 As System.Windows.Forms.Button
    Friend WithEvents butAddDatIspitivanja2 As System.Windows.Forms.Button
    Friend WithEvents cmbOdaDatIspitivanja2 As System.Windows.Forms.ComboBox
    Friend WithEvents rbNe2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBrojIDatIzdIspOIspitivanju2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbNazOrgKojaJeObaIspitivanje2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDatPonIspitivanja2 As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents cmbNazStrUredaja2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProizvodac2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSmjStrUredaja2 As System.Windows.Forms.ComboBox
    Friend WithEvents butAddOvlUstTrgDrustvo As System.Windows.Forms.Button
End Class
