<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObaOPriERadilistu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObaOPriERadilistu))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPredRokRadova = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDatPocRadova = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBrojZaposlenika = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVrstaRadova = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAdresa = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDatRodenja1 = New System.Windows.Forms.TextBox
        Me.txtZanimanje1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtZvanje1 = New System.Windows.Forms.TextBox
        Me.txtPrezime1 = New System.Windows.Forms.TextBox
        Me.txtIme1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtDatrodenja2 = New System.Windows.Forms.TextBox
        Me.txtZanimanje2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtZvanje2 = New System.Windows.Forms.TextBox
        Me.txtPrezime2 = New System.Windows.Forms.TextBox
        Me.txtIme2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.butAddOcjOspProJeOvlRadnik = New System.Windows.Forms.Button
        Me.cmbOcjOspOvlRadnici = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.butOdustani.TabIndex = 5
        Me.butOdustani.TabStop = False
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
        Me.butSpremi.TabIndex = 4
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
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Info
        Me.txtEviBroj.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(63, 15)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 1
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
        Me.butDodaj.TabIndex = 2
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Novo radilište"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(338, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 3
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtPredRokRadova)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtDatPocRadova)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtBrojZaposlenika)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtVrstaRadova)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtAdresa)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 160)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Radilište"
        '
        'txtPredRokRadova
        '
        Me.txtPredRokRadova.BackColor = System.Drawing.SystemColors.Window
        Me.txtPredRokRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPredRokRadova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPredRokRadova.Location = New System.Drawing.Point(314, 125)
        Me.txtPredRokRadova.Name = "txtPredRokRadova"
        Me.txtPredRokRadova.ReadOnly = True
        Me.txtPredRokRadova.Size = New System.Drawing.Size(276, 22)
        Me.txtPredRokRadova.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(261, 16)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = ""
        Me.Label5.Text = "Predvidivi rok u kojem će se radovi izvoditi"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatPocRadova
        '
        Me.txtDatPocRadova.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatPocRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatPocRadova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatPocRadova.Location = New System.Drawing.Point(510, 97)
        Me.txtDatPocRadova.Name = "txtDatPocRadova"
        Me.txtDatPocRadova.ReadOnly = True
        Me.txtDatPocRadova.Size = New System.Drawing.Size(80, 22)
        Me.txtDatPocRadova.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(360, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Tag = ""
        Me.Label4.Text = "Datum početka radova"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBrojZaposlenika
        '
        Me.txtBrojZaposlenika.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojZaposlenika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojZaposlenika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojZaposlenika.Location = New System.Drawing.Point(314, 97)
        Me.txtBrojZaposlenika.Name = "txtBrojZaposlenika"
        Me.txtBrojZaposlenika.ReadOnly = True
        Me.txtBrojZaposlenika.Size = New System.Drawing.Size(40, 22)
        Me.txtBrojZaposlenika.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(302, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Tag = ""
        Me.Label3.Text = "Najveći broj zaposlenih koji će raditi tijekom dana"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVrstaRadova
        '
        Me.txtVrstaRadova.BackColor = System.Drawing.SystemColors.Window
        Me.txtVrstaRadova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVrstaRadova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrstaRadova.Location = New System.Drawing.Point(98, 69)
        Me.txtVrstaRadova.Name = "txtVrstaRadova"
        Me.txtVrstaRadova.ReadOnly = True
        Me.txtVrstaRadova.Size = New System.Drawing.Size(492, 22)
        Me.txtVrstaRadova.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Tag = ""
        Me.Label2.Text = "Vrsta radova"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 16)
        Me.Label1.TabIndex = 28
        Me.Label1.Tag = ""
        Me.Label1.Text = "Mjesto, adresa i kućni broj (oznaka lokacije gradilišta)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdresa
        '
        Me.txtAdresa.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresa.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAdresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAdresa.Location = New System.Drawing.Point(9, 41)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.Size = New System.Drawing.Size(581, 22)
        Me.txtAdresa.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtDatRodenja1)
        Me.GroupBox3.Controls.Add(Me.txtZanimanje1)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtZvanje1)
        Me.GroupBox3.Controls.Add(Me.txtPrezime1)
        Me.GroupBox3.Controls.Add(Me.txtIme1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 229)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(596, 110)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Rukovoditelj gradilišta"
        '
        'txtDatRodenja1
        '
        Me.txtDatRodenja1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatRodenja1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatRodenja1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatRodenja1.Location = New System.Drawing.Point(108, 75)
        Me.txtDatRodenja1.Name = "txtDatRodenja1"
        Me.txtDatRodenja1.ReadOnly = True
        Me.txtDatRodenja1.Size = New System.Drawing.Size(80, 22)
        Me.txtDatRodenja1.TabIndex = 4
        '
        'txtZanimanje1
        '
        Me.txtZanimanje1.BackColor = System.Drawing.SystemColors.Window
        Me.txtZanimanje1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZanimanje1.Location = New System.Drawing.Point(363, 50)
        Me.txtZanimanje1.Name = "txtZanimanje1"
        Me.txtZanimanje1.ReadOnly = True
        Me.txtZanimanje1.Size = New System.Drawing.Size(227, 22)
        Me.txtZanimanje1.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(289, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Tag = " "
        Me.Label17.Text = "Zanimanje"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZvanje1
        '
        Me.txtZvanje1.BackColor = System.Drawing.SystemColors.Window
        Me.txtZvanje1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZvanje1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZvanje1.Location = New System.Drawing.Point(63, 47)
        Me.txtZvanje1.Name = "txtZvanje1"
        Me.txtZvanje1.ReadOnly = True
        Me.txtZvanje1.Size = New System.Drawing.Size(220, 22)
        Me.txtZvanje1.TabIndex = 2
        '
        'txtPrezime1
        '
        Me.txtPrezime1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezime1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrezime1.Location = New System.Drawing.Point(363, 19)
        Me.txtPrezime1.Name = "txtPrezime1"
        Me.txtPrezime1.ReadOnly = True
        Me.txtPrezime1.Size = New System.Drawing.Size(227, 22)
        Me.txtPrezime1.TabIndex = 1
        Me.txtPrezime1.Tag = ""
        '
        'txtIme1
        '
        Me.txtIme1.BackColor = System.Drawing.SystemColors.Window
        Me.txtIme1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIme1.Location = New System.Drawing.Point(63, 19)
        Me.txtIme1.Name = "txtIme1"
        Me.txtIme1.ReadOnly = True
        Me.txtIme1.Size = New System.Drawing.Size(220, 22)
        Me.txtIme1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Tag = ""
        Me.Label7.Text = "Zvanje"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 22
        Me.Label8.Tag = "Datum rođenja radnika"
        Me.Label8.Text = "Datum rođenja"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(289, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Tag = "Prezime radnika"
        Me.Label10.Text = "Prezime"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Tag = "Ime radnika"
        Me.Label12.Text = "Ime"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txtDatrodenja2)
        Me.GroupBox4.Controls.Add(Me.txtZanimanje2)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txtZvanje2)
        Me.GroupBox4.Controls.Add(Me.txtPrezime2)
        Me.GroupBox4.Controls.Add(Me.txtIme2)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 345)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(596, 110)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Poslovođa gradilišta"
        '
        'txtDatrodenja2
        '
        Me.txtDatrodenja2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatrodenja2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatrodenja2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatrodenja2.Location = New System.Drawing.Point(108, 75)
        Me.txtDatrodenja2.Name = "txtDatrodenja2"
        Me.txtDatrodenja2.ReadOnly = True
        Me.txtDatrodenja2.Size = New System.Drawing.Size(80, 22)
        Me.txtDatrodenja2.TabIndex = 4
        '
        'txtZanimanje2
        '
        Me.txtZanimanje2.BackColor = System.Drawing.SystemColors.Window
        Me.txtZanimanje2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZanimanje2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZanimanje2.Location = New System.Drawing.Point(363, 50)
        Me.txtZanimanje2.Name = "txtZanimanje2"
        Me.txtZanimanje2.ReadOnly = True
        Me.txtZanimanje2.Size = New System.Drawing.Size(227, 22)
        Me.txtZanimanje2.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(289, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Tag = " "
        Me.Label6.Text = "Zanimanje"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZvanje2
        '
        Me.txtZvanje2.BackColor = System.Drawing.SystemColors.Window
        Me.txtZvanje2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZvanje2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZvanje2.Location = New System.Drawing.Point(63, 47)
        Me.txtZvanje2.Name = "txtZvanje2"
        Me.txtZvanje2.ReadOnly = True
        Me.txtZvanje2.Size = New System.Drawing.Size(220, 22)
        Me.txtZvanje2.TabIndex = 2
        '
        'txtPrezime2
        '
        Me.txtPrezime2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezime2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrezime2.Location = New System.Drawing.Point(363, 19)
        Me.txtPrezime2.Name = "txtPrezime2"
        Me.txtPrezime2.ReadOnly = True
        Me.txtPrezime2.Size = New System.Drawing.Size(227, 22)
        Me.txtPrezime2.TabIndex = 1
        '
        'txtIme2
        '
        Me.txtIme2.BackColor = System.Drawing.SystemColors.Window
        Me.txtIme2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIme2.Location = New System.Drawing.Point(63, 19)
        Me.txtIme2.Name = "txtIme2"
        Me.txtIme2.ReadOnly = True
        Me.txtIme2.Size = New System.Drawing.Size(220, 22)
        Me.txtIme2.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 16)
        Me.Label9.TabIndex = 23
        Me.Label9.Tag = ""
        Me.Label9.Text = "Zvanje"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 22
        Me.Label13.Tag = "Datum rođenja radnika"
        Me.Label13.Text = "Datum rođenja"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(289, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Tag = "Prezime radnika"
        Me.Label14.Text = "Prezime"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 16)
        Me.Label15.TabIndex = 19
        Me.Label15.Tag = "Ime radnika"
        Me.Label15.Text = "Ime"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.butAddOcjOspProJeOvlRadnik)
        Me.GroupBox5.Controls.Add(Me.cmbOcjOspOvlRadnici)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(12, 461)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(596, 57)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ovlaštenici zaštite na radu"
        '
        'butAddOcjOspProJeOvlRadnik
        '
        Me.butAddOcjOspProJeOvlRadnik.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOcjOspProJeOvlRadnik.Enabled = False
        Me.butAddOcjOspProJeOvlRadnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOcjOspProJeOvlRadnik.Location = New System.Drawing.Point(314, 19)
        Me.butAddOcjOspProJeOvlRadnik.Name = "butAddOcjOspProJeOvlRadnik"
        Me.butAddOcjOspProJeOvlRadnik.Size = New System.Drawing.Size(276, 24)
        Me.butAddOcjOspProJeOvlRadnik.TabIndex = 22
        Me.butAddOcjOspProJeOvlRadnik.TabStop = False
        Me.butAddOcjOspProJeOvlRadnik.Tag = ""
        Me.butAddOcjOspProJeOvlRadnik.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbOcjOspOvlRadnici
        '
        Me.cmbOcjOspOvlRadnici.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOcjOspOvlRadnici.Enabled = False
        Me.cmbOcjOspOvlRadnici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOcjOspOvlRadnici.Location = New System.Drawing.Point(9, 19)
        Me.cmbOcjOspOvlRadnici.Name = "cmbOcjOspOvlRadnici"
        Me.cmbOcjOspOvlRadnici.Size = New System.Drawing.Size(299, 24)
        Me.cmbOcjOspOvlRadnici.TabIndex = 0
        '
        'frmObaOPriERadilistu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 531)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(636, 567)
        Me.MinimumSize = New System.Drawing.Size(636, 567)
        Me.Name = "frmObaOPriERadilistu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//OstaliObrasci/ObaOPocIzvRadova"
        Me.Text = "Obavijest o privremenom radilištu"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAdresa As System.Windows.Forms.TextBox
    Friend WithEvents txtPredRokRadova As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDatPocRadova As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBrojZaposlenika As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVrstaRadova As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtZvanje1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIme1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtZanimanje1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtZanimanje2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtZvanje2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIme2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents butAddOcjOspProJeOvlRadnik As System.Windows.Forms.Button
    Friend WithEvents cmbOcjOspOvlRadnici As System.Windows.Forms.ComboBox
    Friend WithEvents txtDatRodenja1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatrodenja2 As System.Windows.Forms.TextBox
End Class
