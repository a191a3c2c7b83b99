Partial Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodOOstOsposobljavanjima))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.butSpremi = New System.Windows.Forms.Button
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.gbPruPrvePomoci = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave1 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave1 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao1 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.gbProPreMjera = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave2 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave2 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao2 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao3 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave3 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.rbNeposredni = New System.Windows.Forms.RadioButton
        Me.rbPosIliOvlastenik = New System.Windows.Forms.RadioButton
        Me.gbOvlastenik = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave3 = New System.Windows.Forms.TextBox
        Me.gbPovjerenik = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave4 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave4 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao4 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.gbStrOsposobljavanje = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave5 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.butAddStrOsposobljavanje = New System.Windows.Forms.Button
        Me.butDelStrOsposobljavanje = New System.Windows.Forms.Button
        Me.cmbStrOsposobljavanja = New System.Windows.Forms.ComboBox
        Me.txtBrojIsprave5 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao5 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.gbZaProEvaISpasavanja = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave6 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave6 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao6 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.gbZaUtvAlkRadNaRadu = New System.Windows.Forms.GroupBox
        Me.txtDatIzdIsprave7 = New System.Windows.Forms.TextBox
        Me.txtBrojIsprave7 = New System.Windows.Forms.TextBox
        Me.txtIspJeIzdao7 = New System.Windows.Forms.TextBox
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cmbOstOsposobljavanja = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.gbPruPrvePomoci.SuspendLayout()
        Me.gbProPreMjera.SuspendLayout()
        Me.gbOvlastenik.SuspendLayout()
        Me.gbPovjerenik.SuspendLayout()
        Me.gbStrOsposobljavanje.SuspendLayout()
        Me.gbZaProEvaISpasavanja.SuspendLayout()
        Me.gbZaUtvAlkRadNaRadu.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(868, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(782, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 4
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        Me.butOdustani.Visible = False
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.BackColor = System.Drawing.SystemColors.Control
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(612, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        Me.butPromijeni.Visible = False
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
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(698, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 2
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        Me.butSpremi.Visible = False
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
        'gbPruPrvePomoci
        '
        Me.gbPruPrvePomoci.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPruPrvePomoci.Controls.Add(Me.txtDatIzdIsprave1)
        Me.gbPruPrvePomoci.Controls.Add(Me.txtBrojIsprave1)
        Me.gbPruPrvePomoci.Controls.Add(Me.txtIspJeIzdao1)
        Me.gbPruPrvePomoci.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1)
        Me.gbPruPrvePomoci.Controls.Add(Me.Label38)
        Me.gbPruPrvePomoci.Controls.Add(Me.Label39)
        Me.gbPruPrvePomoci.Controls.Add(Me.Label40)
        Me.gbPruPrvePomoci.Controls.Add(Me.Label41)
        Me.gbPruPrvePomoci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbPruPrvePomoci.Location = New System.Drawing.Point(12, 672)
        Me.gbPruPrvePomoci.Name = "gbPruPrvePomoci"
        Me.gbPruPrvePomoci.Size = New System.Drawing.Size(431, 245)
        Me.gbPruPrvePomoci.TabIndex = 1
        Me.gbPruPrvePomoci.TabStop = False
        Me.gbPruPrvePomoci.Tag = ""
        Me.gbPruPrvePomoci.Text = "Pružanje prve pomoći"
        Me.gbPruPrvePomoci.Visible = False
        '
        'txtDatIzdIsprave1
        '
        Me.txtDatIzdIsprave1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave1.Location = New System.Drawing.Point(168, 187)
        Me.txtDatIzdIsprave1.Name = "txtDatIzdIsprave1"
        Me.txtDatIzdIsprave1.ReadOnly = True
        Me.txtDatIzdIsprave1.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave1.TabIndex = 3
        '
        'txtBrojIsprave1
        '
        Me.txtBrojIsprave1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave1.Location = New System.Drawing.Point(6, 153)
        Me.txtBrojIsprave1.Name = "txtBrojIsprave1"
        Me.txtBrojIsprave1.ReadOnly = True
        Me.txtBrojIsprave1.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave1.TabIndex = 2
        '
        'txtIspJeIzdao1
        '
        Me.txtIspJeIzdao1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao1.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao1.Location = New System.Drawing.Point(6, 97)
        Me.txtIspJeIzdao1.Name = "txtIspJeIzdao1"
        Me.txtIspJeIzdao1.ReadOnly = True
        Me.txtIspJeIzdao1.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao1.TabIndex = 1
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Location = New System.Drawing.Point(6, 44)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.Location = New System.Drawing.Point(6, 190)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(156, 16)
        Me.Label38.TabIndex = 52
        Me.Label38.Tag = "Datum izdavanja isprave"
        Me.Label38.Text = "Datum izdavanja isprave"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 134)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 16)
        Me.Label39.TabIndex = 51
        Me.Label39.Tag = "Broj isprave"
        Me.Label39.Text = "Broj isprave"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 16)
        Me.Label40.TabIndex = 50
        Me.Label40.Tag = "Ispravu je izdao"
        Me.Label40.Text = "Ispravu je izdao"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(394, 16)
        Me.Label41.TabIndex = 49
        Me.Label41.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label41.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbProPreMjera
        '
        Me.gbProPreMjera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbProPreMjera.Controls.Add(Me.txtDatIzdIsprave2)
        Me.gbProPreMjera.Controls.Add(Me.txtBrojIsprave2)
        Me.gbProPreMjera.Controls.Add(Me.txtIspJeIzdao2)
        Me.gbProPreMjera.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2)
        Me.gbProPreMjera.Controls.Add(Me.Label42)
        Me.gbProPreMjera.Controls.Add(Me.Label43)
        Me.gbProPreMjera.Controls.Add(Me.Label44)
        Me.gbProPreMjera.Controls.Add(Me.Label45)
        Me.gbProPreMjera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbProPreMjera.Location = New System.Drawing.Point(12, 393)
        Me.gbProPreMjera.Name = "gbProPreMjera"
        Me.gbProPreMjera.Size = New System.Drawing.Size(431, 267)
        Me.gbProPreMjera.TabIndex = 2
        Me.gbProPreMjera.TabStop = False
        Me.gbProPreMjera.Text = "Provedba preventivnih mjera zaštite od požara, gašenje požara i spašavanje ljudi i" & _
            " imovine ugroženih požarom"
        Me.gbProPreMjera.Visible = False
        '
        'txtDatIzdIsprave2
        '
        Me.txtDatIzdIsprave2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave2.Location = New System.Drawing.Point(168, 212)
        Me.txtDatIzdIsprave2.Name = "txtDatIzdIsprave2"
        Me.txtDatIzdIsprave2.ReadOnly = True
        Me.txtDatIzdIsprave2.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave2.TabIndex = 3
        '
        'txtBrojIsprave2
        '
        Me.txtBrojIsprave2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave2.Location = New System.Drawing.Point(6, 178)
        Me.txtBrojIsprave2.Name = "txtBrojIsprave2"
        Me.txtBrojIsprave2.ReadOnly = True
        Me.txtBrojIsprave2.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave2.TabIndex = 2
        '
        'txtIspJeIzdao2
        '
        Me.txtIspJeIzdao2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao2.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao2.Location = New System.Drawing.Point(6, 122)
        Me.txtIspJeIzdao2.Name = "txtIspJeIzdao2"
        Me.txtIspJeIzdao2.ReadOnly = True
        Me.txtIspJeIzdao2.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao2.TabIndex = 1
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Location = New System.Drawing.Point(6, 66)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.Location = New System.Drawing.Point(6, 215)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(156, 16)
        Me.Label42.TabIndex = 60
        Me.Label42.Tag = "Datum izdavanja isprave"
        Me.Label42.Text = "Datum izdavanja isprave"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.Location = New System.Drawing.Point(6, 159)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 16)
        Me.Label43.TabIndex = 59
        Me.Label43.Tag = "Broj isprave"
        Me.Label43.Text = "Broj isprave"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 103)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 16)
        Me.Label44.TabIndex = 58
        Me.Label44.Tag = "Ispravu je izdao"
        Me.Label44.Text = "Ispravu je izdao"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 47)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(394, 16)
        Me.Label45.TabIndex = 57
        Me.Label45.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label45.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 78)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(394, 16)
        Me.Label49.TabIndex = 65
        Me.Label49.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label49.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.Location = New System.Drawing.Point(6, 134)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(102, 16)
        Me.Label48.TabIndex = 66
        Me.Label48.Tag = "Ispravu je izdao"
        Me.Label48.Text = "Ispravu je izdao"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 190)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 16)
        Me.Label47.TabIndex = 67
        Me.Label47.Tag = "Broj isprave"
        Me.Label47.Text = "Broj isprave"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 246)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(156, 16)
        Me.Label46.TabIndex = 68
        Me.Label46.Tag = "Datum izdavanja isprave"
        Me.Label46.Text = "Datum izdavanja isprave"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Location = New System.Drawing.Point(6, 97)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.TabIndex = 2
        '
        'txtIspJeIzdao3
        '
        Me.txtIspJeIzdao3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao3.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao3.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao3.Location = New System.Drawing.Point(6, 153)
        Me.txtIspJeIzdao3.Name = "txtIspJeIzdao3"
        Me.txtIspJeIzdao3.ReadOnly = True
        Me.txtIspJeIzdao3.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao3.TabIndex = 3
        '
        'txtBrojIsprave3
        '
        Me.txtBrojIsprave3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave3.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave3.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave3.Location = New System.Drawing.Point(6, 209)
        Me.txtBrojIsprave3.Name = "txtBrojIsprave3"
        Me.txtBrojIsprave3.ReadOnly = True
        Me.txtBrojIsprave3.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave3.TabIndex = 4
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 38)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(88, 16)
        Me.Label50.TabIndex = 71
        Me.Label50.Tag = "Ovlaštenik je:"
        Me.Label50.Text = "Ovlaštenik je:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbNeposredni
        '
        Me.rbNeposredni.AutoSize = True
        Me.rbNeposredni.Enabled = False
        Me.rbNeposredni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbNeposredni.Location = New System.Drawing.Point(100, 36)
        Me.rbNeposredni.Name = "rbNeposredni"
        Me.rbNeposredni.Size = New System.Drawing.Size(94, 20)
        Me.rbNeposredni.TabIndex = 0
        Me.rbNeposredni.Tag = "neposredni"
        Me.rbNeposredni.Text = "neposredni"
        Me.rbNeposredni.UseVisualStyleBackColor = True
        '
        'rbPosIliOvlastenik
        '
        Me.rbPosIliOvlastenik.AutoSize = True
        Me.rbPosIliOvlastenik.Enabled = False
        Me.rbPosIliOvlastenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPosIliOvlastenik.Location = New System.Drawing.Point(200, 36)
        Me.rbPosIliOvlastenik.Name = "rbPosIliOvlastenik"
        Me.rbPosIliOvlastenik.Size = New System.Drawing.Size(174, 20)
        Me.rbPosIliOvlastenik.TabIndex = 1
        Me.rbPosIliOvlastenik.Tag = "poslodavac ili ovlaš."
        Me.rbPosIliOvlastenik.Text = "poslodavac ili ovlaštenik"
        Me.rbPosIliOvlastenik.UseVisualStyleBackColor = True
        '
        'gbOvlastenik
        '
        Me.gbOvlastenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbOvlastenik.Controls.Add(Me.txtDatIzdIsprave3)
        Me.gbOvlastenik.Controls.Add(Me.rbPosIliOvlastenik)
        Me.gbOvlastenik.Controls.Add(Me.rbNeposredni)
        Me.gbOvlastenik.Controls.Add(Me.Label50)
        Me.gbOvlastenik.Controls.Add(Me.txtBrojIsprave3)
        Me.gbOvlastenik.Controls.Add(Me.txtIspJeIzdao3)
        Me.gbOvlastenik.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3)
        Me.gbOvlastenik.Controls.Add(Me.Label46)
        Me.gbOvlastenik.Controls.Add(Me.Label47)
        Me.gbOvlastenik.Controls.Add(Me.Label48)
        Me.gbOvlastenik.Controls.Add(Me.Label49)
        Me.gbOvlastenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbOvlastenik.Location = New System.Drawing.Point(53, 365)
        Me.gbOvlastenik.Name = "gbOvlastenik"
        Me.gbOvlastenik.Size = New System.Drawing.Size(431, 300)
        Me.gbOvlastenik.TabIndex = 3
        Me.gbOvlastenik.TabStop = False
        Me.gbOvlastenik.Text = "Ovlaštenik za zaštitu na radu"
        Me.gbOvlastenik.Visible = False
        '
        'txtDatIzdIsprave3
        '
        Me.txtDatIzdIsprave3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave3.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave3.Location = New System.Drawing.Point(168, 243)
        Me.txtDatIzdIsprave3.Name = "txtDatIzdIsprave3"
        Me.txtDatIzdIsprave3.ReadOnly = True
        Me.txtDatIzdIsprave3.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave3.TabIndex = 5
        '
        'gbPovjerenik
        '
        Me.gbPovjerenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPovjerenik.Controls.Add(Me.txtDatIzdIsprave4)
        Me.gbPovjerenik.Controls.Add(Me.txtBrojIsprave4)
        Me.gbPovjerenik.Controls.Add(Me.txtIspJeIzdao4)
        Me.gbPovjerenik.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4)
        Me.gbPovjerenik.Controls.Add(Me.Label51)
        Me.gbPovjerenik.Controls.Add(Me.Label52)
        Me.gbPovjerenik.Controls.Add(Me.Label53)
        Me.gbPovjerenik.Controls.Add(Me.Label54)
        Me.gbPovjerenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbPovjerenik.Location = New System.Drawing.Point(449, 440)
        Me.gbPovjerenik.Name = "gbPovjerenik"
        Me.gbPovjerenik.Size = New System.Drawing.Size(431, 245)
        Me.gbPovjerenik.TabIndex = 5
        Me.gbPovjerenik.TabStop = False
        Me.gbPovjerenik.Text = "Povjerenik za zaštitu na radu"
        Me.gbPovjerenik.Visible = False
        '
        'txtDatIzdIsprave4
        '
        Me.txtDatIzdIsprave4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave4.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave4.Location = New System.Drawing.Point(168, 187)
        Me.txtDatIzdIsprave4.Name = "txtDatIzdIsprave4"
        Me.txtDatIzdIsprave4.ReadOnly = True
        Me.txtDatIzdIsprave4.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave4.TabIndex = 3
        '
        'txtBrojIsprave4
        '
        Me.txtBrojIsprave4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave4.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave4.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave4.Location = New System.Drawing.Point(6, 153)
        Me.txtBrojIsprave4.Name = "txtBrojIsprave4"
        Me.txtBrojIsprave4.ReadOnly = True
        Me.txtBrojIsprave4.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave4.TabIndex = 2
        '
        'txtIspJeIzdao4
        '
        Me.txtIspJeIzdao4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao4.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao4.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao4.Location = New System.Drawing.Point(6, 97)
        Me.txtIspJeIzdao4.Name = "txtIspJeIzdao4"
        Me.txtIspJeIzdao4.ReadOnly = True
        Me.txtIspJeIzdao4.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao4.TabIndex = 1
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Location = New System.Drawing.Point(6, 44)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.Location = New System.Drawing.Point(6, 190)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(156, 16)
        Me.Label51.TabIndex = 68
        Me.Label51.Tag = "Datum izdavanja isprave"
        Me.Label51.Text = "Datum izdavanja isprave"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 134)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 16)
        Me.Label52.TabIndex = 67
        Me.Label52.Tag = "Broj isprave"
        Me.Label52.Text = "Broj isprave"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 78)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(102, 16)
        Me.Label53.TabIndex = 66
        Me.Label53.Tag = "Ispravu je izdao"
        Me.Label53.Text = "Ispravu je izdao"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label54.Location = New System.Drawing.Point(6, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(394, 16)
        Me.Label54.TabIndex = 65
        Me.Label54.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label54.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbStrOsposobljavanje
        '
        Me.gbStrOsposobljavanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbStrOsposobljavanje.Controls.Add(Me.txtDatIzdIsprave5)
        Me.gbStrOsposobljavanje.Controls.Add(Me.Label2)
        Me.gbStrOsposobljavanje.Controls.Add(Me.butAddStrOsposobljavanje)
        Me.gbStrOsposobljavanje.Controls.Add(Me.butDelStrOsposobljavanje)
        Me.gbStrOsposobljavanje.Controls.Add(Me.cmbStrOsposobljavanja)
        Me.gbStrOsposobljavanje.Controls.Add(Me.txtBrojIsprave5)
        Me.gbStrOsposobljavanje.Controls.Add(Me.txtIspJeIzdao5)
        Me.gbStrOsposobljavanje.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5)
        Me.gbStrOsposobljavanje.Controls.Add(Me.Label55)
        Me.gbStrOsposobljavanje.Controls.Add(Me.Label56)
        Me.gbStrOsposobljavanje.Controls.Add(Me.Label57)
        Me.gbStrOsposobljavanje.Controls.Add(Me.Label58)
        Me.gbStrOsposobljavanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbStrOsposobljavanje.Location = New System.Drawing.Point(449, 114)
        Me.gbStrOsposobljavanje.Name = "gbStrOsposobljavanje"
        Me.gbStrOsposobljavanje.Size = New System.Drawing.Size(431, 315)
        Me.gbStrOsposobljavanje.TabIndex = 4
        Me.gbStrOsposobljavanje.TabStop = False
        Me.gbStrOsposobljavanje.Text = "Stručno osposobljavanje"
        Me.gbStrOsposobljavanje.Visible = False
        '
        'txtDatIzdIsprave5
        '
        Me.txtDatIzdIsprave5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave5.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave5.Location = New System.Drawing.Point(168, 263)
        Me.txtDatIzdIsprave5.Name = "txtDatIzdIsprave5"
        Me.txtDatIzdIsprave5.ReadOnly = True
        Me.txtDatIzdIsprave5.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave5.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 16)
        Me.Label2.TabIndex = 82
        Me.Label2.Tag = ""
        Me.Label2.Text = "Naziv programa osposobljavanja"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAddStrOsposobljavanje
        '
        Me.butAddStrOsposobljavanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddStrOsposobljavanje.Enabled = False
        Me.butAddStrOsposobljavanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddStrOsposobljavanje.Location = New System.Drawing.Point(259, 55)
        Me.butAddStrOsposobljavanje.Name = "butAddStrOsposobljavanje"
        Me.butAddStrOsposobljavanje.Size = New System.Drawing.Size(80, 24)
        Me.butAddStrOsposobljavanje.TabIndex = 1
        Me.butAddStrOsposobljavanje.TabStop = False
        Me.butAddStrOsposobljavanje.Text = "Dodaj"
        Me.butAddStrOsposobljavanje.UseVisualStyleBackColor = True
        '
        'butDelStrOsposobljavanje
        '
        Me.butDelStrOsposobljavanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelStrOsposobljavanje.Enabled = False
        Me.butDelStrOsposobljavanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDelStrOsposobljavanje.Location = New System.Drawing.Point(345, 55)
        Me.butDelStrOsposobljavanje.Name = "butDelStrOsposobljavanje"
        Me.butDelStrOsposobljavanje.Size = New System.Drawing.Size(80, 24)
        Me.butDelStrOsposobljavanje.TabIndex = 2
        Me.butDelStrOsposobljavanje.TabStop = False
        Me.butDelStrOsposobljavanje.Text = "Obriši"
        Me.butDelStrOsposobljavanje.UseVisualStyleBackColor = True
        '
        'cmbStrOsposobljavanja
        '
        Me.cmbStrOsposobljavanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbStrOsposobljavanja.Enabled = False
        Me.cmbStrOsposobljavanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbStrOsposobljavanja.FormattingEnabled = True
        Me.cmbStrOsposobljavanja.Location = New System.Drawing.Point(6, 55)
        Me.cmbStrOsposobljavanja.Name = "cmbStrOsposobljavanja"
        Me.cmbStrOsposobljavanja.Size = New System.Drawing.Size(247, 24)
        Me.cmbStrOsposobljavanja.TabIndex = 0
        '
        'txtBrojIsprave5
        '
        Me.txtBrojIsprave5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave5.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave5.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave5.Location = New System.Drawing.Point(6, 229)
        Me.txtBrojIsprave5.Name = "txtBrojIsprave5"
        Me.txtBrojIsprave5.ReadOnly = True
        Me.txtBrojIsprave5.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave5.TabIndex = 5
        '
        'txtIspJeIzdao5
        '
        Me.txtIspJeIzdao5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao5.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao5.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao5.Location = New System.Drawing.Point(6, 173)
        Me.txtIspJeIzdao5.Name = "txtIspJeIzdao5"
        Me.txtIspJeIzdao5.ReadOnly = True
        Me.txtIspJeIzdao5.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao5.TabIndex = 4
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Location = New System.Drawing.Point(6, 117)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.TabIndex = 3
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label55.Location = New System.Drawing.Point(6, 266)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(156, 16)
        Me.Label55.TabIndex = 76
        Me.Label55.Tag = "Datum izdavanja isprave"
        Me.Label55.Text = "Datum izdavanja isprave"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 210)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(80, 16)
        Me.Label56.TabIndex = 75
        Me.Label56.Tag = "Broj isprave"
        Me.Label56.Text = "Broj isprave"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 154)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(102, 16)
        Me.Label57.TabIndex = 74
        Me.Label57.Tag = "Ispravu je izdao"
        Me.Label57.Text = "Ispravu je izdao"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 98)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(394, 16)
        Me.Label58.TabIndex = 73
        Me.Label58.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label58.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbZaProEvaISpasavanja
        '
        Me.gbZaProEvaISpasavanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.txtDatIzdIsprave6)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.txtBrojIsprave6)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.txtIspJeIzdao6)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.Label3)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.Label4)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.Label5)
        Me.gbZaProEvaISpasavanja.Controls.Add(Me.Label6)
        Me.gbZaProEvaISpasavanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbZaProEvaISpasavanja.Location = New System.Drawing.Point(12, 114)
        Me.gbZaProEvaISpasavanja.Name = "gbZaProEvaISpasavanja"
        Me.gbZaProEvaISpasavanja.Size = New System.Drawing.Size(431, 245)
        Me.gbZaProEvaISpasavanja.TabIndex = 6
        Me.gbZaProEvaISpasavanja.TabStop = False
        Me.gbZaProEvaISpasavanja.Text = "Za provođenje evakuacije i spašavanja"
        Me.gbZaProEvaISpasavanja.Visible = False
        '
        'txtDatIzdIsprave6
        '
        Me.txtDatIzdIsprave6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave6.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave6.Location = New System.Drawing.Point(168, 187)
        Me.txtDatIzdIsprave6.Name = "txtDatIzdIsprave6"
        Me.txtDatIzdIsprave6.ReadOnly = True
        Me.txtDatIzdIsprave6.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave6.TabIndex = 4
        '
        'txtBrojIsprave6
        '
        Me.txtBrojIsprave6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave6.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave6.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave6.Location = New System.Drawing.Point(6, 153)
        Me.txtBrojIsprave6.Name = "txtBrojIsprave6"
        Me.txtBrojIsprave6.ReadOnly = True
        Me.txtBrojIsprave6.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave6.TabIndex = 3
        '
        'txtIspJeIzdao6
        '
        Me.txtIspJeIzdao6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao6.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao6.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao6.Location = New System.Drawing.Point(6, 97)
        Me.txtIspJeIzdao6.Name = "txtIspJeIzdao6"
        Me.txtIspJeIzdao6.ReadOnly = True
        Me.txtIspJeIzdao6.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao6.TabIndex = 2
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Location = New System.Drawing.Point(6, 44)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 16)
        Me.Label3.TabIndex = 76
        Me.Label3.Tag = "Datum izdavanja isprave"
        Me.Label3.Text = "Datum izdavanja isprave"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 75
        Me.Label4.Tag = "Broj isprave"
        Me.Label4.Text = "Broj isprave"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 16)
        Me.Label5.TabIndex = 74
        Me.Label5.Tag = "Ispravu je izdao"
        Me.Label5.Text = "Ispravu je izdao"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(394, 16)
        Me.Label6.TabIndex = 73
        Me.Label6.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label6.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbZaUtvAlkRadNaRadu
        '
        Me.gbZaUtvAlkRadNaRadu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.txtDatIzdIsprave7)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.txtBrojIsprave7)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.txtIspJeIzdao7)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.Label7)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.Label8)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.Label9)
        Me.gbZaUtvAlkRadNaRadu.Controls.Add(Me.Label10)
        Me.gbZaUtvAlkRadNaRadu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbZaUtvAlkRadNaRadu.Location = New System.Drawing.Point(449, 697)
        Me.gbZaUtvAlkRadNaRadu.Name = "gbZaUtvAlkRadNaRadu"
        Me.gbZaUtvAlkRadNaRadu.Size = New System.Drawing.Size(431, 245)
        Me.gbZaUtvAlkRadNaRadu.TabIndex = 7
        Me.gbZaUtvAlkRadNaRadu.TabStop = False
        Me.gbZaUtvAlkRadNaRadu.Text = "Za utvrđivanje alkoholiziranosti radnika na radu"
        Me.gbZaUtvAlkRadNaRadu.Visible = False
        '
        'txtDatIzdIsprave7
        '
        Me.txtDatIzdIsprave7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatIzdIsprave7.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatIzdIsprave7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatIzdIsprave7.Location = New System.Drawing.Point(168, 187)
        Me.txtDatIzdIsprave7.Name = "txtDatIzdIsprave7"
        Me.txtDatIzdIsprave7.ReadOnly = True
        Me.txtDatIzdIsprave7.Size = New System.Drawing.Size(96, 22)
        Me.txtDatIzdIsprave7.TabIndex = 4
        '
        'txtBrojIsprave7
        '
        Me.txtBrojIsprave7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIsprave7.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIsprave7.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIsprave7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave7.Location = New System.Drawing.Point(6, 153)
        Me.txtBrojIsprave7.Name = "txtBrojIsprave7"
        Me.txtBrojIsprave7.ReadOnly = True
        Me.txtBrojIsprave7.Size = New System.Drawing.Size(419, 22)
        Me.txtBrojIsprave7.TabIndex = 3
        '
        'txtIspJeIzdao7
        '
        Me.txtIspJeIzdao7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIspJeIzdao7.BackColor = System.Drawing.SystemColors.Window
        Me.txtIspJeIzdao7.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIspJeIzdao7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIspJeIzdao7.Location = New System.Drawing.Point(6, 97)
        Me.txtIspJeIzdao7.Name = "txtIspJeIzdao7"
        Me.txtIspJeIzdao7.ReadOnly = True
        Me.txtIspJeIzdao7.Size = New System.Drawing.Size(419, 22)
        Me.txtIspJeIzdao7.TabIndex = 2
        '
        'txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7
        '
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Location = New System.Drawing.Point(6, 44)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Name = "txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7"
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.ReadOnly = True
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Size = New System.Drawing.Size(419, 22)
        Me.txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 16)
        Me.Label7.TabIndex = 76
        Me.Label7.Tag = "Datum izdavanja isprave"
        Me.Label7.Text = "Datum izdavanja isprave"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 75
        Me.Label8.Tag = "Broj isprave"
        Me.Label8.Text = "Broj isprave"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 16)
        Me.Label9.TabIndex = 74
        Me.Label9.Tag = "Ispravu je izdao"
        Me.Label9.Text = "Ispravu je izdao"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(394, 16)
        Me.Label10.TabIndex = 73
        Me.Label10.Tag = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label10.Text = "Naziv isprave na osnovu koje je vidljivo da je radnik osposobljen"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.cmbOstOsposobljavanja)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(868, 45)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        '
        'cmbOstOsposobljavanja
        '
        Me.cmbOstOsposobljavanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOstOsposobljavanja.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOstOsposobljavanja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOstOsposobljavanja.FormattingEnabled = True
        Me.cmbOstOsposobljavanja.Items.AddRange(New Object() {"Pružanje prve pomoći", "Provedba preventivnih mjera zaštite od požara, gašenje požara i spašavanje ljudi i imovine ugroženih požarom", "Ovlaštenik za zaštitu na radu", "Povjerenik za zaštitu na radu", "Stručno osposobljavanje", "Za provođenje evakuacije i spašavanja", "Za utvrđivanje alkoholiziranosti radnika na radu"})
        Me.cmbOstOsposobljavanja.Location = New System.Drawing.Point(6, 15)
        Me.cmbOstOsposobljavanja.Name = "cmbOstOsposobljavanja"
        Me.cmbOstOsposobljavanja.Size = New System.Drawing.Size(856, 24)
        Me.cmbOstOsposobljavanja.TabIndex = 4
        Me.cmbOstOsposobljavanja.TabStop = False
        Me.cmbOstOsposobljavanja.Text = "Izaberi osposobljavanje..."
        '
        'frmPodOOstOsposobljavanjima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(892, 913)
        Me.Controls.Add(Me.gbZaProEvaISpasavanja)
        Me.Controls.Add(Me.gbPruPrvePomoci)
        Me.Controls.Add(Me.gbPovjerenik)
        Me.Controls.Add(Me.gbZaUtvAlkRadNaRadu)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.gbStrOsposobljavanje)
        Me.Controls.Add(Me.gbOvlastenik)
        Me.Controls.Add(Me.gbProPreMjera)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPodOOstOsposobljavanjima"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Radnici/PodOOstOsposobljavanjima"
        Me.Text = "Podaci o ostalim osposobljavanjima"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbPruPrvePomoci.ResumeLayout(False)
        Me.gbPruPrvePomoci.PerformLayout()
        Me.gbProPreMjera.ResumeLayout(False)
        Me.gbProPreMjera.PerformLayout()
        Me.gbOvlastenik.ResumeLayout(False)
        Me.gbOvlastenik.PerformLayout()
        Me.gbPovjerenik.ResumeLayout(False)
        Me.gbPovjerenik.PerformLayout()
        Me.gbStrOsposobljavanje.ResumeLayout(False)
        Me.gbStrOsposobljavanje.PerformLayout()
        Me.gbZaProEvaISpasavanja.ResumeLayout(False)
        Me.gbZaProEvaISpasavanja.PerformLayout()
        Me.gbZaUtvAlkRadNaRadu.ResumeLayout(False)
        Me.gbZaUtvAlkRadNaRadu.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents gbPruPrvePomoci As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents gbProPreMjera As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBrojIsprave3 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents rbNeposredni As System.Windows.Forms.RadioButton
    Friend WithEvents rbPosIliOvlastenik As System.Windows.Forms.RadioButton
    Friend WithEvents gbOvlastenik As System.Windows.Forms.GroupBox
    Friend WithEvents gbPovjerenik As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents gbStrOsposobljavanje As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
End Class
