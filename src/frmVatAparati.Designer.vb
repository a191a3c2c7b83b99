<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVatAparati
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVatAparati))
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.txtProvjeritelj3 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtDatProvjere3 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.txtProvjeritelj2 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtDatProvjere2 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.txtProvjeritelj1 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtDatProvjere1 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNapomena = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOpceStanje = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtZahvati = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtStaPlombe = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtKompletnost = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUocljivost = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbDatProvjere = New System.Windows.Forms.ComboBox
        Me.lblProvjera = New System.Windows.Forms.Label
        Me.rb5Godina = New System.Windows.Forms.RadioButton
        Me.butRemProvjeru = New System.Windows.Forms.Button
        Me.butAddProvjeru = New System.Windows.Forms.Button
        Me.rb12Mjeseci = New System.Windows.Forms.RadioButton
        Me.txtProvjeritelj = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rb3Mjeseca = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.cmbSmjestaj = New System.Windows.Forms.ComboBox
        Me.cmbProizvodac = New System.Windows.Forms.ComboBox
        Me.cmbTip = New System.Windows.Forms.ComboBox
        Me.txtGodProizvodnje = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtInvBroj = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtOznaka = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtTvoBroj = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.txtProvjeritelj3)
        Me.GroupBox19.Controls.Add(Me.Label77)
        Me.GroupBox19.Controls.Add(Me.txtDatProvjere3)
        Me.GroupBox19.Controls.Add(Me.Label78)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 184)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(598, 83)
        Me.GroupBox19.TabIndex = 103
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "5 godina - Kontrolno ispitivanje"
        '
        'txtProvjeritelj3
        '
        Me.txtProvjeritelj3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtProvjeritelj3.Location = New System.Drawing.Point(112, 52)
        Me.txtProvjeritelj3.Name = "txtProvjeritelj3"
        Me.txtProvjeritelj3.Size = New System.Drawing.Size(200, 22)
        Me.txtProvjeritelj3.TabIndex = 5
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label77.Location = New System.Drawing.Point(6, 55)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(71, 16)
        Me.Label77.TabIndex = 101
        Me.Label77.Tag = "Provjeritelj"
        Me.Label77.Text = "Provjeritelj"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatProvjere3
        '
        Me.txtDatProvjere3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatProvjere3.Location = New System.Drawing.Point(112, 24)
        Me.txtDatProvjere3.Name = "txtDatProvjere3"
        Me.txtDatProvjere3.Size = New System.Drawing.Size(85, 22)
        Me.txtDatProvjere3.TabIndex = 4
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label78.Location = New System.Drawing.Point(6, 27)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(100, 16)
        Me.Label78.TabIndex = 100
        Me.Label78.Tag = "Datum provjere"
        Me.Label78.Text = "Datum provjere"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.txtProvjeritelj2)
        Me.GroupBox18.Controls.Add(Me.Label75)
        Me.GroupBox18.Controls.Add(Me.txtDatProvjere2)
        Me.GroupBox18.Controls.Add(Me.Label76)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 95)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(598, 83)
        Me.GroupBox18.TabIndex = 102
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "12 mjeseci - Periodički pregled"
        '
        'txtProvjeritelj2
        '
        Me.txtProvjeritelj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtProvjeritelj2.Location = New System.Drawing.Point(112, 52)
        Me.txtProvjeritelj2.Name = "txtProvjeritelj2"
        Me.txtProvjeritelj2.Size = New System.Drawing.Size(200, 22)
        Me.txtProvjeritelj2.TabIndex = 3
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label75.Location = New System.Drawing.Point(6, 55)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(71, 16)
        Me.Label75.TabIndex = 101
        Me.Label75.Tag = "Provjeritelj"
        Me.Label75.Text = "Provjeritelj"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatProvjere2
        '
        Me.txtDatProvjere2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatProvjere2.Location = New System.Drawing.Point(112, 24)
        Me.txtDatProvjere2.Name = "txtDatProvjere2"
        Me.txtDatProvjere2.Size = New System.Drawing.Size(85, 22)
        Me.txtDatProvjere2.TabIndex = 2
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label76.Location = New System.Drawing.Point(6, 27)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 16)
        Me.Label76.TabIndex = 100
        Me.Label76.Tag = "Datum provjere"
        Me.Label76.Text = "Datum provjere"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.Controls.Add(Me.txtProvjeritelj1)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.txtDatProvjere1)
        Me.GroupBox17.Controls.Add(Me.Label74)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(598, 83)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "3 mjeseca - Redoviti pregled"
        '
        'txtProvjeritelj1
        '
        Me.txtProvjeritelj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtProvjeritelj1.Location = New System.Drawing.Point(112, 52)
        Me.txtProvjeritelj1.Name = "txtProvjeritelj1"
        Me.txtProvjeritelj1.Size = New System.Drawing.Size(200, 22)
        Me.txtProvjeritelj1.TabIndex = 1
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label73.Location = New System.Drawing.Point(6, 55)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(71, 16)
        Me.Label73.TabIndex = 101
        Me.Label73.Tag = "Provjeritelj"
        Me.Label73.Text = "Provjeritelj"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatProvjere1
        '
        Me.txtDatProvjere1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatProvjere1.Location = New System.Drawing.Point(112, 24)
        Me.txtDatProvjere1.Name = "txtDatProvjere1"
        Me.txtDatProvjere1.Size = New System.Drawing.Size(85, 22)
        Me.txtDatProvjere1.TabIndex = 0
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label74.Location = New System.Drawing.Point(6, 27)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 16)
        Me.Label74.TabIndex = 100
        Me.Label74.Tag = "Datum provjere"
        Me.Label74.Text = "Datum provjere"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtNapomena)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtOpceStanje)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtZahvati)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtStaPlombe)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtKompletnost)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtUocljivost)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbDatProvjere)
        Me.GroupBox1.Controls.Add(Me.lblProvjera)
        Me.GroupBox1.Controls.Add(Me.rb5Godina)
        Me.GroupBox1.Controls.Add(Me.butRemProvjeru)
        Me.GroupBox1.Controls.Add(Me.butAddProvjeru)
        Me.GroupBox1.Controls.Add(Me.rb12Mjeseci)
        Me.GroupBox1.Controls.Add(Me.txtProvjeritelj)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rb3Mjeseca)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 260)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 271)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'txtNapomena
        '
        Me.txtNapomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.SystemColors.Window
        Me.txtNapomena.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNapomena.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNapomena.Location = New System.Drawing.Point(215, 239)
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ReadOnly = True
        Me.txtNapomena.Size = New System.Drawing.Size(347, 22)
        Me.txtNapomena.TabIndex = 122
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 242)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 128
        Me.Label8.Tag = ""
        Me.Label8.Text = "Napomena"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOpceStanje
        '
        Me.txtOpceStanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpceStanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpceStanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOpceStanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpceStanje.Location = New System.Drawing.Point(215, 183)
        Me.txtOpceStanje.Name = "txtOpceStanje"
        Me.txtOpceStanje.ReadOnly = True
        Me.txtOpceStanje.Size = New System.Drawing.Size(347, 22)
        Me.txtOpceStanje.TabIndex = 120
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 16)
        Me.Label7.TabIndex = 127
        Me.Label7.Tag = ""
        Me.Label7.Text = "Opće stanje aparata"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZahvati
        '
        Me.txtZahvati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZahvati.BackColor = System.Drawing.SystemColors.Window
        Me.txtZahvati.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZahvati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZahvati.Location = New System.Drawing.Point(215, 211)
        Me.txtZahvati.Name = "txtZahvati"
        Me.txtZahvati.ReadOnly = True
        Me.txtZahvati.Size = New System.Drawing.Size(347, 22)
        Me.txtZahvati.TabIndex = 121
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 214)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 16)
        Me.Label4.TabIndex = 126
        Me.Label4.Tag = ""
        Me.Label4.Text = "Zamijenjeni dijelovi i drugi zahvati"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStaPlombe
        '
        Me.txtStaPlombe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStaPlombe.BackColor = System.Drawing.SystemColors.Window
        Me.txtStaPlombe.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStaPlombe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStaPlombe.Location = New System.Drawing.Point(215, 155)
        Me.txtStaPlombe.Name = "txtStaPlombe"
        Me.txtStaPlombe.ReadOnly = True
        Me.txtStaPlombe.Size = New System.Drawing.Size(347, 22)
        Me.txtStaPlombe.TabIndex = 119
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 16)
        Me.Label3.TabIndex = 125
        Me.Label3.Tag = ""
        Me.Label3.Text = "Stanje plombe odnosno ventila"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKompletnost
        '
        Me.txtKompletnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKompletnost.BackColor = System.Drawing.SystemColors.Window
        Me.txtKompletnost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKompletnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKompletnost.Location = New System.Drawing.Point(215, 127)
        Me.txtKompletnost.Name = "txtKompletnost"
        Me.txtKompletnost.ReadOnly = True
        Me.txtKompletnost.Size = New System.Drawing.Size(347, 22)
        Me.txtKompletnost.TabIndex = 118
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 16)
        Me.Label2.TabIndex = 124
        Me.Label2.Tag = ""
        Me.Label2.Text = "Kompletnost aparata"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUocljivost
        '
        Me.txtUocljivost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUocljivost.BackColor = System.Drawing.SystemColors.Window
        Me.txtUocljivost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtUocljivost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUocljivost.Location = New System.Drawing.Point(215, 99)
        Me.txtUocljivost.Name = "txtUocljivost"
        Me.txtUocljivost.ReadOnly = True
        Me.txtUocljivost.Size = New System.Drawing.Size(347, 22)
        Me.txtUocljivost.TabIndex = 117
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 16)
        Me.Label1.TabIndex = 123
        Me.Label1.Tag = "Smještaj"
        Me.Label1.Text = "Uočljivost i dostupnost"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDatProvjere
        '
        Me.cmbDatProvjere.Enabled = False
        Me.cmbDatProvjere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbDatProvjere.FormattingEnabled = True
        Me.cmbDatProvjere.Location = New System.Drawing.Point(112, 43)
        Me.cmbDatProvjere.Name = "cmbDatProvjere"
        Me.cmbDatProvjere.Size = New System.Drawing.Size(146, 24)
        Me.cmbDatProvjere.TabIndex = 1
        '
        'lblProvjera
        '
        Me.lblProvjera.AutoSize = True
        Me.lblProvjera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProvjera.Location = New System.Drawing.Point(47, 151)
        Me.lblProvjera.Name = "lblProvjera"
        Me.lblProvjera.Size = New System.Drawing.Size(0, 16)
        Me.lblProvjera.TabIndex = 112
        Me.lblProvjera.Tag = ""
        Me.lblProvjera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rb5Godina
        '
        Me.rb5Godina.AutoSize = True
        Me.rb5Godina.Enabled = False
        Me.rb5Godina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rb5Godina.Location = New System.Drawing.Point(359, 73)
        Me.rb5Godina.Name = "rb5Godina"
        Me.rb5Godina.Size = New System.Drawing.Size(171, 20)
        Me.rb5Godina.TabIndex = 4
        Me.rb5Godina.Text = "5 god.(kontrolni pregled)"
        Me.rb5Godina.UseVisualStyleBackColor = True
        '
        'butRemProvjeru
        '
        Me.butRemProvjeru.Enabled = False
        Me.butRemProvjeru.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butRemProvjeru.Location = New System.Drawing.Point(350, 42)
        Me.butRemProvjeru.Name = "butRemProvjeru"
        Me.butRemProvjeru.Size = New System.Drawing.Size(80, 24)
        Me.butRemProvjeru.TabIndex = 6
        Me.butRemProvjeru.TabStop = False
        Me.butRemProvjeru.Text = "Obriši"
        '
        'butAddProvjeru
        '
        Me.butAddProvjeru.Enabled = False
        Me.butAddProvjeru.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddProvjeru.Location = New System.Drawing.Point(264, 42)
        Me.butAddProvjeru.Name = "butAddProvjeru"
        Me.butAddProvjeru.Size = New System.Drawing.Size(80, 24)
        Me.butAddProvjeru.TabIndex = 4
        Me.butAddProvjeru.TabStop = False
        Me.butAddProvjeru.Text = "Dodaj"
        '
        'rb12Mjeseci
        '
        Me.rb12Mjeseci.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb12Mjeseci.AutoSize = True
        Me.rb12Mjeseci.Enabled = False
        Me.rb12Mjeseci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rb12Mjeseci.Location = New System.Drawing.Point(173, 73)
        Me.rb12Mjeseci.Name = "rb12Mjeseci"
        Me.rb12Mjeseci.Size = New System.Drawing.Size(180, 20)
        Me.rb12Mjeseci.TabIndex = 3
        Me.rb12Mjeseci.Text = "12 mj. (periodički pregled)"
        Me.rb12Mjeseci.UseVisualStyleBackColor = True
        '
        'txtProvjeritelj
        '
        Me.txtProvjeritelj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProvjeritelj.BackColor = System.Drawing.SystemColors.Window
        Me.txtProvjeritelj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtProvjeritelj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtProvjeritelj.Location = New System.Drawing.Point(258, 15)
        Me.txtProvjeritelj.Name = "txtProvjeritelj"
        Me.txtProvjeritelj.ReadOnly = True
        Me.txtProvjeritelj.Size = New System.Drawing.Size(304, 22)
        Me.txtProvjeritelj.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(246, 16)
        Me.Label5.TabIndex = 105
        Me.Label5.Tag = "Provjeritelj"
        Me.Label5.Text = "Provjeritelj (ovlašteni radnik ili ustanova)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rb3Mjeseca
        '
        Me.rb3Mjeseca.AutoSize = True
        Me.rb3Mjeseca.Checked = True
        Me.rb3Mjeseca.Enabled = False
        Me.rb3Mjeseca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rb3Mjeseca.Location = New System.Drawing.Point(9, 73)
        Me.rb3Mjeseca.Name = "rb3Mjeseca"
        Me.rb3Mjeseca.Size = New System.Drawing.Size(158, 20)
        Me.rb3Mjeseca.TabIndex = 2
        Me.rb3Mjeseca.TabStop = True
        Me.rb3Mjeseca.Text = "3 mj. (redoviti pregled)"
        Me.rb3Mjeseca.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 104
        Me.Label6.Tag = "Datum provjere"
        Me.Label6.Text = "Datum provjere"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GroupBox2.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(482, 14)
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
        Me.butSpremi.Location = New System.Drawing.Point(396, 14)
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
        Me.txtEviBroj.Location = New System.Drawing.Point(114, 15)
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
        Me.butDodaj.Location = New System.Drawing.Point(224, 14)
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
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.cmbSmjestaj)
        Me.GroupBox16.Controls.Add(Me.cmbProizvodac)
        Me.GroupBox16.Controls.Add(Me.cmbTip)
        Me.GroupBox16.Controls.Add(Me.txtGodProizvodnje)
        Me.GroupBox16.Controls.Add(Me.Label9)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.txtInvBroj)
        Me.GroupBox16.Controls.Add(Me.Label68)
        Me.GroupBox16.Controls.Add(Me.txtOznaka)
        Me.GroupBox16.Controls.Add(Me.Label67)
        Me.GroupBox16.Controls.Add(Me.txtTvoBroj)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(568, 191)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        '
        'cmbSmjestaj
        '
        Me.cmbSmjestaj.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbSmjestaj.Enabled = False
        Me.cmbSmjestaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSmjestaj.FormattingEnabled = True
        Me.cmbSmjestaj.Location = New System.Drawing.Point(154, 155)
        Me.cmbSmjestaj.Name = "cmbSmjestaj"
        Me.cmbSmjestaj.Size = New System.Drawing.Size(408, 24)
        Me.cmbSmjestaj.TabIndex = 6
        '
        'cmbProizvodac
        '
        Me.cmbProizvodac.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbProizvodac.Enabled = False
        Me.cmbProizvodac.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbProizvodac.FormattingEnabled = True
        Me.cmbProizvodac.Location = New System.Drawing.Point(154, 71)
        Me.cmbProizvodac.Name = "cmbProizvodac"
        Me.cmbProizvodac.Size = New System.Drawing.Size(408, 24)
        Me.cmbProizvodac.TabIndex = 3
        '
        'cmbTip
        '
        Me.cmbTip.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbTip.Enabled = False
        Me.cmbTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbTip.FormattingEnabled = True
        Me.cmbTip.Location = New System.Drawing.Point(154, 43)
        Me.cmbTip.Name = "cmbTip"
        Me.cmbTip.Size = New System.Drawing.Size(408, 24)
        Me.cmbTip.TabIndex = 2
        '
        'txtGodProizvodnje
        '
        Me.txtGodProizvodnje.BackColor = System.Drawing.SystemColors.Window
        Me.txtGodProizvodnje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtGodProizvodnje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtGodProizvodnje.Location = New System.Drawing.Point(502, 15)
        Me.txtGodProizvodnje.Name = "txtGodProizvodnje"
        Me.txtGodProizvodnje.ReadOnly = True
        Me.txtGodProizvodnje.Size = New System.Drawing.Size(60, 22)
        Me.txtGodProizvodnje.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(371, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 16)
        Me.Label9.TabIndex = 118
        Me.Label9.Tag = ""
        Me.Label9.Text = "Godina proizvodnje"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label72.Location = New System.Drawing.Point(6, 158)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(60, 16)
        Me.Label72.TabIndex = 104
        Me.Label72.Tag = "Smještaj"
        Me.Label72.Text = "Smještaj"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvBroj
        '
        Me.txtInvBroj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInvBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtInvBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtInvBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInvBroj.Location = New System.Drawing.Point(154, 127)
        Me.txtInvBroj.Name = "txtInvBroj"
        Me.txtInvBroj.ReadOnly = True
        Me.txtInvBroj.Size = New System.Drawing.Size(408, 22)
        Me.txtInvBroj.TabIndex = 5
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 130)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(91, 16)
        Me.Label68.TabIndex = 102
        Me.Label68.Tag = "Inventarni broj"
        Me.Label68.Text = "Inventarni broj"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOznaka
        '
        Me.txtOznaka.BackColor = System.Drawing.SystemColors.Window
        Me.txtOznaka.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOznaka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOznaka.Location = New System.Drawing.Point(154, 15)
        Me.txtOznaka.Name = "txtOznaka"
        Me.txtOznaka.ReadOnly = True
        Me.txtOznaka.Size = New System.Drawing.Size(211, 22)
        Me.txtOznaka.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 18)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(133, 16)
        Me.Label67.TabIndex = 3
        Me.Label67.Tag = "Oznaka (ili redni broj) vatrogasnog aparata"
        Me.Label67.Text = "Oznaka (ili redni broj)"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTvoBroj
        '
        Me.txtTvoBroj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTvoBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtTvoBroj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTvoBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTvoBroj.Location = New System.Drawing.Point(154, 99)
        Me.txtTvoBroj.Name = "txtTvoBroj"
        Me.txtTvoBroj.ReadOnly = True
        Me.txtTvoBroj.Size = New System.Drawing.Size(408, 22)
        Me.txtTvoBroj.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 102)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 16)
        Me.Label69.TabIndex = 98
        Me.Label69.Tag = "Tvornički broj"
        Me.Label69.Text = "Tvornički broj"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label70.Location = New System.Drawing.Point(6, 74)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(76, 16)
        Me.Label70.TabIndex = 97
        Me.Label70.Tag = "Proizvođač"
        Me.Label70.Text = "Proizvođač"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(118, 16)
        Me.Label71.TabIndex = 4
        Me.Label71.Tag = "Tip (vrsta aparata)"
        Me.Label71.Text = "Tip (vrsta aparata)"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmVatAparati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 546)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox16)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 684)
        Me.MinimumSize = New System.Drawing.Size(608, 584)
        Me.Name = "frmVatAparati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Sredstva_rada/VatAparati"
        Me.Text = "Vatrogasni aparati"
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProvjeritelj3 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtDatProvjere3 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProvjeritelj2 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtDatProvjere2 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProvjeritelj1 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtDatProvjere1 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDatProvjere As System.Windows.Forms.ComboBox
    Friend WithEvents lblProvjera As System.Windows.Forms.Label
    Friend WithEvents rb5Godina As System.Windows.Forms.RadioButton
    Friend WithEvents rb12Mjeseci As System.Windows.Forms.RadioButton
    Friend WithEvents rb3Mjeseca As System.Windows.Forms.RadioButton
    Friend WithEvents butRemProvjeru As System.Windows.Forms.Button
    Friend WithEvents butAddProvjeru As System.Windows.Forms.Button
    Friend WithEvents txtProvjeritelj As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtInvBroj As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtOznaka As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtTvoBroj As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtGodProizvodnje As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbTip As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSmjestaj As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProizvodac As System.Windows.Forms.ComboBox
    Friend WithEvents txtNapomena As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOpceStanje As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtZahvati As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStaPlombe As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKompletnost As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUocljivost As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
