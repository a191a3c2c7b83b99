<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpaTvari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpaTvari))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtProizvodjac = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMjeUpotrebe = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.rbKrutina = New System.Windows.Forms.RadioButton
        Me.rbTekucina = New System.Windows.Forms.RadioButton
        Me.rbPlin = New System.Windows.Forms.RadioButton
        Me.txtOznOpasnosti = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtTrgNazKemTvari = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbKGVI = New System.Windows.Forms.ComboBox
        Me.cmbGVI = New System.Windows.Forms.ComboBox
        Me.txtKGVI = New System.Windows.Forms.TextBox
        Me.txtGVI = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbSkladistenje = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSkladistenje = New System.Windows.Forms.TextBox
        Me.txtSOznake = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtROznake = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOznPrePraOGVI = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSimZaOpaTvaPrePraOOznOtrova = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSkuOtrova = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPotrosnja = New System.Windows.Forms.TextBox
        Me.txtCASBroj = New System.Windows.Forms.TextBox
        Me.txtNazKemTvari = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtProizvodjac)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtMjeUpotrebe)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.rbKrutina)
        Me.GroupBox1.Controls.Add(Me.rbTekucina)
        Me.GroupBox1.Controls.Add(Me.rbPlin)
        Me.GroupBox1.Controls.Add(Me.txtOznOpasnosti)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtTrgNazKemTvari)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cmbKGVI)
        Me.GroupBox1.Controls.Add(Me.cmbGVI)
        Me.GroupBox1.Controls.Add(Me.txtKGVI)
        Me.GroupBox1.Controls.Add(Me.txtGVI)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbSkladistenje)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtSkladistenje)
        Me.GroupBox1.Controls.Add(Me.txtSOznake)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtROznake)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtOznPrePraOGVI)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtSimZaOpaTvaPrePraOOznOtrova)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtSkuOtrova)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtPotrosnja)
        Me.GroupBox1.Controls.Add(Me.txtCASBroj)
        Me.GroupBox1.Controls.Add(Me.txtNazKemTvari)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 354)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txtProizvodjac
        '
        Me.txtProizvodjac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProizvodjac.BackColor = System.Drawing.SystemColors.Window
        Me.txtProizvodjac.Cursor = System.Windows.Forms.Cursors.No
        Me.txtProizvodjac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtProizvodjac.Location = New System.Drawing.Point(139, 69)
        Me.txtProizvodjac.Name = "txtProizvodjac"
        Me.txtProizvodjac.ReadOnly = True
        Me.txtProizvodjac.Size = New System.Drawing.Size(415, 22)
        Me.txtProizvodjac.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 16)
        Me.Label17.TabIndex = 64
        Me.Label17.Tag = ""
        Me.Label17.Text = "Proizvođač"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMjeUpotrebe
        '
        Me.txtMjeUpotrebe.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjeUpotrebe.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjeUpotrebe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjeUpotrebe.Location = New System.Drawing.Point(390, 125)
        Me.txtMjeUpotrebe.Name = "txtMjeUpotrebe"
        Me.txtMjeUpotrebe.ReadOnly = True
        Me.txtMjeUpotrebe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMjeUpotrebe.Size = New System.Drawing.Size(164, 22)
        Me.txtMjeUpotrebe.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(280, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 16)
        Me.Label16.TabIndex = 62
        Me.Label16.Tag = ""
        Me.Label16.Text = "Mjesto upotrebe"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbKrutina
        '
        Me.rbKrutina.AutoSize = True
        Me.rbKrutina.Enabled = False
        Me.rbKrutina.Location = New System.Drawing.Point(286, 181)
        Me.rbKrutina.Name = "rbKrutina"
        Me.rbKrutina.Size = New System.Drawing.Size(57, 17)
        Me.rbKrutina.TabIndex = 11
        Me.rbKrutina.TabStop = True
        Me.rbKrutina.Tag = "krutina"
        Me.rbKrutina.Text = "krutina"
        Me.rbKrutina.UseVisualStyleBackColor = True
        '
        'rbTekucina
        '
        Me.rbTekucina.AutoSize = True
        Me.rbTekucina.Enabled = False
        Me.rbTekucina.Location = New System.Drawing.Point(203, 181)
        Me.rbTekucina.Name = "rbTekucina"
        Me.rbTekucina.Size = New System.Drawing.Size(66, 17)
        Me.rbTekucina.TabIndex = 10
        Me.rbTekucina.TabStop = True
        Me.rbTekucina.Tag = "tekućina"
        Me.rbTekucina.Text = "tekućina"
        Me.rbTekucina.UseVisualStyleBackColor = True
        '
        'rbPlin
        '
        Me.rbPlin.AutoSize = True
        Me.rbPlin.Checked = True
        Me.rbPlin.Enabled = False
        Me.rbPlin.Location = New System.Drawing.Point(139, 181)
        Me.rbPlin.Name = "rbPlin"
        Me.rbPlin.Size = New System.Drawing.Size(41, 17)
        Me.rbPlin.TabIndex = 9
        Me.rbPlin.TabStop = True
        Me.rbPlin.Tag = "plin"
        Me.rbPlin.Text = "plin"
        Me.rbPlin.UseVisualStyleBackColor = True
        '
        'txtOznOpasnosti
        '
        Me.txtOznOpasnosti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOznOpasnosti.BackColor = System.Drawing.SystemColors.Window
        Me.txtOznOpasnosti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOznOpasnosti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOznOpasnosti.Location = New System.Drawing.Point(139, 204)
        Me.txtOznOpasnosti.Name = "txtOznOpasnosti"
        Me.txtOznOpasnosti.ReadOnly = True
        Me.txtOznOpasnosti.Size = New System.Drawing.Size(415, 22)
        Me.txtOznOpasnosti.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 207)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 16)
        Me.Label15.TabIndex = 56
        Me.Label15.Tag = ""
        Me.Label15.Text = "Oznake opasnosti"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTrgNazKemTvari
        '
        Me.txtTrgNazKemTvari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrgNazKemTvari.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrgNazKemTvari.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTrgNazKemTvari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTrgNazKemTvari.Location = New System.Drawing.Point(139, 41)
        Me.txtTrgNazKemTvari.Name = "txtTrgNazKemTvari"
        Me.txtTrgNazKemTvari.ReadOnly = True
        Me.txtTrgNazKemTvari.Size = New System.Drawing.Size(415, 22)
        Me.txtTrgNazKemTvari.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 16)
        Me.Label14.TabIndex = 55
        Me.Label14.Tag = ""
        Me.Label14.Text = "Trgovački naziv"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbKGVI
        '
        Me.cmbKGVI.BackColor = System.Drawing.SystemColors.Window
        Me.cmbKGVI.Enabled = False
        Me.cmbKGVI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbKGVI.FormattingEnabled = True
        Me.cmbKGVI.Items.AddRange(New Object() {"ml/m3", "mg/m3", "ppm"})
        Me.cmbKGVI.Location = New System.Drawing.Point(218, 316)
        Me.cmbKGVI.Name = "cmbKGVI"
        Me.cmbKGVI.Size = New System.Drawing.Size(134, 24)
        Me.cmbKGVI.TabIndex = 20
        Me.cmbKGVI.Text = "Odaberi mj.jed."
        '
        'cmbGVI
        '
        Me.cmbGVI.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGVI.Enabled = False
        Me.cmbGVI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbGVI.FormattingEnabled = True
        Me.cmbGVI.Items.AddRange(New Object() {"ml/m3", "mg/m3", "broj vlakana/cm3", "ppm"})
        Me.cmbGVI.Location = New System.Drawing.Point(218, 288)
        Me.cmbGVI.Name = "cmbGVI"
        Me.cmbGVI.Size = New System.Drawing.Size(134, 24)
        Me.cmbGVI.TabIndex = 18
        Me.cmbGVI.Text = "Odaberi mj.jed."
        '
        'txtKGVI
        '
        Me.txtKGVI.BackColor = System.Drawing.SystemColors.Window
        Me.txtKGVI.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKGVI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKGVI.Location = New System.Drawing.Point(139, 316)
        Me.txtKGVI.Name = "txtKGVI"
        Me.txtKGVI.ReadOnly = True
        Me.txtKGVI.Size = New System.Drawing.Size(73, 22)
        Me.txtKGVI.TabIndex = 19
        Me.txtKGVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGVI
        '
        Me.txtGVI.BackColor = System.Drawing.SystemColors.Window
        Me.txtGVI.Cursor = System.Windows.Forms.Cursors.No
        Me.txtGVI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtGVI.Location = New System.Drawing.Point(139, 288)
        Me.txtGVI.Name = "txtGVI"
        Me.txtGVI.ReadOnly = True
        Me.txtGVI.Size = New System.Drawing.Size(73, 22)
        Me.txtGVI.TabIndex = 17
        Me.txtGVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.TabIndex = 53
        Me.Label12.Tag = ""
        Me.Label12.Text = "KGVI"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 291)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 16)
        Me.Label13.TabIndex = 52
        Me.Label13.Tag = ""
        Me.Label13.Text = "GVI"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 181)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 16)
        Me.Label9.TabIndex = 51
        Me.Label9.Tag = ""
        Me.Label9.Text = "Agregatno stanje"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSkladistenje
        '
        Me.cmbSkladistenje.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSkladistenje.Enabled = False
        Me.cmbSkladistenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSkladistenje.FormattingEnabled = True
        Me.cmbSkladistenje.Items.AddRange(New Object() {"tj.", "mj.", "god."})
        Me.cmbSkladistenje.Location = New System.Drawing.Point(217, 153)
        Me.cmbSkladistenje.Name = "cmbSkladistenje"
        Me.cmbSkladistenje.Size = New System.Drawing.Size(57, 24)
        Me.cmbSkladistenje.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 16)
        Me.Label5.TabIndex = 49
        Me.Label5.Tag = ""
        Me.Label5.Text = "Skladištenje"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSkladistenje
        '
        Me.txtSkladistenje.BackColor = System.Drawing.SystemColors.Window
        Me.txtSkladistenje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSkladistenje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkladistenje.Location = New System.Drawing.Point(139, 153)
        Me.txtSkladistenje.Name = "txtSkladistenje"
        Me.txtSkladistenje.ReadOnly = True
        Me.txtSkladistenje.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSkladistenje.Size = New System.Drawing.Size(72, 22)
        Me.txtSkladistenje.TabIndex = 7
        '
        'txtSOznake
        '
        Me.txtSOznake.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSOznake.BackColor = System.Drawing.SystemColors.Window
        Me.txtSOznake.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSOznake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSOznake.Location = New System.Drawing.Point(139, 260)
        Me.txtSOznake.Name = "txtSOznake"
        Me.txtSOznake.ReadOnly = True
        Me.txtSOznake.Size = New System.Drawing.Size(415, 22)
        Me.txtSOznake.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 16)
        Me.Label10.TabIndex = 47
        Me.Label10.Tag = ""
        Me.Label10.Text = "S - oznake"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtROznake
        '
        Me.txtROznake.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtROznake.BackColor = System.Drawing.SystemColors.Window
        Me.txtROznake.Cursor = System.Windows.Forms.Cursors.No
        Me.txtROznake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtROznake.Location = New System.Drawing.Point(139, 232)
        Me.txtROznake.Name = "txtROznake"
        Me.txtROznake.ReadOnly = True
        Me.txtROznake.Size = New System.Drawing.Size(415, 22)
        Me.txtROznake.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 45
        Me.Label8.Tag = ""
        Me.Label8.Text = "R - oznake"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOznPrePraOGVI
        '
        Me.txtOznPrePraOGVI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOznPrePraOGVI.BackColor = System.Drawing.SystemColors.Window
        Me.txtOznPrePraOGVI.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOznPrePraOGVI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOznPrePraOGVI.Location = New System.Drawing.Point(181, 397)
        Me.txtOznPrePraOGVI.Name = "txtOznPrePraOGVI"
        Me.txtOznPrePraOGVI.ReadOnly = True
        Me.txtOznPrePraOGVI.Size = New System.Drawing.Size(373, 22)
        Me.txtOznPrePraOGVI.TabIndex = 14
        Me.txtOznPrePraOGVI.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 397)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 32)
        Me.Label7.TabIndex = 43
        Me.Label7.Tag = ""
        Me.Label7.Text = "Oznake prema Pravilniku o GVI (N.N., br. 13/09.)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'txtSimZaOpaTvaPrePraOOznOtrova
        '
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimZaOpaTvaPrePraOOznOtrova.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Location = New System.Drawing.Point(218, 448)
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Name = "txtSimZaOpaTvaPrePraOOznOtrova"
        Me.txtSimZaOpaTvaPrePraOOznOtrova.ReadOnly = True
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Size = New System.Drawing.Size(336, 22)
        Me.txtSimZaOpaTvaPrePraOOznOtrova.TabIndex = 13
        Me.txtSimZaOpaTvaPrePraOOznOtrova.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 438)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 32)
        Me.Label6.TabIndex = 41
        Me.Label6.Tag = ""
        Me.Label6.Text = "Simbol za opasne tvari prema Pravilniku o označavanju otrova"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'txtSkuOtrova
        '
        Me.txtSkuOtrova.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkuOtrova.BackColor = System.Drawing.SystemColors.Window
        Me.txtSkuOtrova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSkuOtrova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkuOtrova.Location = New System.Drawing.Point(139, 362)
        Me.txtSkuOtrova.Name = "txtSkuOtrova"
        Me.txtSkuOtrova.ReadOnly = True
        Me.txtSkuOtrova.Size = New System.Drawing.Size(415, 22)
        Me.txtSkuOtrova.TabIndex = 12
        Me.txtSkuOtrova.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 365)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 39
        Me.Label1.Tag = ""
        Me.Label1.Text = "Skupina otrova"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'txtPotrosnja
        '
        Me.txtPotrosnja.BackColor = System.Drawing.SystemColors.Window
        Me.txtPotrosnja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPotrosnja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPotrosnja.Location = New System.Drawing.Point(139, 125)
        Me.txtPotrosnja.Name = "txtPotrosnja"
        Me.txtPotrosnja.ReadOnly = True
        Me.txtPotrosnja.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPotrosnja.Size = New System.Drawing.Size(135, 22)
        Me.txtPotrosnja.TabIndex = 5
        '
        'txtCASBroj
        '
        Me.txtCASBroj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCASBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtCASBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtCASBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCASBroj.Location = New System.Drawing.Point(139, 97)
        Me.txtCASBroj.Name = "txtCASBroj"
        Me.txtCASBroj.ReadOnly = True
        Me.txtCASBroj.Size = New System.Drawing.Size(415, 22)
        Me.txtCASBroj.TabIndex = 3
        '
        'txtNazKemTvari
        '
        Me.txtNazKemTvari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazKemTvari.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazKemTvari.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazKemTvari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazKemTvari.Location = New System.Drawing.Point(139, 13)
        Me.txtNazKemTvari.Name = "txtNazKemTvari"
        Me.txtNazKemTvari.ReadOnly = True
        Me.txtNazKemTvari.Size = New System.Drawing.Size(415, 22)
        Me.txtNazKemTvari.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Tag = ""
        Me.Label4.Text = "Potrošnja"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Tag = ""
        Me.Label3.Text = "CAS broj"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Tag = ""
        Me.Label2.Text = "Naziv kemijske tvari"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.butOdustani)
        Me.GroupBox2.Controls.Add(Me.butSpremi)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtEviBroj)
        Me.GroupBox2.Controls.Add(Me.butDodaj)
        Me.GroupBox2.Controls.Add(Me.butPromijeni)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 45)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(474, 14)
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
        Me.butSpremi.Location = New System.Drawing.Point(388, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 2
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(-2, 18)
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
        Me.txtEviBroj.Location = New System.Drawing.Point(106, 15)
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
        Me.butDodaj.Location = New System.Drawing.Point(216, 14)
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
        Me.butPromijeni.Location = New System.Drawing.Point(302, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'frmOpaTvari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(584, 427)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 465)
        Me.MinimumSize = New System.Drawing.Size(600, 465)
        Me.Name = "frmOpaTvari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Opasne_tvari"
        Me.Text = "Opasne tvari"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtKGVI As System.Windows.Forms.TextBox
    Friend WithEvents txtGVI As System.Windows.Forms.TextBox
    Friend WithEvents txtSOznake As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtROznake As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOznPrePraOGVI As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSimZaOpaTvaPrePraOOznOtrova As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSkuOtrova As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPotrosnja As System.Windows.Forms.TextBox
    Friend WithEvents txtCASBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtNazKemTvari As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSkladistenje As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents cmbSkladistenje As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbKGVI As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGVI As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents txtTrgNazKemTvari As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rbKrutina As System.Windows.Forms.RadioButton
    Friend WithEvents rbTekucina As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlin As System.Windows.Forms.RadioButton
    Friend WithEvents txtOznOpasnosti As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMjeUpotrebe As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtProizvodjac As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
