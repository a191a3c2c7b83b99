Partial Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZapOProOsposobljenosti))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.butAddStrZasNaRadu = New System.Windows.Forms.Button
        Me.cmbStrZasNaRadu = New System.Windows.Forms.ComboBox
        Me.rbNije = New System.Windows.Forms.RadioButton
        Me.rbJe = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butUcitaj = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNazRadMjePoslova = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIme = New System.Windows.Forms.TextBox
        Me.txtOceIme = New System.Windows.Forms.TextBox
        Me.txtPrezime = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmbFunkcija = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.butAddTeoProObaJe = New System.Windows.Forms.Button
        Me.cmbTeoProObaJe = New System.Windows.Forms.ComboBox
        Me.txtDatObaTeoProvjere = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbNe = New System.Windows.Forms.RadioButton
        Me.rbDa = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtSadPitanja = New System.Windows.Forms.TextBox
        Me.chkbTezTjeRadIRadUNefPolTijela = New System.Windows.Forms.CheckBox
        Me.chkbBioOpaRizZaraze = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdPozIEksplozije = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdSteZracenja = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdNepRasBliIOdsjaja = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdNeoMikUvjeta = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdBukeIIliVibracija = New System.Windows.Forms.CheckBox
        Me.chkbOpaPriRukOpaRadTvarima = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdPraTeParaIPlinova = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdEleStruje = New System.Windows.Forms.CheckBox
        Me.chkbMehOpaPriTraIOdPada = New System.Windows.Forms.CheckBox
        Me.chkbOpaOdNeoOprISreRada = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.butOdustani2 = New System.Windows.Forms.Button
        Me.butSpremi2 = New System.Windows.Forms.Button
        Me.butPromijeni2 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje = New System.Windows.Forms.Button
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.butAddPraProObaJeNepRukovoditelj = New System.Windows.Forms.Button
        Me.cmbPraProObaJeNepRukovoditelj = New System.Windows.Forms.ComboBox
        Me.txtDatObaPraProvjere = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.rbDa8 = New System.Windows.Forms.RadioButton
        Me.rbNe8 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo8 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.rbDa7 = New System.Windows.Forms.RadioButton
        Me.rbNe7 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo7 = New System.Windows.Forms.RadioButton
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbDa6 = New System.Windows.Forms.RadioButton
        Me.rbNe6 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo6 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.rbDa5 = New System.Windows.Forms.RadioButton
        Me.rbNe5 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo5 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbDa4 = New System.Windows.Forms.RadioButton
        Me.rbNe4 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo4 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.rbDa3 = New System.Windows.Forms.RadioButton
        Me.rbNe3 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo3 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbDa2 = New System.Windows.Forms.RadioButton
        Me.rbNe2 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo2 = New System.Windows.Forms.RadioButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbDa1 = New System.Windows.Forms.RadioButton
        Me.rbNe1 = New System.Windows.Forms.RadioButton
        Me.rbNeprimjenjivo1 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.butOdustani3 = New System.Windows.Forms.Button
        Me.butSpremi3 = New System.Windows.Forms.Button
        Me.butPromijeni3 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(620, 799)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(612, 721)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Radnik i zapisnik"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.butAddStrZasNaRadu)
        Me.GroupBox9.Controls.Add(Me.cmbStrZasNaRadu)
        Me.GroupBox9.Controls.Add(Me.rbNije)
        Me.GroupBox9.Controls.Add(Me.rbJe)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 204)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(600, 543)
        Me.GroupBox9.TabIndex = 31
        Me.GroupBox9.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(155, 16)
        Me.Label24.TabIndex = 51
        Me.Label24.Tag = ""
        Me.Label24.Text = "Stručnjak zaštite na radu:"
        '
        'butAddStrZasNaRadu
        '
        Me.butAddStrZasNaRadu.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddStrZasNaRadu.Enabled = False
        Me.butAddStrZasNaRadu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddStrZasNaRadu.Location = New System.Drawing.Point(318, 139)
        Me.butAddStrZasNaRadu.Name = "butAddStrZasNaRadu"
        Me.butAddStrZasNaRadu.Size = New System.Drawing.Size(276, 24)
        Me.butAddStrZasNaRadu.TabIndex = 3
        Me.butAddStrZasNaRadu.TabStop = False
        Me.butAddStrZasNaRadu.Tag = ""
        Me.butAddStrZasNaRadu.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbStrZasNaRadu
        '
        Me.cmbStrZasNaRadu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStrZasNaRadu.Enabled = False
        Me.cmbStrZasNaRadu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbStrZasNaRadu.Location = New System.Drawing.Point(6, 140)
        Me.cmbStrZasNaRadu.Name = "cmbStrZasNaRadu"
        Me.cmbStrZasNaRadu.Size = New System.Drawing.Size(306, 24)
        Me.cmbStrZasNaRadu.TabIndex = 2
        Me.cmbStrZasNaRadu.TabStop = False
        '
        'rbNije
        '
        Me.rbNije.AutoSize = True
        Me.rbNije.Enabled = False
        Me.rbNije.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNije.Location = New System.Drawing.Point(141, 63)
        Me.rbNije.Name = "rbNije"
        Me.rbNije.Size = New System.Drawing.Size(55, 20)
        Me.rbNije.TabIndex = 1
        Me.rbNije.Tag = ""
        Me.rbNije.Text = "NIJE"
        Me.rbNije.UseVisualStyleBackColor = True
        '
        'rbJe
        '
        Me.rbJe.AutoSize = True
        Me.rbJe.Enabled = False
        Me.rbJe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbJe.Location = New System.Drawing.Point(85, 63)
        Me.rbJe.Name = "rbJe"
        Me.rbJe.Size = New System.Drawing.Size(42, 20)
        Me.rbJe.TabIndex = 0
        Me.rbJe.Tag = ""
        Me.rbJe.Text = "JE"
        Me.rbJe.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(214, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(380, 32)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "osposobljen za samostalan rad na siguran način na poslovima i zadacima na koje je " & _
            "raspoređen."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 16)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Radnik"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(588, 33)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Na osnovi dokaza o stručnom znanju i izvedenim radnim postupcima stručnjak zaštite" & _
            " na radu ocjenjuje:"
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
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        '
        'butUcitaj
        '
        Me.butUcitaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butUcitaj.BackColor = System.Drawing.SystemColors.Control
        Me.butUcitaj.Enabled = False
        Me.butUcitaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butUcitaj.Location = New System.Drawing.Point(322, 14)
        Me.butUcitaj.Name = "butUcitaj"
        Me.butUcitaj.Size = New System.Drawing.Size(100, 24)
        Me.butUcitaj.TabIndex = 31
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
        Me.txtEviBroj.Location = New System.Drawing.Point(79, 15)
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
        Me.butDodaj.Text = "Novi zapisnik"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(236, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtNazRadMjePoslova)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtIme)
        Me.GroupBox2.Controls.Add(Me.txtOceIme)
        Me.GroupBox2.Controls.Add(Me.txtPrezime)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 141)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 33)
        Me.Label2.TabIndex = 29
        Me.Label2.Tag = ""
        Me.Label2.Text = "Naziv radnog mjesta/poslova"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazRadMjePoslova
        '
        Me.txtNazRadMjePoslova.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazRadMjePoslova.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazRadMjePoslova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazRadMjePoslova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazRadMjePoslova.Location = New System.Drawing.Point(135, 97)
        Me.txtNazRadMjePoslova.Name = "txtNazRadMjePoslova"
        Me.txtNazRadMjePoslova.ReadOnly = True
        Me.txtNazRadMjePoslova.Size = New System.Drawing.Size(459, 22)
        Me.txtNazRadMjePoslova.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Tag = ""
        Me.Label1.Text = "Ime"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIme
        '
        Me.txtIme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtIme.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIme.Location = New System.Drawing.Point(85, 13)
        Me.txtIme.Name = "txtIme"
        Me.txtIme.ReadOnly = True
        Me.txtIme.Size = New System.Drawing.Size(509, 22)
        Me.txtIme.TabIndex = 0
        '
        'txtOceIme
        '
        Me.txtOceIme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOceIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtOceIme.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOceIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOceIme.Location = New System.Drawing.Point(85, 69)
        Me.txtOceIme.Name = "txtOceIme"
        Me.txtOceIme.ReadOnly = True
        Me.txtOceIme.Size = New System.Drawing.Size(509, 22)
        Me.txtOceIme.TabIndex = 2
        '
        'txtPrezime
        '
        Me.txtPrezime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrezime.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezime.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPrezime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrezime.Location = New System.Drawing.Point(85, 41)
        Me.txtPrezime.Name = "txtPrezime"
        Me.txtPrezime.ReadOnly = True
        Me.txtPrezime.Size = New System.Drawing.Size(509, 22)
        Me.txtPrezime.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Tag = ""
        Me.Label6.Text = "Očevo ime"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 16)
        Me.Label7.TabIndex = 22
        Me.Label7.Tag = ""
        Me.Label7.Text = "Prezime"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(612, 721)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Teoretski dio provjere"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbFunkcija)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.butAddTeoProObaJe)
        Me.GroupBox5.Controls.Add(Me.cmbTeoProObaJe)
        Me.GroupBox5.Controls.Add(Me.txtDatObaTeoProvjere)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 588)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(600, 125)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'cmbFunkcija
        '
        Me.cmbFunkcija.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFunkcija.Enabled = False
        Me.cmbFunkcija.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbFunkcija.Items.AddRange(New Object() {"instruktor", "stručnjak ZNR", "ispitivač"})
        Me.cmbFunkcija.Location = New System.Drawing.Point(6, 95)
        Me.cmbFunkcija.Name = "cmbFunkcija"
        Me.cmbFunkcija.Size = New System.Drawing.Size(154, 24)
        Me.cmbFunkcija.TabIndex = 48
        Me.cmbFunkcija.TabStop = False
        Me.cmbFunkcija.Text = "Odaberi funkciju..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(183, 16)
        Me.Label16.TabIndex = 47
        Me.Label16.Tag = ""
        Me.Label16.Text = "Teoretsku provjeru obavio je:"
        '
        'butAddTeoProObaJe
        '
        Me.butAddTeoProObaJe.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddTeoProObaJe.Enabled = False
        Me.butAddTeoProObaJe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddTeoProObaJe.Location = New System.Drawing.Point(323, 66)
        Me.butAddTeoProObaJe.Name = "butAddTeoProObaJe"
        Me.butAddTeoProObaJe.Size = New System.Drawing.Size(271, 24)
        Me.butAddTeoProObaJe.TabIndex = 46
        Me.butAddTeoProObaJe.TabStop = False
        Me.butAddTeoProObaJe.Tag = ""
        Me.butAddTeoProObaJe.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbTeoProObaJe
        '
        Me.cmbTeoProObaJe.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTeoProObaJe.Enabled = False
        Me.cmbTeoProObaJe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbTeoProObaJe.Location = New System.Drawing.Point(6, 66)
        Me.cmbTeoProObaJe.Name = "cmbTeoProObaJe"
        Me.cmbTeoProObaJe.Size = New System.Drawing.Size(308, 24)
        Me.cmbTeoProObaJe.TabIndex = 45
        Me.cmbTeoProObaJe.TabStop = False
        '
        'txtDatObaTeoProvjere
        '
        Me.txtDatObaTeoProvjere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatObaTeoProvjere.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatObaTeoProvjere.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatObaTeoProvjere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatObaTeoProvjere.Location = New System.Drawing.Point(234, 15)
        Me.txtDatObaTeoProvjere.Name = "txtDatObaTeoProvjere"
        Me.txtDatObaTeoProvjere.ReadOnly = True
        Me.txtDatObaTeoProvjere.Size = New System.Drawing.Size(80, 22)
        Me.txtDatObaTeoProvjere.TabIndex = 44
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(222, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Datum obavljene teoretske provjere"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbNe)
        Me.GroupBox4.Controls.Add(Me.rbDa)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtSadPitanja)
        Me.GroupBox4.Controls.Add(Me.chkbTezTjeRadIRadUNefPolTijela)
        Me.GroupBox4.Controls.Add(Me.chkbBioOpaRizZaraze)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdPozIEksplozije)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdSteZracenja)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdNepRasBliIOdsjaja)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdNeoMikUvjeta)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdBukeIIliVibracija)
        Me.GroupBox4.Controls.Add(Me.chkbOpaPriRukOpaRadTvarima)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdPraTeParaIPlinova)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdEleStruje)
        Me.GroupBox4.Controls.Add(Me.chkbMehOpaPriTraIOdPada)
        Me.GroupBox4.Controls.Add(Me.chkbOpaOdNeoOprISreRada)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 525)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'rbNe
        '
        Me.rbNe.AutoSize = True
        Me.rbNe.Enabled = False
        Me.rbNe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe.Location = New System.Drawing.Point(261, 498)
        Me.rbNe.Name = "rbNe"
        Me.rbNe.Size = New System.Drawing.Size(45, 20)
        Me.rbNe.TabIndex = 46
        Me.rbNe.Tag = ""
        Me.rbNe.Text = "NE"
        Me.rbNe.UseVisualStyleBackColor = True
        '
        'rbDa
        '
        Me.rbDa.AutoSize = True
        Me.rbDa.Enabled = False
        Me.rbDa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa.Location = New System.Drawing.Point(186, 498)
        Me.rbDa.Name = "rbDa"
        Me.rbDa.Size = New System.Drawing.Size(45, 20)
        Me.rbDa.TabIndex = 45
        Me.rbDa.Tag = ""
        Me.rbDa.Text = "DA"
        Me.rbDa.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 500)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(101, 16)
        Me.Label28.TabIndex = 44
        Me.Label28.Tag = ""
        Me.Label28.Text = "ZADOVOLJIO"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSadPitanja
        '
        Me.txtSadPitanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSadPitanja.BackColor = System.Drawing.Color.OldLace
        Me.txtSadPitanja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSadPitanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSadPitanja.Location = New System.Drawing.Point(9, 420)
        Me.txtSadPitanja.Multiline = True
        Me.txtSadPitanja.Name = "txtSadPitanja"
        Me.txtSadPitanja.ReadOnly = True
        Me.txtSadPitanja.Size = New System.Drawing.Size(585, 67)
        Me.txtSadPitanja.TabIndex = 43
        '
        'chkbTezTjeRadIRadUNefPolTijela
        '
        Me.chkbTezTjeRadIRadUNefPolTijela.AutoSize = True
        Me.chkbTezTjeRadIRadUNefPolTijela.Enabled = False
        Me.chkbTezTjeRadIRadUNefPolTijela.Location = New System.Drawing.Point(9, 350)
        Me.chkbTezTjeRadIRadUNefPolTijela.Name = "chkbTezTjeRadIRadUNefPolTijela"
        Me.chkbTezTjeRadIRadUNefPolTijela.Size = New System.Drawing.Size(342, 20)
        Me.chkbTezTjeRadIRadUNefPolTijela.TabIndex = 42
        Me.chkbTezTjeRadIRadUNefPolTijela.Tag = ""
        Me.chkbTezTjeRadIRadUNefPolTijela.Text = "Težak tjelesni rad i rad u nefiziološkom položaju tijela"
        Me.chkbTezTjeRadIRadUNefPolTijela.UseVisualStyleBackColor = True
        '
        'chkbBioOpaRizZaraze
        '
        Me.chkbBioOpaRizZaraze.AutoSize = True
        Me.chkbBioOpaRizZaraze.Enabled = False
        Me.chkbBioOpaRizZaraze.Location = New System.Drawing.Point(9, 324)
        Me.chkbBioOpaRizZaraze.Name = "chkbBioOpaRizZaraze"
        Me.chkbBioOpaRizZaraze.Size = New System.Drawing.Size(221, 20)
        Me.chkbBioOpaRizZaraze.TabIndex = 40
        Me.chkbBioOpaRizZaraze.Tag = ""
        Me.chkbBioOpaRizZaraze.Text = "Biološke opasnosti - rizici zaraze"
        Me.chkbBioOpaRizZaraze.UseVisualStyleBackColor = True
        '
        'chkbOpaOdPozIEksplozije
        '
        Me.chkbOpaOdPozIEksplozije.AutoSize = True
        Me.chkbOpaOdPozIEksplozije.Enabled = False
        Me.chkbOpaOdPozIEksplozije.Location = New System.Drawing.Point(9, 298)
        Me.chkbOpaOdPozIEksplozije.Name = "chkbOpaOdPozIEksplozije"
        Me.chkbOpaOdPozIEksplozije.Size = New System.Drawing.Size(222, 20)
        Me.chkbOpaOdPozIEksplozije.TabIndex = 38
        Me.chkbOpaOdPozIEksplozije.Tag = ""
        Me.chkbOpaOdPozIEksplozije.Text = "Opasnosti od požara i eksplozije"
        Me.chkbOpaOdPozIEksplozije.UseVisualStyleBackColor = True
        '
        'chkbOpaOdSteZracenja
        '
        Me.chkbOpaOdSteZracenja.AutoSize = True
        Me.chkbOpaOdSteZracenja.Enabled = False
        Me.chkbOpaOdSteZracenja.Location = New System.Drawing.Point(9, 272)
        Me.chkbOpaOdSteZracenja.Name = "chkbOpaOdSteZracenja"
        Me.chkbOpaOdSteZracenja.Size = New System.Drawing.Size(202, 20)
        Me.chkbOpaOdSteZracenja.TabIndex = 36
        Me.chkbOpaOdSteZracenja.Tag = ""
        Me.chkbOpaOdSteZracenja.Text = "Opasnosti od štetnih zračenja"
        Me.chkbOpaOdSteZracenja.UseVisualStyleBackColor = True
        '
        'chkbOpaOdNepRasBliIOdsjaja
        '
        Me.chkbOpaOdNepRasBliIOdsjaja.AutoSize = True
        Me.chkbOpaOdNepRasBliIOdsjaja.Enabled = False
        Me.chkbOpaOdNepRasBliIOdsjaja.Location = New System.Drawing.Point(9, 246)
        Me.chkbOpaOdNepRasBliIOdsjaja.Name = "chkbOpaOdNepRasBliIOdsjaja"
        Me.chkbOpaOdNepRasBliIOdsjaja.Size = New System.Drawing.Size(370, 20)
        Me.chkbOpaOdNepRasBliIOdsjaja.TabIndex = 34
        Me.chkbOpaOdNepRasBliIOdsjaja.Tag = ""
        Me.chkbOpaOdNepRasBliIOdsjaja.Text = "Opasnosti od neprilagođene rasvjete, bliještanja i odsjaja"
        Me.chkbOpaOdNepRasBliIOdsjaja.UseVisualStyleBackColor = True
        '
        'chkbOpaOdNeoMikUvjeta
        '
        Me.chkbOpaOdNeoMikUvjeta.AutoSize = True
        Me.chkbOpaOdNeoMikUvjeta.Enabled = False
        Me.chkbOpaOdNeoMikUvjeta.Location = New System.Drawing.Point(9, 220)
        Me.chkbOpaOdNeoMikUvjeta.Name = "chkbOpaOdNeoMikUvjeta"
        Me.chkbOpaOdNeoMikUvjeta.Size = New System.Drawing.Size(345, 20)
        Me.chkbOpaOdNeoMikUvjeta.TabIndex = 32
        Me.chkbOpaOdNeoMikUvjeta.Tag = ""
        Me.chkbOpaOdNeoMikUvjeta.Text = "Opasnosti od neodgovarajućih mikroklimatskih uvjeta"
        Me.chkbOpaOdNeoMikUvjeta.UseVisualStyleBackColor = True
        '
        'chkbOpaOdBukeIIliVibracija
        '
        Me.chkbOpaOdBukeIIliVibracija.AutoSize = True
        Me.chkbOpaOdBukeIIliVibracija.Enabled = False
        Me.chkbOpaOdBukeIIliVibracija.Location = New System.Drawing.Point(9, 194)
        Me.chkbOpaOdBukeIIliVibracija.Name = "chkbOpaOdBukeIIliVibracija"
        Me.chkbOpaOdBukeIIliVibracija.Size = New System.Drawing.Size(213, 20)
        Me.chkbOpaOdBukeIIliVibracija.TabIndex = 30
        Me.chkbOpaOdBukeIIliVibracija.Tag = ""
        Me.chkbOpaOdBukeIIliVibracija.Text = "Opasnosti od buke i/ili vibracija"
        Me.chkbOpaOdBukeIIliVibracija.UseVisualStyleBackColor = True
        '
        'chkbOpaPriRukOpaRadTvarima
        '
        Me.chkbOpaPriRukOpaRadTvarima.AutoSize = True
        Me.chkbOpaPriRukOpaRadTvarima.Enabled = False
        Me.chkbOpaPriRukOpaRadTvarima.Location = New System.Drawing.Point(9, 168)
        Me.chkbOpaPriRukOpaRadTvarima.Name = "chkbOpaPriRukOpaRadTvarima"
        Me.chkbOpaPriRukOpaRadTvarima.Size = New System.Drawing.Size(313, 20)
        Me.chkbOpaPriRukOpaRadTvarima.TabIndex = 28
        Me.chkbOpaPriRukOpaRadTvarima.Tag = ""
        Me.chkbOpaPriRukOpaRadTvarima.Text = "Opasnosti pri rukovanju opasnim radnim tvarima"
        Me.chkbOpaPriRukOpaRadTvarima.UseVisualStyleBackColor = True
        '
        'chkbOpaOdPraTeParaIPlinova
        '
        Me.chkbOpaOdPraTeParaIPlinova.AutoSize = True
        Me.chkbOpaOdPraTeParaIPlinova.Enabled = False
        Me.chkbOpaOdPraTeParaIPlinova.Location = New System.Drawing.Point(9, 142)
        Me.chkbOpaOdPraTeParaIPlinova.Name = "chkbOpaOdPraTeParaIPlinova"
        Me.chkbOpaOdPraTeParaIPlinova.Size = New System.Drawing.Size(253, 20)
        Me.chkbOpaOdPraTeParaIPlinova.TabIndex = 26
        Me.chkbOpaOdPraTeParaIPlinova.Tag = ""
        Me.chkbOpaOdPraTeParaIPlinova.Text = "Opasnosti od prašine te para i plinova"
        Me.chkbOpaOdPraTeParaIPlinova.UseVisualStyleBackColor = True
        '
        'chkbOpaOdEleStruje
        '
        Me.chkbOpaOdEleStruje.AutoSize = True
        Me.chkbOpaOdEleStruje.Enabled = False
        Me.chkbOpaOdEleStruje.Location = New System.Drawing.Point(9, 116)
        Me.chkbOpaOdEleStruje.Name = "chkbOpaOdEleStruje"
        Me.chkbOpaOdEleStruje.Size = New System.Drawing.Size(203, 20)
        Me.chkbOpaOdEleStruje.TabIndex = 24
        Me.chkbOpaOdEleStruje.Tag = ""
        Me.chkbOpaOdEleStruje.Text = "Opasnosti od električne struje"
        Me.chkbOpaOdEleStruje.UseVisualStyleBackColor = True
        '
        'chkbMehOpaPriTraIOdPada
        '
        Me.chkbMehOpaPriTraIOdPada.AutoSize = True
        Me.chkbMehOpaPriTraIOdPada.Enabled = False
        Me.chkbMehOpaPriTraIOdPada.Location = New System.Drawing.Point(9, 90)
        Me.chkbMehOpaPriTraIOdPada.Name = "chkbMehOpaPriTraIOdPada"
        Me.chkbMehOpaPriTraIOdPada.Size = New System.Drawing.Size(295, 20)
        Me.chkbMehOpaPriTraIOdPada.TabIndex = 22
        Me.chkbMehOpaPriTraIOdPada.Tag = ""
        Me.chkbMehOpaPriTraIOdPada.Text = "Mehaničke opasnosti pri transportu i od pada"
        Me.chkbMehOpaPriTraIOdPada.UseVisualStyleBackColor = True
        '
        'chkbOpaOdNeoOprISreRada
        '
        Me.chkbOpaOdNeoOprISreRada.AutoSize = True
        Me.chkbOpaOdNeoOprISreRada.Enabled = False
        Me.chkbOpaOdNeoOprISreRada.Location = New System.Drawing.Point(9, 64)
        Me.chkbOpaOdNeoOprISreRada.Name = "chkbOpaOdNeoOprISreRada"
        Me.chkbOpaOdNeoOprISreRada.Size = New System.Drawing.Size(359, 20)
        Me.chkbOpaOdNeoOprISreRada.TabIndex = 12
        Me.chkbOpaOdNeoOprISreRada.Tag = ""
        Me.chkbOpaOdNeoOprISreRada.Text = "Opasnosti od neodgovarajuće opreme i sredstava rada"
        Me.chkbOpaOdNeoOprISreRada.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 383)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(588, 34)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Sadržaj pitanja na osnovi kojih je obavljena provjera znanja o mjerama zaštite na " & _
            "radu kojima se na mjestu rada opasnost otklanja"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(588, 38)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "VRSTE OPASNOSTI (prisutne prema podacima iz Procjene opasnosti i programa osposobl" & _
            "javanja)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.butOdustani2)
        Me.GroupBox3.Controls.Add(Me.butSpremi2)
        Me.GroupBox3.Controls.Add(Me.butPromijeni2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 45)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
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
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(612, 770)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Praktični dio provjere"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.butAddStrZasNaRaduOvlZaOsposobljavanje)
        Me.GroupBox8.Controls.Add(Me.cmbStrZasNaRaduOvlZaOsposobljavanje)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.butAddPraProObaJeNepRukovoditelj)
        Me.GroupBox8.Controls.Add(Me.cmbPraProObaJeNepRukovoditelj)
        Me.GroupBox8.Controls.Add(Me.txtDatObaPraProvjere)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 610)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(600, 142)
        Me.GroupBox8.TabIndex = 29
        Me.GroupBox8.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 93)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(333, 16)
        Me.Label25.TabIndex = 50
        Me.Label25.Tag = ""
        Me.Label25.Text = "Stručnjak zaštite na radu ovlašten za osposobljavanje: "
        '
        'butAddStrZasNaRaduOvlZaOsposobljavanje
        '
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Location = New System.Drawing.Point(318, 112)
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Name = "butAddStrZasNaRaduOvlZaOsposobljavanje"
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Size = New System.Drawing.Size(276, 24)
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.TabIndex = 49
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.TabStop = False
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Tag = ""
        Me.butAddStrZasNaRaduOvlZaOsposobljavanje.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbStrZasNaRaduOvlZaOsposobljavanje
        '
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Enabled = False
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Location = New System.Drawing.Point(6, 112)
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Name = "cmbStrZasNaRaduOvlZaOsposobljavanje"
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.Size = New System.Drawing.Size(306, 24)
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.TabIndex = 48
        Me.cmbStrZasNaRaduOvlZaOsposobljavanje.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(312, 16)
        Me.Label19.TabIndex = 47
        Me.Label19.Tag = ""
        Me.Label19.Text = "Praktičnu provjeru obavio je neposredni ovlaštenik:"
        '
        'butAddPraProObaJeNepRukovoditelj
        '
        Me.butAddPraProObaJeNepRukovoditelj.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddPraProObaJeNepRukovoditelj.Enabled = False
        Me.butAddPraProObaJeNepRukovoditelj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPraProObaJeNepRukovoditelj.Location = New System.Drawing.Point(318, 65)
        Me.butAddPraProObaJeNepRukovoditelj.Name = "butAddPraProObaJeNepRukovoditelj"
        Me.butAddPraProObaJeNepRukovoditelj.Size = New System.Drawing.Size(276, 24)
        Me.butAddPraProObaJeNepRukovoditelj.TabIndex = 46
        Me.butAddPraProObaJeNepRukovoditelj.TabStop = False
        Me.butAddPraProObaJeNepRukovoditelj.Tag = ""
        Me.butAddPraProObaJeNepRukovoditelj.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbPraProObaJeNepRukovoditelj
        '
        Me.cmbPraProObaJeNepRukovoditelj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPraProObaJeNepRukovoditelj.Enabled = False
        Me.cmbPraProObaJeNepRukovoditelj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPraProObaJeNepRukovoditelj.Location = New System.Drawing.Point(6, 66)
        Me.cmbPraProObaJeNepRukovoditelj.Name = "cmbPraProObaJeNepRukovoditelj"
        Me.cmbPraProObaJeNepRukovoditelj.Size = New System.Drawing.Size(306, 24)
        Me.cmbPraProObaJeNepRukovoditelj.TabIndex = 45
        Me.cmbPraProObaJeNepRukovoditelj.TabStop = False
        '
        'txtDatObaPraProvjere
        '
        Me.txtDatObaPraProvjere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatObaPraProvjere.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatObaPraProvjere.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatObaPraProvjere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatObaPraProvjere.Location = New System.Drawing.Point(234, 15)
        Me.txtDatObaPraProvjere.Name = "txtDatObaPraProvjere"
        Me.txtDatObaPraProvjere.ReadOnly = True
        Me.txtDatObaPraProvjere.Size = New System.Drawing.Size(80, 22)
        Me.txtDatObaPraProvjere.TabIndex = 44
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(221, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Datum obavljene praktične provjere"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.GroupBox19)
        Me.GroupBox7.Controls.Add(Me.GroupBox18)
        Me.GroupBox7.Controls.Add(Me.GroupBox17)
        Me.GroupBox7.Controls.Add(Me.GroupBox16)
        Me.GroupBox7.Controls.Add(Me.GroupBox15)
        Me.GroupBox7.Controls.Add(Me.GroupBox14)
        Me.GroupBox7.Controls.Add(Me.GroupBox13)
        Me.GroupBox7.Controls.Add(Me.GroupBox12)
        Me.GroupBox7.Controls.Add(Me.GroupBox11)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(600, 553)
        Me.GroupBox7.TabIndex = 28
        Me.GroupBox7.TabStop = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label18)
        Me.GroupBox19.Location = New System.Drawing.Point(387, 12)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(207, 80)
        Me.GroupBox19.TabIndex = 64
        Me.GroupBox19.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(67, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 16)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "OCJENA"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label17)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(353, 80)
        Me.GroupBox18.TabIndex = 63
        Me.GroupBox18.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(15, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(311, 52)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Ispitivač na mjestu rada utvrđuje da li u tijeku izvođenja radnih postupaka radni" & _
            "k primjenjuje stečena znanja o zaštiti na radu"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label11)
        Me.GroupBox17.Controls.Add(Me.rbDa8)
        Me.GroupBox17.Controls.Add(Me.rbNe8)
        Me.GroupBox17.Controls.Add(Me.rbNeprimjenjivo8)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 490)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox17.TabIndex = 62
        Me.GroupBox17.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(331, 34)
        Me.Label11.TabIndex = 29
        Me.Label11.Tag = ""
        Me.Label11.Text = "Da li radnik radi sa dužnom pozornošću u skladu sa pravilima struke i prema pravil" & _
            "ima zaštite na radu?"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa8
        '
        Me.rbDa8.AutoSize = True
        Me.rbDa8.Enabled = False
        Me.rbDa8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa8.Location = New System.Drawing.Point(381, 20)
        Me.rbDa8.Name = "rbDa8"
        Me.rbDa8.Size = New System.Drawing.Size(42, 20)
        Me.rbDa8.TabIndex = 53
        Me.rbDa8.Tag = ""
        Me.rbDa8.Text = "da"
        Me.rbDa8.UseVisualStyleBackColor = True
        '
        'rbNe8
        '
        Me.rbNe8.AutoSize = True
        Me.rbNe8.Enabled = False
        Me.rbNe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe8.Location = New System.Drawing.Point(429, 20)
        Me.rbNe8.Name = "rbNe8"
        Me.rbNe8.Size = New System.Drawing.Size(41, 20)
        Me.rbNe8.TabIndex = 54
        Me.rbNe8.Tag = ""
        Me.rbNe8.Text = "ne"
        Me.rbNe8.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo8
        '
        Me.rbNeprimjenjivo8.AutoSize = True
        Me.rbNeprimjenjivo8.Enabled = False
        Me.rbNeprimjenjivo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo8.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo8.Name = "rbNeprimjenjivo8"
        Me.rbNeprimjenjivo8.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo8.TabIndex = 55
        Me.rbNeprimjenjivo8.Tag = ""
        Me.rbNeprimjenjivo8.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo8.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label12)
        Me.GroupBox16.Controls.Add(Me.rbDa7)
        Me.GroupBox16.Controls.Add(Me.rbNe7)
        Me.GroupBox16.Controls.Add(Me.rbNeprimjenjivo7)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 434)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox16.TabIndex = 61
        Me.GroupBox16.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(300, 34)
        Me.Label12.TabIndex = 28
        Me.Label12.Tag = ""
        Me.Label12.Text = "Da li radnik poštuje utvrđenu organizaciju rada i slijedi upute neposrednog rukovo" & _
            "ditelja?"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa7
        '
        Me.rbDa7.AutoSize = True
        Me.rbDa7.Enabled = False
        Me.rbDa7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa7.Location = New System.Drawing.Point(381, 20)
        Me.rbDa7.Name = "rbDa7"
        Me.rbDa7.Size = New System.Drawing.Size(42, 20)
        Me.rbDa7.TabIndex = 50
        Me.rbDa7.Tag = ""
        Me.rbDa7.Text = "da"
        Me.rbDa7.UseVisualStyleBackColor = True
        '
        'rbNe7
        '
        Me.rbNe7.AutoSize = True
        Me.rbNe7.Enabled = False
        Me.rbNe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe7.Location = New System.Drawing.Point(429, 20)
        Me.rbNe7.Name = "rbNe7"
        Me.rbNe7.Size = New System.Drawing.Size(41, 20)
        Me.rbNe7.TabIndex = 51
        Me.rbNe7.Tag = ""
        Me.rbNe7.Text = "ne"
        Me.rbNe7.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo7
        '
        Me.rbNeprimjenjivo7.AutoSize = True
        Me.rbNeprimjenjivo7.Enabled = False
        Me.rbNeprimjenjivo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo7.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo7.Name = "rbNeprimjenjivo7"
        Me.rbNeprimjenjivo7.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo7.TabIndex = 52
        Me.rbNeprimjenjivo7.Tag = ""
        Me.rbNeprimjenjivo7.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo7.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label9)
        Me.GroupBox15.Controls.Add(Me.rbDa6)
        Me.GroupBox15.Controls.Add(Me.rbNe6)
        Me.GroupBox15.Controls.Add(Me.rbNeprimjenjivo6)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 378)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox15.TabIndex = 60
        Me.GroupBox15.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(347, 34)
        Me.Label9.TabIndex = 27
        Me.Label9.Tag = ""
        Me.Label9.Text = "Da li radnik ispravno odabire i sigurno upotrebljava, prenosi i odlaže ručni alat " & _
            "i/ili štetne i opasne tvari?"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa6
        '
        Me.rbDa6.AutoSize = True
        Me.rbDa6.Enabled = False
        Me.rbDa6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa6.Location = New System.Drawing.Point(381, 20)
        Me.rbDa6.Name = "rbDa6"
        Me.rbDa6.Size = New System.Drawing.Size(42, 20)
        Me.rbDa6.TabIndex = 47
        Me.rbDa6.Tag = ""
        Me.rbDa6.Text = "da"
        Me.rbDa6.UseVisualStyleBackColor = True
        '
        'rbNe6
        '
        Me.rbNe6.AutoSize = True
        Me.rbNe6.Enabled = False
        Me.rbNe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe6.Location = New System.Drawing.Point(429, 20)
        Me.rbNe6.Name = "rbNe6"
        Me.rbNe6.Size = New System.Drawing.Size(41, 20)
        Me.rbNe6.TabIndex = 48
        Me.rbNe6.Tag = ""
        Me.rbNe6.Text = "ne"
        Me.rbNe6.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo6
        '
        Me.rbNeprimjenjivo6.AutoSize = True
        Me.rbNeprimjenjivo6.Enabled = False
        Me.rbNeprimjenjivo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo6.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo6.Name = "rbNeprimjenjivo6"
        Me.rbNeprimjenjivo6.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo6.TabIndex = 49
        Me.rbNeprimjenjivo6.Tag = ""
        Me.rbNeprimjenjivo6.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo6.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label10)
        Me.GroupBox14.Controls.Add(Me.rbDa5)
        Me.GroupBox14.Controls.Add(Me.rbNe5)
        Me.GroupBox14.Controls.Add(Me.rbNeprimjenjivo5)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 322)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox14.TabIndex = 59
        Me.GroupBox14.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(347, 34)
        Me.Label10.TabIndex = 26
        Me.Label10.Tag = ""
        Me.Label10.Text = "Da li radnik rukuje strojevima, uređajima i mehaniziranim alatima u skladu s prop" & _
            "isanim uputama?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa5
        '
        Me.rbDa5.AutoSize = True
        Me.rbDa5.Enabled = False
        Me.rbDa5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa5.Location = New System.Drawing.Point(381, 20)
        Me.rbDa5.Name = "rbDa5"
        Me.rbDa5.Size = New System.Drawing.Size(42, 20)
        Me.rbDa5.TabIndex = 44
        Me.rbDa5.Tag = ""
        Me.rbDa5.Text = "da"
        Me.rbDa5.UseVisualStyleBackColor = True
        '
        'rbNe5
        '
        Me.rbNe5.AutoSize = True
        Me.rbNe5.Enabled = False
        Me.rbNe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe5.Location = New System.Drawing.Point(429, 20)
        Me.rbNe5.Name = "rbNe5"
        Me.rbNe5.Size = New System.Drawing.Size(41, 20)
        Me.rbNe5.TabIndex = 45
        Me.rbNe5.Tag = ""
        Me.rbNe5.Text = "ne"
        Me.rbNe5.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo5
        '
        Me.rbNeprimjenjivo5.AutoSize = True
        Me.rbNeprimjenjivo5.Enabled = False
        Me.rbNeprimjenjivo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo5.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo5.Name = "rbNeprimjenjivo5"
        Me.rbNeprimjenjivo5.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo5.TabIndex = 46
        Me.rbNeprimjenjivo5.Tag = ""
        Me.rbNeprimjenjivo5.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo5.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.Controls.Add(Me.rbDa4)
        Me.GroupBox13.Controls.Add(Me.rbNe4)
        Me.GroupBox13.Controls.Add(Me.rbNeprimjenjivo4)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 266)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox13.TabIndex = 58
        Me.GroupBox13.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 34)
        Me.Label5.TabIndex = 25
        Me.Label5.Tag = ""
        Me.Label5.Text = "Da li radnik primjenjuje pravilnu tehniku pri podizanju, prijenosu i odlaganju ter" & _
            "eta?"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa4
        '
        Me.rbDa4.AutoSize = True
        Me.rbDa4.Enabled = False
        Me.rbDa4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa4.Location = New System.Drawing.Point(381, 20)
        Me.rbDa4.Name = "rbDa4"
        Me.rbDa4.Size = New System.Drawing.Size(42, 20)
        Me.rbDa4.TabIndex = 41
        Me.rbDa4.Tag = ""
        Me.rbDa4.Text = "da"
        Me.rbDa4.UseVisualStyleBackColor = True
        '
        'rbNe4
        '
        Me.rbNe4.AutoSize = True
        Me.rbNe4.Enabled = False
        Me.rbNe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe4.Location = New System.Drawing.Point(429, 20)
        Me.rbNe4.Name = "rbNe4"
        Me.rbNe4.Size = New System.Drawing.Size(41, 20)
        Me.rbNe4.TabIndex = 42
        Me.rbNe4.Tag = ""
        Me.rbNe4.Text = "ne"
        Me.rbNe4.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo4
        '
        Me.rbNeprimjenjivo4.AutoSize = True
        Me.rbNeprimjenjivo4.Enabled = False
        Me.rbNeprimjenjivo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo4.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo4.Name = "rbNeprimjenjivo4"
        Me.rbNeprimjenjivo4.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo4.TabIndex = 43
        Me.rbNeprimjenjivo4.Tag = ""
        Me.rbNeprimjenjivo4.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo4.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.rbDa3)
        Me.GroupBox12.Controls.Add(Me.rbNe3)
        Me.GroupBox12.Controls.Add(Me.rbNeprimjenjivo3)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 210)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox12.TabIndex = 57
        Me.GroupBox12.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(300, 34)
        Me.Label8.TabIndex = 24
        Me.Label8.Tag = ""
        Me.Label8.Text = "Da li radnik namjenski upotrebljava osobna zaštitna sredstva u skladu s uputama?"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa3
        '
        Me.rbDa3.AutoSize = True
        Me.rbDa3.Enabled = False
        Me.rbDa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa3.Location = New System.Drawing.Point(381, 20)
        Me.rbDa3.Name = "rbDa3"
        Me.rbDa3.Size = New System.Drawing.Size(42, 20)
        Me.rbDa3.TabIndex = 38
        Me.rbDa3.Tag = ""
        Me.rbDa3.Text = "da"
        Me.rbDa3.UseVisualStyleBackColor = True
        '
        'rbNe3
        '
        Me.rbNe3.AutoSize = True
        Me.rbNe3.Enabled = False
        Me.rbNe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe3.Location = New System.Drawing.Point(429, 20)
        Me.rbNe3.Name = "rbNe3"
        Me.rbNe3.Size = New System.Drawing.Size(41, 20)
        Me.rbNe3.TabIndex = 39
        Me.rbNe3.Tag = ""
        Me.rbNe3.Text = "ne"
        Me.rbNe3.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo3
        '
        Me.rbNeprimjenjivo3.AutoSize = True
        Me.rbNeprimjenjivo3.Enabled = False
        Me.rbNeprimjenjivo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo3.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo3.Name = "rbNeprimjenjivo3"
        Me.rbNeprimjenjivo3.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo3.TabIndex = 40
        Me.rbNeprimjenjivo3.Tag = ""
        Me.rbNeprimjenjivo3.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo3.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label3)
        Me.GroupBox11.Controls.Add(Me.rbDa2)
        Me.GroupBox11.Controls.Add(Me.rbNe2)
        Me.GroupBox11.Controls.Add(Me.rbNeprimjenjivo2)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox11.TabIndex = 56
        Me.GroupBox11.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(375, 34)
        Me.Label3.TabIndex = 23
        Me.Label3.Tag = ""
        Me.Label3.Text = "Da li radnik prije početka rada i nakon završetka rada uređuje radno mjesto na na" & _
            "čin koji osigurava sigurnost na radu?"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa2
        '
        Me.rbDa2.AutoSize = True
        Me.rbDa2.Enabled = False
        Me.rbDa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa2.Location = New System.Drawing.Point(381, 20)
        Me.rbDa2.Name = "rbDa2"
        Me.rbDa2.Size = New System.Drawing.Size(42, 20)
        Me.rbDa2.TabIndex = 35
        Me.rbDa2.Tag = ""
        Me.rbDa2.Text = "da"
        Me.rbDa2.UseVisualStyleBackColor = True
        '
        'rbNe2
        '
        Me.rbNe2.AutoSize = True
        Me.rbNe2.Enabled = False
        Me.rbNe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe2.Location = New System.Drawing.Point(429, 20)
        Me.rbNe2.Name = "rbNe2"
        Me.rbNe2.Size = New System.Drawing.Size(41, 20)
        Me.rbNe2.TabIndex = 36
        Me.rbNe2.Tag = ""
        Me.rbNe2.Text = "ne"
        Me.rbNe2.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo2
        '
        Me.rbNeprimjenjivo2.AutoSize = True
        Me.rbNeprimjenjivo2.Enabled = False
        Me.rbNeprimjenjivo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo2.Location = New System.Drawing.Point(476, 20)
        Me.rbNeprimjenjivo2.Name = "rbNeprimjenjivo2"
        Me.rbNeprimjenjivo2.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo2.TabIndex = 37
        Me.rbNeprimjenjivo2.Tag = ""
        Me.rbNeprimjenjivo2.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Controls.Add(Me.rbDa1)
        Me.GroupBox10.Controls.Add(Me.rbNe1)
        Me.GroupBox10.Controls.Add(Me.rbNeprimjenjivo1)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 98)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(588, 50)
        Me.GroupBox10.TabIndex = 30
        Me.GroupBox10.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 34)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = ""
        Me.Label4.Text = "Da li radnik obavlja radne operacije ispravnim redoslijedom koji osigurava sigurno" & _
            "st na radu?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa1
        '
        Me.rbDa1.AutoSize = True
        Me.rbDa1.Enabled = False
        Me.rbDa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa1.Location = New System.Drawing.Point(381, 18)
        Me.rbDa1.Name = "rbDa1"
        Me.rbDa1.Size = New System.Drawing.Size(42, 20)
        Me.rbDa1.TabIndex = 32
        Me.rbDa1.Tag = ""
        Me.rbDa1.Text = "da"
        Me.rbDa1.UseVisualStyleBackColor = True
        '
        'rbNe1
        '
        Me.rbNe1.AutoSize = True
        Me.rbNe1.Enabled = False
        Me.rbNe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe1.Location = New System.Drawing.Point(429, 18)
        Me.rbNe1.Name = "rbNe1"
        Me.rbNe1.Size = New System.Drawing.Size(41, 20)
        Me.rbNe1.TabIndex = 33
        Me.rbNe1.Tag = ""
        Me.rbNe1.Text = "ne"
        Me.rbNe1.UseVisualStyleBackColor = True
        '
        'rbNeprimjenjivo1
        '
        Me.rbNeprimjenjivo1.AutoSize = True
        Me.rbNeprimjenjivo1.Enabled = False
        Me.rbNeprimjenjivo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeprimjenjivo1.Location = New System.Drawing.Point(476, 18)
        Me.rbNeprimjenjivo1.Name = "rbNeprimjenjivo1"
        Me.rbNeprimjenjivo1.Size = New System.Drawing.Size(106, 20)
        Me.rbNeprimjenjivo1.TabIndex = 34
        Me.rbNeprimjenjivo1.Tag = ""
        Me.rbNeprimjenjivo1.Text = "neprimjenjivo"
        Me.rbNeprimjenjivo1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.butOdustani3)
        Me.GroupBox6.Controls.Add(Me.butSpremi3)
        Me.GroupBox6.Controls.Add(Me.butPromijeni3)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(600, 45)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'butOdustani3
        '
        Me.butOdustani3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani3.Enabled = False
        Me.butOdustani3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani3.Location = New System.Drawing.Point(514, 14)
        Me.butOdustani3.Name = "butOdustani3"
        Me.butOdustani3.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani3.TabIndex = 2
        Me.butOdustani3.TabStop = False
        Me.butOdustani3.Text = "Odustani"
        Me.butOdustani3.UseVisualStyleBackColor = True
        '
        'butSpremi3
        '
        Me.butSpremi3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi3.Enabled = False
        Me.butSpremi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi3.Location = New System.Drawing.Point(428, 14)
        Me.butSpremi3.Name = "butSpremi3"
        Me.butSpremi3.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi3.TabIndex = 0
        Me.butSpremi3.TabStop = False
        Me.butSpremi3.Text = "Spremi"
        Me.butSpremi3.UseVisualStyleBackColor = True
        '
        'butPromijeni3
        '
        Me.butPromijeni3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni3.Location = New System.Drawing.Point(342, 14)
        Me.butPromijeni3.Name = "butPromijeni3"
        Me.butPromijeni3.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni3.TabIndex = 1
        Me.butPromijeni3.TabStop = False
        Me.butPromijeni3.Text = "Promijeni"
        Me.butPromijeni3.UseVisualStyleBackColor = True
        '
        'frmZapOProOsposobljenosti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 799)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(636, 837)
        Me.Name = "frmZapOProOsposobljenosti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//OstaliObrasci/ZapOProOsposobljenosti"
        Me.Text = "Zapisnik o provjeri osposobljenosti za rad na siguran način"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkbOpaOdPraTeParaIPlinova As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdEleStruje As System.Windows.Forms.CheckBox
    Friend WithEvents chkbMehOpaPriTraIOdPada As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNe As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDatObaTeoProvjere As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents butAddTeoProObaJe As System.Windows.Forms.Button
    Friend WithEvents cmbTeoProObaJe As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rbNeprimjenjivo5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeprimjenjivo7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa7 As System.Windows.Forms.RadioButton
End Class
