<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodOOspZaRadNaSigNacin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodOOspZaRadNaSigNacin))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtEK1 = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka = New System.Windows.Forms.ComboBox
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.butOdustani2 = New System.Windows.Forms.Button
        Me.butPromijeni2 = New System.Windows.Forms.Button
        Me.butSpremi2 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.butAddDatUpiOsposobljavanja = New System.Windows.Forms.Button
        Me.cmbOspZaRadNaSigNacin = New System.Windows.Forms.ComboBox
        Me.butDelDatUpiOsposobljavanja = New System.Windows.Forms.Button
        Me.txtNazIBrojDokumenta1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.butAddOcjOspProJeOvlRadnik = New System.Windows.Forms.Button
        Me.cmbOcjOspOvlRadnici = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.butAddOvlUstTrgDrustvo1 = New System.Windows.Forms.Button
        Me.cmbOvlUstIliTrgDrustvo1 = New System.Windows.Forms.ComboBox
        Me.rbOvlUstTrgDrustvo1 = New System.Windows.Forms.RadioButton
        Me.rbPoslodavac1 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.butOdustani3 = New System.Windows.Forms.Button
        Me.butPromijeni3 = New System.Windows.Forms.Button
        Me.butSpremi3 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbNe2 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.rbDa2 = New System.Windows.Forms.RadioButton
        Me.txtNazIBrojDokumenta2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.butAddDatObaProZnanja = New System.Windows.Forms.Button
        Me.cmbProZnaZasNaRadu = New System.Windows.Forms.ComboBox
        Me.butDelDatObaProZnanja = New System.Windows.Forms.Button
        Me.butAddProZnaProJeOvlRadnik = New System.Windows.Forms.Button
        Me.cmbProZnaOvlRadnici = New System.Windows.Forms.ComboBox
        Me.butAddOvlUstTrgDrustvo2 = New System.Windows.Forms.Button
        Me.cmbOvlUstIliTrgDrustvo2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbOvlUstTrgDrustvo2 = New System.Windows.Forms.RadioButton
        Me.rbPoslodavac2 = New System.Windows.Forms.RadioButton
        Me.GroupBox7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.txtEviBroj)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txtEK1)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(592, 51)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.Location = New System.Drawing.Point(17, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 20)
        Me.Label50.TabIndex = 76
        Me.Label50.Tag = "EK-1"
        Me.Label50.Text = "EK-1"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Tag = "Evidencijski broj radnika"
        Me.Label1.Text = "Evidencijski broj"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Info
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(120, 19)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.ReadOnly = True
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 6
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(382, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Tag = "Evidencijski broj radnika"
        Me.Label13.Text = "Evidencijski broj"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEK1
        '
        Me.txtEK1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEK1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtEK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEK1.Location = New System.Drawing.Point(494, 19)
        Me.txtEK1.Name = "txtEK1"
        Me.txtEK1.ReadOnly = True
        Me.txtEK1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEK1.Size = New System.Drawing.Size(80, 22)
        Me.txtEK1.TabIndex = 4
        Me.txtEK1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(592, 450)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(584, 421)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Osposobljavanja za rad na siguran način"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka)
        Me.GroupBox2.Controls.Add(Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 129)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cmbNazSadPoKomeJeObaOspRadIIzvObuka
        '
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Enabled = False
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.FormattingEnabled = True
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Location = New System.Drawing.Point(6, 95)
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Name = "cmbNazSadPoKomeJeObaOspRadIIzvObuka"
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.Size = New System.Drawing.Size(556, 24)
        Me.cmbNazSadPoKomeJeObaOspRadIIzvObuka.TabIndex = 1
        '
        'cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja
        '
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Enabled = False
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.FormattingEnabled = True
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Location = New System.Drawing.Point(6, 49)
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Name = "cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja"
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.Size = New System.Drawing.Size(556, 24)
        Me.cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(507, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Tag = "Naznaka sadržaja po kome je obavljeno osposobljavanje radnika i izvedena obuka"
        Me.Label11.Text = "Naznaka sadržaja po kome je obavljeno osposobljavanje radnika i izvedena obuka"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(554, 32)
        Me.Label10.TabIndex = 0
        Me.Label10.Tag = "Podaci o vrstama i opsegu opasnosti koje proizlaze iz poslova i zadataka što ih ra" & _
            "dnik obavlja"
        Me.Label10.Text = "Podaci o vrstama i opsegu opasnosti koje proizlaze iz poslova i zadataka što ih ra" & _
            "dnik obavlja"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.butOdustani2)
        Me.GroupBox4.Controls.Add(Me.butPromijeni2)
        Me.GroupBox4.Controls.Add(Me.butSpremi2)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'butOdustani2
        '
        Me.butOdustani2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani2.Enabled = False
        Me.butOdustani2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani2.Location = New System.Drawing.Point(482, 14)
        Me.butOdustani2.Name = "butOdustani2"
        Me.butOdustani2.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani2.TabIndex = 5
        Me.butOdustani2.TabStop = False
        Me.butOdustani2.Text = "Odustani"
        Me.butOdustani2.UseVisualStyleBackColor = True
        '
        'butPromijeni2
        '
        Me.butPromijeni2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni2.BackColor = System.Drawing.SystemColors.Control
        Me.butPromijeni2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni2.Location = New System.Drawing.Point(310, 14)
        Me.butPromijeni2.Name = "butPromijeni2"
        Me.butPromijeni2.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni2.TabIndex = 0
        Me.butPromijeni2.TabStop = False
        Me.butPromijeni2.Text = "Promijeni"
        Me.butPromijeni2.UseVisualStyleBackColor = True
        '
        'butSpremi2
        '
        Me.butSpremi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi2.Enabled = False
        Me.butSpremi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi2.Location = New System.Drawing.Point(396, 14)
        Me.butSpremi2.Name = "butSpremi2"
        Me.butSpremi2.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi2.TabIndex = 1
        Me.butSpremi2.TabStop = False
        Me.butSpremi2.Text = "Spremi"
        Me.butSpremi2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.butAddDatUpiOsposobljavanja)
        Me.GroupBox3.Controls.Add(Me.cmbOspZaRadNaSigNacin)
        Me.GroupBox3.Controls.Add(Me.butDelDatUpiOsposobljavanja)
        Me.GroupBox3.Controls.Add(Me.txtNazIBrojDokumenta1)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.butAddOcjOspProJeOvlRadnik)
        Me.GroupBox3.Controls.Add(Me.cmbOcjOspOvlRadnici)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.butAddOvlUstTrgDrustvo1)
        Me.GroupBox3.Controls.Add(Me.cmbOvlUstIliTrgDrustvo1)
        Me.GroupBox3.Controls.Add(Me.rbOvlUstTrgDrustvo1)
        Me.GroupBox3.Controls.Add(Me.rbPoslodavac1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 189)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(568, 222)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(451, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Tag = ""
        Me.Label3.Text = "Datum kada je ocijenjeno da je radnik osposobljen za rad na siguran način"
        '
        'butAddDatUpiOsposobljavanja
        '
        Me.butAddDatUpiOsposobljavanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddDatUpiOsposobljavanja.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddDatUpiOsposobljavanja.Enabled = False
        Me.butAddDatUpiOsposobljavanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddDatUpiOsposobljavanja.Location = New System.Drawing.Point(396, 21)
        Me.butAddDatUpiOsposobljavanja.Name = "butAddDatUpiOsposobljavanja"
        Me.butAddDatUpiOsposobljavanja.Size = New System.Drawing.Size(80, 24)
        Me.butAddDatUpiOsposobljavanja.TabIndex = 25
        Me.butAddDatUpiOsposobljavanja.TabStop = False
        Me.butAddDatUpiOsposobljavanja.Tag = ""
        Me.butAddDatUpiOsposobljavanja.Text = "Dodaj"
        '
        'cmbOspZaRadNaSigNacin
        '
        Me.cmbOspZaRadNaSigNacin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOspZaRadNaSigNacin.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOspZaRadNaSigNacin.Enabled = False
        Me.cmbOspZaRadNaSigNacin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOspZaRadNaSigNacin.Location = New System.Drawing.Point(461, 51)
        Me.cmbOspZaRadNaSigNacin.Name = "cmbOspZaRadNaSigNacin"
        Me.cmbOspZaRadNaSigNacin.Size = New System.Drawing.Size(99, 24)
        Me.cmbOspZaRadNaSigNacin.TabIndex = 0
        Me.cmbOspZaRadNaSigNacin.TabStop = False
        '
        'butDelDatUpiOsposobljavanja
        '
        Me.butDelDatUpiOsposobljavanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelDatUpiOsposobljavanja.Cursor = System.Windows.Forms.Cursors.Default
        Me.butDelDatUpiOsposobljavanja.Enabled = False
        Me.butDelDatUpiOsposobljavanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelDatUpiOsposobljavanja.Location = New System.Drawing.Point(480, 21)
        Me.butDelDatUpiOsposobljavanja.Name = "butDelDatUpiOsposobljavanja"
        Me.butDelDatUpiOsposobljavanja.Size = New System.Drawing.Size(80, 24)
        Me.butDelDatUpiOsposobljavanja.TabIndex = 24
        Me.butDelDatUpiOsposobljavanja.TabStop = False
        Me.butDelDatUpiOsposobljavanja.Tag = "Obriši izabrano osposobljavanje"
        Me.butDelDatUpiOsposobljavanja.Text = "Obriši"
        '
        'txtNazIBrojDokumenta1
        '
        Me.txtNazIBrojDokumenta1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIBrojDokumenta1.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIBrojDokumenta1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIBrojDokumenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIBrojDokumenta1.Location = New System.Drawing.Point(156, 190)
        Me.txtNazIBrojDokumenta1.Name = "txtNazIBrojDokumenta1"
        Me.txtNazIBrojDokumenta1.ReadOnly = True
        Me.txtNazIBrojDokumenta1.Size = New System.Drawing.Size(406, 22)
        Me.txtNazIBrojDokumenta1.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 193)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Tag = ""
        Me.Label9.Text = "Naziv i broj dokumenta"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddOcjOspProJeOvlRadnik
        '
        Me.butAddOcjOspProJeOvlRadnik.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOcjOspProJeOvlRadnik.Enabled = False
        Me.butAddOcjOspProJeOvlRadnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOcjOspProJeOvlRadnik.Location = New System.Drawing.Point(286, 159)
        Me.butAddOcjOspProJeOvlRadnik.Name = "butAddOcjOspProJeOvlRadnik"
        Me.butAddOcjOspProJeOvlRadnik.Size = New System.Drawing.Size(276, 24)
        Me.butAddOcjOspProJeOvlRadnik.TabIndex = 7
        Me.butAddOcjOspProJeOvlRadnik.TabStop = False
        Me.butAddOcjOspProJeOvlRadnik.Tag = ""
        Me.butAddOcjOspProJeOvlRadnik.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbOcjOspOvlRadnici
        '
        Me.cmbOcjOspOvlRadnici.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOcjOspOvlRadnici.Enabled = False
        Me.cmbOcjOspOvlRadnici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOcjOspOvlRadnici.Location = New System.Drawing.Point(9, 160)
        Me.cmbOcjOspOvlRadnici.Name = "cmbOcjOspOvlRadnici"
        Me.cmbOcjOspOvlRadnici.Size = New System.Drawing.Size(271, 24)
        Me.cmbOcjOspOvlRadnici.TabIndex = 2
        Me.cmbOcjOspOvlRadnici.TabStop = False
        Me.cmbOcjOspOvlRadnici.Text = "Upisani ovlašteni radnici..."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(341, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Tag = ""
        Me.Label8.Text = "Ocjenjivanje osposobljenosti proveo je ovlašteni radnik:"
        '
        'butAddOvlUstTrgDrustvo1
        '
        Me.butAddOvlUstTrgDrustvo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOvlUstTrgDrustvo1.Enabled = False
        Me.butAddOvlUstTrgDrustvo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOvlUstTrgDrustvo1.Location = New System.Drawing.Point(286, 107)
        Me.butAddOvlUstTrgDrustvo1.Name = "butAddOvlUstTrgDrustvo1"
        Me.butAddOvlUstTrgDrustvo1.Size = New System.Drawing.Size(276, 24)
        Me.butAddOvlUstTrgDrustvo1.TabIndex = 5
        Me.butAddOvlUstTrgDrustvo1.TabStop = False
        Me.butAddOvlUstTrgDrustvo1.Tag = ""
        Me.butAddOvlUstTrgDrustvo1.Text = "Dodaj / promijeni  ovl.ust./ trg.društvo"
        '
        'cmbOvlUstIliTrgDrustvo1
        '
        Me.cmbOvlUstIliTrgDrustvo1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOvlUstIliTrgDrustvo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOvlUstIliTrgDrustvo1.Enabled = False
        Me.cmbOvlUstIliTrgDrustvo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOvlUstIliTrgDrustvo1.FormattingEnabled = True
        Me.cmbOvlUstIliTrgDrustvo1.Location = New System.Drawing.Point(9, 108)
        Me.cmbOvlUstIliTrgDrustvo1.Name = "cmbOvlUstIliTrgDrustvo1"
        Me.cmbOvlUstIliTrgDrustvo1.Size = New System.Drawing.Size(271, 24)
        Me.cmbOvlUstIliTrgDrustvo1.TabIndex = 1
        Me.cmbOvlUstIliTrgDrustvo1.TabStop = False
        Me.cmbOvlUstIliTrgDrustvo1.Text = "Upisane ovl. ust. / trg. društva..."
        '
        'rbOvlUstTrgDrustvo1
        '
        Me.rbOvlUstTrgDrustvo1.AutoSize = True
        Me.rbOvlUstTrgDrustvo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbOvlUstTrgDrustvo1.Enabled = False
        Me.rbOvlUstTrgDrustvo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbOvlUstTrgDrustvo1.Location = New System.Drawing.Point(298, 81)
        Me.rbOvlUstTrgDrustvo1.Name = "rbOvlUstTrgDrustvo1"
        Me.rbOvlUstTrgDrustvo1.Size = New System.Drawing.Size(262, 20)
        Me.rbOvlUstTrgDrustvo1.TabIndex = 2
        Me.rbOvlUstTrgDrustvo1.Text = "Ovlaštena ustanova / trgovačko društvo"
        '
        'rbPoslodavac1
        '
        Me.rbPoslodavac1.AutoSize = True
        Me.rbPoslodavac1.Checked = True
        Me.rbPoslodavac1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbPoslodavac1.Enabled = False
        Me.rbPoslodavac1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPoslodavac1.Location = New System.Drawing.Point(195, 81)
        Me.rbPoslodavac1.Name = "rbPoslodavac1"
        Me.rbPoslodavac1.Size = New System.Drawing.Size(99, 20)
        Me.rbPoslodavac1.TabIndex = 1
        Me.rbPoslodavac1.TabStop = True
        Me.rbPoslodavac1.Text = "Poslodavac"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Tag = ""
        Me.Label7.Text = "Provjeru znanja je proveo:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(584, 421)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Provjere znanja"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.butOdustani3)
        Me.GroupBox5.Controls.Add(Me.butPromijeni3)
        Me.GroupBox5.Controls.Add(Me.butSpremi3)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'butOdustani3
        '
        Me.butOdustani3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani3.Enabled = False
        Me.butOdustani3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani3.Location = New System.Drawing.Point(482, 14)
        Me.butOdustani3.Name = "butOdustani3"
        Me.butOdustani3.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani3.TabIndex = 5
        Me.butOdustani3.TabStop = False
        Me.butOdustani3.Text = "Odustani"
        Me.butOdustani3.UseVisualStyleBackColor = True
        '
        'butPromijeni3
        '
        Me.butPromijeni3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni3.BackColor = System.Drawing.SystemColors.Control
        Me.butPromijeni3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni3.Location = New System.Drawing.Point(310, 14)
        Me.butPromijeni3.Name = "butPromijeni3"
        Me.butPromijeni3.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni3.TabIndex = 0
        Me.butPromijeni3.TabStop = False
        Me.butPromijeni3.Text = "Promijeni"
        Me.butPromijeni3.UseVisualStyleBackColor = True
        '
        'butSpremi3
        '
        Me.butSpremi3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi3.Enabled = False
        Me.butSpremi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi3.Location = New System.Drawing.Point(396, 14)
        Me.butSpremi3.Name = "butSpremi3"
        Me.butSpremi3.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi3.TabIndex = 1
        Me.butSpremi3.TabStop = False
        Me.butSpremi3.Text = "Spremi"
        Me.butSpremi3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.butAddDatObaProZnanja)
        Me.GroupBox6.Controls.Add(Me.cmbProZnaZasNaRadu)
        Me.GroupBox6.Controls.Add(Me.butDelDatObaProZnanja)
        Me.GroupBox6.Controls.Add(Me.butAddProZnaProJeOvlRadnik)
        Me.GroupBox6.Controls.Add(Me.cmbProZnaOvlRadnici)
        Me.GroupBox6.Controls.Add(Me.butAddOvlUstTrgDrustvo2)
        Me.GroupBox6.Controls.Add(Me.cmbOvlUstIliTrgDrustvo2)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.rbOvlUstTrgDrustvo2)
        Me.GroupBox6.Controls.Add(Me.rbPoslodavac2)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 57)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(568, 358)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rbNe2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.rbDa2)
        Me.GroupBox1.Controls.Add(Me.txtNazIBrojDokumenta2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Tag = ""
        Me.Label5.Text = "Rezultati provjere (zadovoljio):"
        '
        'rbNe2
        '
        Me.rbNe2.AutoSize = True
        Me.rbNe2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbNe2.Enabled = False
        Me.rbNe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNe2.Location = New System.Drawing.Point(251, 16)
        Me.rbNe2.Name = "rbNe2"
        Me.rbNe2.Size = New System.Drawing.Size(45, 20)
        Me.rbNe2.TabIndex = 1
        Me.rbNe2.Text = "NE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Tag = ""
        Me.Label6.Text = "Naziv i broj dokumenta"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbDa2
        '
        Me.rbDa2.AutoSize = True
        Me.rbDa2.Checked = True
        Me.rbDa2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDa2.Enabled = False
        Me.rbDa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbDa2.Location = New System.Drawing.Point(200, 16)
        Me.rbDa2.Name = "rbDa2"
        Me.rbDa2.Size = New System.Drawing.Size(45, 20)
        Me.rbDa2.TabIndex = 0
        Me.rbDa2.TabStop = True
        Me.rbDa2.Text = "DA"
        '
        'txtNazIBrojDokumenta2
        '
        Me.txtNazIBrojDokumenta2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIBrojDokumenta2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIBrojDokumenta2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIBrojDokumenta2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIBrojDokumenta2.Location = New System.Drawing.Point(156, 42)
        Me.txtNazIBrojDokumenta2.Name = "txtNazIBrojDokumenta2"
        Me.txtNazIBrojDokumenta2.ReadOnly = True
        Me.txtNazIBrojDokumenta2.Size = New System.Drawing.Size(394, 22)
        Me.txtNazIBrojDokumenta2.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Tag = ""
        Me.Label12.Text = "Datum obavljene provjere znanja"
        '
        'butAddDatObaProZnanja
        '
        Me.butAddDatObaProZnanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddDatObaProZnanja.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddDatObaProZnanja.Enabled = False
        Me.butAddDatObaProZnanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddDatObaProZnanja.Location = New System.Drawing.Point(396, 21)
        Me.butAddDatObaProZnanja.Name = "butAddDatObaProZnanja"
        Me.butAddDatObaProZnanja.Size = New System.Drawing.Size(80, 24)
        Me.butAddDatObaProZnanja.TabIndex = 28
        Me.butAddDatObaProZnanja.TabStop = False
        Me.butAddDatObaProZnanja.Tag = ""
        Me.butAddDatObaProZnanja.Text = "Dodaj"
        '
        'cmbProZnaZasNaRadu
        '
        Me.cmbProZnaZasNaRadu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbProZnaZasNaRadu.Enabled = False
        Me.cmbProZnaZasNaRadu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbProZnaZasNaRadu.Location = New System.Drawing.Point(217, 51)
        Me.cmbProZnaZasNaRadu.Name = "cmbProZnaZasNaRadu"
        Me.cmbProZnaZasNaRadu.Size = New System.Drawing.Size(99, 24)
        Me.cmbProZnaZasNaRadu.TabIndex = 0
        Me.cmbProZnaZasNaRadu.TabStop = False
        '
        'butDelDatObaProZnanja
        '
        Me.butDelDatObaProZnanja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelDatObaProZnanja.Cursor = System.Windows.Forms.Cursors.Default
        Me.butDelDatObaProZnanja.Enabled = False
        Me.butDelDatObaProZnanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelDatObaProZnanja.Location = New System.Drawing.Point(482, 21)
        Me.butDelDatObaProZnanja.Name = "butDelDatObaProZnanja"
        Me.butDelDatObaProZnanja.Size = New System.Drawing.Size(80, 24)
        Me.butDelDatObaProZnanja.TabIndex = 27
        Me.butDelDatObaProZnanja.TabStop = False
        Me.butDelDatObaProZnanja.Tag = "Obriši izabranu provjeru znanja"
        Me.butDelDatObaProZnanja.Text = "Obriši"
        '
        'butAddProZnaProJeOvlRadnik
        '
        Me.butAddProZnaProJeOvlRadnik.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddProZnaProJeOvlRadnik.Enabled = False
        Me.butAddProZnaProJeOvlRadnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddProZnaProJeOvlRadnik.Location = New System.Drawing.Point(286, 137)
        Me.butAddProZnaProJeOvlRadnik.Name = "butAddProZnaProJeOvlRadnik"
        Me.butAddProZnaProJeOvlRadnik.Size = New System.Drawing.Size(276, 24)
        Me.butAddProZnaProJeOvlRadnik.TabIndex = 7
        Me.butAddProZnaProJeOvlRadnik.TabStop = False
        Me.butAddProZnaProJeOvlRadnik.Tag = ""
        Me.butAddProZnaProJeOvlRadnik.Text = "Dodaj / promijeni  ovlaštenog radnika"
        '
        'cmbProZnaOvlRadnici
        '
        Me.cmbProZnaOvlRadnici.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbProZnaOvlRadnici.Enabled = False
        Me.cmbProZnaOvlRadnici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbProZnaOvlRadnici.Location = New System.Drawing.Point(9, 138)
        Me.cmbProZnaOvlRadnici.Name = "cmbProZnaOvlRadnici"
        Me.cmbProZnaOvlRadnici.Size = New System.Drawing.Size(271, 24)
        Me.cmbProZnaOvlRadnici.TabIndex = 2
        Me.cmbProZnaOvlRadnici.TabStop = False
        Me.cmbProZnaOvlRadnici.Text = "Upisani ovlašteni radnici..."
        '
        'butAddOvlUstTrgDrustvo2
        '
        Me.butAddOvlUstTrgDrustvo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.butAddOvlUstTrgDrustvo2.Enabled = False
        Me.butAddOvlUstTrgDrustvo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddOvlUstTrgDrustvo2.Location = New System.Drawing.Point(286, 106)
        Me.butAddOvlUstTrgDrustvo2.Name = "butAddOvlUstTrgDrustvo2"
        Me.butAddOvlUstTrgDrustvo2.Size = New System.Drawing.Size(276, 24)
        Me.butAddOvlUstTrgDrustvo2.TabIndex = 5
        Me.butAddOvlUstTrgDrustvo2.TabStop = False
        Me.butAddOvlUstTrgDrustvo2.Tag = ""
        Me.butAddOvlUstTrgDrustvo2.Text = "Dodaj / promijeni  ovl.ust./ trg.društvo"
        '
        'cmbOvlUstIliTrgDrustvo2
        '
        Me.cmbOvlUstIliTrgDrustvo2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOvlUstIliTrgDrustvo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOvlUstIliTrgDrustvo2.Enabled = False
        Me.cmbOvlUstIliTrgDrustvo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOvlUstIliTrgDrustvo2.FormattingEnabled = True
        Me.cmbOvlUstIliTrgDrustvo2.Location = New System.Drawing.Point(9, 107)
        Me.cmbOvlUstIliTrgDrustvo2.Name = "cmbOvlUstIliTrgDrustvo2"
        Me.cmbOvlUstIliTrgDrustvo2.Size = New System.Drawing.Size(271, 24)
        Me.cmbOvlUstIliTrgDrustvo2.TabIndex = 1
        Me.cmbOvlUstIliTrgDrustvo2.TabStop = False
        Me.cmbOvlUstIliTrgDrustvo2.Text = "Upisane ovl. ust. / trg. društva..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = ""
        Me.Label2.Text = "Provjeru znanja je proveo:"
        '
        'rbOvlUstTrgDrustvo2
        '
        Me.rbOvlUstTrgDrustvo2.AutoSize = True
        Me.rbOvlUstTrgDrustvo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbOvlUstTrgDrustvo2.Enabled = False
        Me.rbOvlUstTrgDrustvo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbOvlUstTrgDrustvo2.Location = New System.Drawing.Point(302, 81)
        Me.rbOvlUstTrgDrustvo2.Name = "rbOvlUstTrgDrustvo2"
        Me.rbOvlUstTrgDrustvo2.Size = New System.Drawing.Size(262, 20)
        Me.rbOvlUstTrgDrustvo2.TabIndex = 2
        Me.rbOvlUstTrgDrustvo2.Text = "Ovlaštena ustanova / trgovačko društvo"
        '
        'rbPoslodavac2
        '
        Me.rbPoslodavac2.AutoSize = True
        Me.rbPoslodavac2.Checked = True
        Me.rbPoslodavac2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbPoslodavac2.Enabled = False
        Me.rbPoslodavac2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPoslodavac2.Location = New System.Drawing.Point(197, 81)
        Me.rbPoslodavac2.Name = "rbPoslodavac2"
        Me.rbPoslodavac2.Size = New System.Drawing.Size(99, 20)
        Me.rbPoslodavac2.TabIndex = 1
        Me.rbPoslodavac2.TabStop = True
        Me.rbPoslodavac2.Text = "Poslodavac"
        '
        'frmPodOOspZaRadNaSigNacin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 501)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 539)
        Me.MinimumSize = New System.Drawing.Size(608, 539)
        Me.Name = "frmPodOOspZaRadNaSigNacin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Radnici/PodOOspZaRadNaSigNacin"
        Me.Text = "Podaci o osposobljavanju za rad na siguran način - EK-1"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEK1 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani2 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni2 As System.Windows.Forms.Button
    Friend WithEvents butSpremi2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents butAddDatUpiOsposobljavanja As System.Windows.Forms.Button
    Friend WithEvents cmbOspZaRadNaSigNacin As System.Windows.Forms.ComboBox
    Friend WithEvents butDelDatUpiOsposobljavanja As System.Windows.Forms.Button
    Friend WithEvents txtNazIBrojDokumenta1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents butAddOcjOspProJeOvlRadnik As System.Windows.Forms.Button
    Friend WithEvents cmbOcjOspOvlRadnici As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents butAddOvlUstTrgDrustvo1 As System.Windows.Forms.Button
    Friend WithEvents cmbOvlUstIliTrgDrustvo1 As System.Windows.Forms.ComboBox
    Friend WithEvents rbOvlUstTrgDrustvo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPoslodavac1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani3 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni3 As System.Windows.Forms.Button
    Friend WithEvents butSpremi3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents butAddDatObaProZnanja As System.Windows.Forms.Button
    Friend WithEvents cmbProZnaZasNaRadu As System.Windows.Forms.ComboBox
    Friend WithEvents butDelDatObaProZnanja As System.Windows.Forms.Button
    Friend WithEvents butAddProZnaProJeOvlRadnik As System.Windows.Forms.Button
    Friend WithEvents cmbProZnaOvlRadnici As System.Windows.Forms.ComboBox
    Friend WithEvents butAddOvlUstTrgDrustvo2 As System.Windows.Forms.Button
    Friend WithEvents cmbOvlUstIliTrgDrustvo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbOvlUstTrgDrustvo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPoslodavac2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rbNe2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtNazIBrojDokumenta2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNazSadPoKomeJeObaOspRadIIzvObuka As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
End Class
