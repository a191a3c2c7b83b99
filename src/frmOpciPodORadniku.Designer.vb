<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpciPodORadniku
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpciPodORadniku))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDatRodenja = New System.Windows.Forms.TextBox
        Me.txtStrSprema = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtStvEviBroj = New System.Windows.Forms.TextBox
        Me.txtMjeRodenja = New System.Windows.Forms.TextBox
        Me.txtPrezime = New System.Windows.Forms.TextBox
        Me.txtIme = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbPosKojeRadObavlja = New System.Windows.Forms.ComboBox
        Me.cmbOrgJedinica = New System.Windows.Forms.ComboBox
        Me.cmbNazRadMjesta = New System.Windows.Forms.ComboBox
        Me.txtDatZasRadOdnosa = New System.Windows.Forms.TextBox
        Me.txtDatPreRadOdnosa = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.lstProOsposobljavanja = New System.Windows.Forms.ListBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtDatRodenja)
        Me.GroupBox2.Controls.Add(Me.txtStrSprema)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtStvEviBroj)
        Me.GroupBox2.Controls.Add(Me.txtMjeRodenja)
        Me.GroupBox2.Controls.Add(Me.txtPrezime)
        Me.GroupBox2.Controls.Add(Me.txtIme)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 191)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtDatRodenja
        '
        Me.txtDatRodenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatRodenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatRodenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatRodenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatRodenja.Location = New System.Drawing.Point(114, 100)
        Me.txtDatRodenja.Name = "txtDatRodenja"
        Me.txtDatRodenja.ReadOnly = True
        Me.txtDatRodenja.Size = New System.Drawing.Size(80, 22)
        Me.txtDatRodenja.TabIndex = 3
        '
        'txtStrSprema
        '
        Me.txtStrSprema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrSprema.BackColor = System.Drawing.SystemColors.Window
        Me.txtStrSprema.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStrSprema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStrSprema.Location = New System.Drawing.Point(114, 156)
        Me.txtStrSprema.Name = "txtStrSprema"
        Me.txtStrSprema.ReadOnly = True
        Me.txtStrSprema.Size = New System.Drawing.Size(476, 22)
        Me.txtStrSprema.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(358, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = ""
        Me.Label1.Text = "Evidencijski broj radnika"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Tag = "Stručna sprema radnika"
        Me.Label9.Text = "Stručna sprema"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStvEviBroj
        '
        Me.txtStvEviBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStvEviBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtStvEviBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStvEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStvEviBroj.Location = New System.Drawing.Point(518, 16)
        Me.txtStvEviBroj.Name = "txtStvEviBroj"
        Me.txtStvEviBroj.ReadOnly = True
        Me.txtStvEviBroj.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtStvEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtStvEviBroj.TabIndex = 0
        '
        'txtMjeRodenja
        '
        Me.txtMjeRodenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjeRodenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjeRodenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjeRodenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjeRodenja.Location = New System.Drawing.Point(114, 128)
        Me.txtMjeRodenja.Name = "txtMjeRodenja"
        Me.txtMjeRodenja.ReadOnly = True
        Me.txtMjeRodenja.Size = New System.Drawing.Size(476, 22)
        Me.txtMjeRodenja.TabIndex = 4
        '
        'txtPrezime
        '
        Me.txtPrezime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrezime.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezime.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrezime.Location = New System.Drawing.Point(114, 72)
        Me.txtPrezime.Name = "txtPrezime"
        Me.txtPrezime.ReadOnly = True
        Me.txtPrezime.Size = New System.Drawing.Size(476, 22)
        Me.txtPrezime.TabIndex = 2
        '
        'txtIme
        '
        Me.txtIme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtIme.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIme.Location = New System.Drawing.Point(114, 44)
        Me.txtIme.Name = "txtIme"
        Me.txtIme.ReadOnly = True
        Me.txtIme.Size = New System.Drawing.Size(476, 22)
        Me.txtIme.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Tag = "Mjesto rođenja radnika"
        Me.Label5.Text = "Mjesto rođenja"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = "Datum rođenja radnika"
        Me.Label4.Text = "Datum rođenja"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Tag = "Prezime radnika"
        Me.Label3.Text = "Prezime"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Tag = "Ime radnika"
        Me.Label2.Text = "Ime"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lstProOsposobljavanja)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.cmbPosKojeRadObavlja)
        Me.GroupBox3.Controls.Add(Me.cmbOrgJedinica)
        Me.GroupBox3.Controls.Add(Me.cmbNazRadMjesta)
        Me.GroupBox3.Controls.Add(Me.txtDatZasRadOdnosa)
        Me.GroupBox3.Controls.Add(Me.txtDatPreRadOdnosa)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 260)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(596, 229)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(179, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Tag = "Provedena osposobljavanja"
        Me.Label13.Text = "Provedena osposobljavanja"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPosKojeRadObavlja
        '
        Me.cmbPosKojeRadObavlja.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbPosKojeRadObavlja.Enabled = False
        Me.cmbPosKojeRadObavlja.FormattingEnabled = True
        Me.cmbPosKojeRadObavlja.Location = New System.Drawing.Point(220, 97)
        Me.cmbPosKojeRadObavlja.Name = "cmbPosKojeRadObavlja"
        Me.cmbPosKojeRadObavlja.Size = New System.Drawing.Size(370, 21)
        Me.cmbPosKojeRadObavlja.TabIndex = 24
        '
        'cmbOrgJedinica
        '
        Me.cmbOrgJedinica.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbOrgJedinica.Enabled = False
        Me.cmbOrgJedinica.FormattingEnabled = True
        Me.cmbOrgJedinica.Location = New System.Drawing.Point(220, 70)
        Me.cmbOrgJedinica.Name = "cmbOrgJedinica"
        Me.cmbOrgJedinica.Size = New System.Drawing.Size(370, 21)
        Me.cmbOrgJedinica.TabIndex = 23
        '
        'cmbNazRadMjesta
        '
        Me.cmbNazRadMjesta.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbNazRadMjesta.Enabled = False
        Me.cmbNazRadMjesta.FormattingEnabled = True
        Me.cmbNazRadMjesta.Location = New System.Drawing.Point(220, 43)
        Me.cmbNazRadMjesta.Name = "cmbNazRadMjesta"
        Me.cmbNazRadMjesta.Size = New System.Drawing.Size(370, 21)
        Me.cmbNazRadMjesta.TabIndex = 2
        '
        'txtDatZasRadOdnosa
        '
        Me.txtDatZasRadOdnosa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatZasRadOdnosa.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatZasRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatZasRadOdnosa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatZasRadOdnosa.Location = New System.Drawing.Point(220, 15)
        Me.txtDatZasRadOdnosa.Name = "txtDatZasRadOdnosa"
        Me.txtDatZasRadOdnosa.ReadOnly = True
        Me.txtDatZasRadOdnosa.Size = New System.Drawing.Size(80, 22)
        Me.txtDatZasRadOdnosa.TabIndex = 0
        '
        'txtDatPreRadOdnosa
        '
        Me.txtDatPreRadOdnosa.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPreRadOdnosa.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPreRadOdnosa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPreRadOdnosa.Location = New System.Drawing.Point(501, 15)
        Me.txtDatPreRadOdnosa.Name = "txtDatPreRadOdnosa"
        Me.txtDatPreRadOdnosa.ReadOnly = True
        Me.txtDatPreRadOdnosa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDatPreRadOdnosa.Size = New System.Drawing.Size(89, 22)
        Me.txtDatPreRadOdnosa.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(317, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(178, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Tag = "Prestanak radnog odnosa"
        Me.Label10.Text = "Datum prest. radnog odnosa"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 98)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Tag = "Poslovi koje radnik obavlja"
        Me.Label12.Text = "Poslovi koje radnik obavlja"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Tag = ""
        Me.Label8.Text = "Organizacijska jedinica"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Tag = "Naziv radnog mjesta"
        Me.Label7.Text = "Naziv radnog mjesta"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(209, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Tag = "Datum zasnivanja radnog odnosa"
        Me.Label6.Text = "Datum zasnivanja radnog odnosa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GroupBox1.Size = New System.Drawing.Size(596, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(510, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 4
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(424, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 3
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
        Me.txtEviBroj.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(63, 15)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 0
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(232, 14)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(100, 24)
        Me.butDodaj.TabIndex = 1
        Me.butDodaj.Text = "Novi radnik"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(338, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 2
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'lstProOsposobljavanja
        '
        Me.lstProOsposobljavanja.Cursor = System.Windows.Forms.Cursors.No
        Me.lstProOsposobljavanja.FormattingEnabled = True
        Me.lstProOsposobljavanja.Location = New System.Drawing.Point(220, 124)
        Me.lstProOsposobljavanja.Name = "lstProOsposobljavanja"
        Me.lstProOsposobljavanja.Size = New System.Drawing.Size(370, 95)
        Me.lstProOsposobljavanja.TabIndex = 27
        '
        'frmOpciPodORadniku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 502)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(636, 538)
        Me.MinimumSize = New System.Drawing.Size(636, 538)
        Me.Name = "frmOpciPodORadniku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Radnici/OpciPodORadniku"
        Me.Text = "Opći podaci o radniku"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtStrSprema As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMjeRodenja As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime As System.Windows.Forms.TextBox
    Friend WithEvents txtIme As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStvEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents txtDatPreRadOdnosa As System.Windows.Forms.TextBox
    Friend WithEvents txtDatRodenja As System.Windows.Forms.TextBox
    Friend WithEvents txtDatZasRadOdnosa As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbNazRadMjesta As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOrgJedinica As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPosKojeRadObavlja As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lstProOsposobljavanja As System.Windows.Forms.ListBox
End Class
