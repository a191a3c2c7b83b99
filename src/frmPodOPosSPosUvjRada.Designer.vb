<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodOPosSPosUvjRada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodOPosSPosUvjRada))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEK2 = New System.Windows.Forms.TextBox
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada = New System.Windows.Forms.TextBox
        Me.txtPosJeSPosUvjRadaPrema = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDobZivota = New System.Windows.Forms.TextBox
        Me.txtSpol = New System.Windows.Forms.TextBox
        Me.txtPsiSposobnost = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtZdrStanje = New System.Windows.Forms.TextBox
        Me.txtStrSposobnost = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika = New System.Windows.Forms.ComboBox
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = New System.Windows.Forms.TextBox
        Me.butObrSvjedodzbu = New System.Windows.Forms.Button
        Me.butDodSvjedodzbu = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbSvjOZdrSposobnosti = New System.Windows.Forms.ComboBox
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju = New System.Windows.Forms.Button
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtBrojIDatSvjOZdrSpoRadnika = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 45)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(497, 14)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 30
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.BackColor = System.Drawing.SystemColors.Control
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(325, 14)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(411, 14)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 2
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 0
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
        Me.GroupBox2.Controls.Add(Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtEK2)
        Me.GroupBox2.Controls.Add(Me.txtDatKadaJeRadPocObaPosSPosUvjRada)
        Me.GroupBox2.Controls.Add(Me.txtPosJeSPosUvjRadaPrema)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(583, 191)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
        '
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Enabled = False
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.FormattingEnabled = True
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Location = New System.Drawing.Point(6, 123)
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Name = "cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden"
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Size = New System.Drawing.Size(571, 21)
        Me.cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(385, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "Evidencijski broj radnika"
        Me.Label3.Text = "Evidencijski broj"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEK2
        '
        Me.txtEK2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEK2.Cursor = System.Windows.Forms.Cursors.No
        Me.txtEK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEK2.Location = New System.Drawing.Point(497, 19)
        Me.txtEK2.Name = "txtEK2"
        Me.txtEK2.ReadOnly = True
        Me.txtEK2.Size = New System.Drawing.Size(80, 22)
        Me.txtEK2.TabIndex = 0
        Me.txtEK2.TabStop = False
        '
        'txtDatKadaJeRadPocObaPosSPosUvjRada
        '
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Location = New System.Drawing.Point(451, 162)
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Name = "txtDatKadaJeRadPocObaPosSPosUvjRada"
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.ReadOnly = True
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.Size = New System.Drawing.Size(126, 22)
        Me.txtDatKadaJeRadPocObaPosSPosUvjRada.TabIndex = 3
        '
        'txtPosJeSPosUvjRadaPrema
        '
        Me.txtPosJeSPosUvjRadaPrema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosJeSPosUvjRadaPrema.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosJeSPosUvjRadaPrema.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPosJeSPosUvjRadaPrema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPosJeSPosUvjRadaPrema.Location = New System.Drawing.Point(6, 63)
        Me.txtPosJeSPosUvjRadaPrema.Name = "txtPosJeSPosUvjRadaPrema"
        Me.txtPosJeSPosUvjRadaPrema.ReadOnly = True
        Me.txtPosJeSPosUvjRadaPrema.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtPosJeSPosUvjRadaPrema.Size = New System.Drawing.Size(571, 22)
        Me.txtPosJeSPosUvjRadaPrema.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = ""
        Me.Label2.Text = "Posao je s posebnim uvjetima rada prema:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(446, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Tag = "Datum kada je radnik počeo obavljati poslove s posebnim uvjetima rada  "
        Me.Label21.Text = "Datum kada je radnik počeo obavljati poslove s posebnim uvjetima rada  "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(553, 32)
        Me.Label28.TabIndex = 1
        Me.Label28.Tag = "Podaci o vrstama i opsegu opasnosti koji proizlaze iz poslova i zadataka s posebn" & _
            "im uvjetima rada na koje je radnik raspoređen"
        Me.Label28.Text = "Podaci o vrstama i opsegu opasnosti koji proizlaze iz poslova i zadataka s posebn" & _
            "im uvjetima rada na koje je radnik raspoređen"
        '
        'txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
        '
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.BackColor = System.Drawing.SystemColors.Window
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Location = New System.Drawing.Point(12, 246)
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Multiline = True
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Name = "txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden"
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.ReadOnly = True
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Size = New System.Drawing.Size(571, 33)
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.TabIndex = 2
        Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtDobZivota)
        Me.GroupBox3.Controls.Add(Me.txtSpol)
        Me.GroupBox3.Controls.Add(Me.txtPsiSposobnost)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.txtZdrStanje)
        Me.GroupBox3.Controls.Add(Me.txtStrSposobnost)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 260)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(583, 211)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        Me.GroupBox3.Text = "Posebni uvjeti"
        '
        'txtDobZivota
        '
        Me.txtDobZivota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDobZivota.BackColor = System.Drawing.SystemColors.Window
        Me.txtDobZivota.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDobZivota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDobZivota.Location = New System.Drawing.Point(145, 25)
        Me.txtDobZivota.Name = "txtDobZivota"
        Me.txtDobZivota.ReadOnly = True
        Me.txtDobZivota.Size = New System.Drawing.Size(432, 22)
        Me.txtDobZivota.TabIndex = 0
        '
        'txtSpol
        '
        Me.txtSpol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpol.BackColor = System.Drawing.SystemColors.Window
        Me.txtSpol.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSpol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSpol.Location = New System.Drawing.Point(145, 53)
        Me.txtSpol.Multiline = True
        Me.txtSpol.Name = "txtSpol"
        Me.txtSpol.ReadOnly = True
        Me.txtSpol.Size = New System.Drawing.Size(432, 33)
        Me.txtSpol.TabIndex = 1
        '
        'txtPsiSposobnost
        '
        Me.txtPsiSposobnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPsiSposobnost.BackColor = System.Drawing.SystemColors.Window
        Me.txtPsiSposobnost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPsiSposobnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPsiSposobnost.Location = New System.Drawing.Point(145, 170)
        Me.txtPsiSposobnost.Multiline = True
        Me.txtPsiSposobnost.Name = "txtPsiSposobnost"
        Me.txtPsiSposobnost.ReadOnly = True
        Me.txtPsiSposobnost.Size = New System.Drawing.Size(432, 33)
        Me.txtPsiSposobnost.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 173)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(133, 16)
        Me.Label29.TabIndex = 5
        Me.Label29.Tag = "Psihofiziološka i psihička sposobnost"
        Me.Label29.Text = "Psihička sposobnost"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZdrStanje
        '
        Me.txtZdrStanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZdrStanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtZdrStanje.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZdrStanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZdrStanje.Location = New System.Drawing.Point(145, 131)
        Me.txtZdrStanje.Multiline = True
        Me.txtZdrStanje.Name = "txtZdrStanje"
        Me.txtZdrStanje.ReadOnly = True
        Me.txtZdrStanje.Size = New System.Drawing.Size(432, 33)
        Me.txtZdrStanje.TabIndex = 3
        '
        'txtStrSposobnost
        '
        Me.txtStrSposobnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrSposobnost.BackColor = System.Drawing.SystemColors.Window
        Me.txtStrSposobnost.Cursor = System.Windows.Forms.Cursors.No
        Me.txtStrSposobnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStrSposobnost.Location = New System.Drawing.Point(145, 92)
        Me.txtStrSposobnost.Multiline = True
        Me.txtStrSposobnost.Name = "txtStrSposobnost"
        Me.txtStrSposobnost.ReadOnly = True
        Me.txtStrSposobnost.Size = New System.Drawing.Size(432, 33)
        Me.txtStrSposobnost.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 134)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(122, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Tag = "Zdravstveno, tjelesno ili psihičko stanje"
        Me.Label30.Text = "Zdravstveno stanje"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 95)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Tag = "Stručna sposobnost"
        Me.Label31.Text = "Stručna sposobnost"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 16)
        Me.Label32.TabIndex = 1
        Me.Label32.Tag = "Spol"
        Me.Label32.Text = "Spol"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 0
        Me.Label33.Tag = "Dob života"
        Me.Label33.Text = "Dob života"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika)
        Me.GroupBox4.Controls.Add(Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika)
        Me.GroupBox4.Controls.Add(Me.butObrSvjedodzbu)
        Me.GroupBox4.Controls.Add(Me.butDodSvjedodzbu)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.cmbSvjOZdrSposobnosti)
        Me.GroupBox4.Controls.Add(Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju)
        Me.GroupBox4.Controls.Add(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.txtBrojIDatSvjOZdrSpoRadnika)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 477)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(583, 250)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
        '
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = System.Windows.Forms.Cursors.No
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Enabled = False
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.FormattingEnabled = True
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Location = New System.Drawing.Point(6, 98)
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Name = "cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika"
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Size = New System.Drawing.Size(571, 24)
        Me.cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.TabIndex = 1
        '
        'txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika
        '
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Location = New System.Drawing.Point(488, 172)
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Name = "txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika"
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.ReadOnly = True
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.Size = New System.Drawing.Size(89, 22)
        Me.txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika.TabIndex = 5
        '
        'butObrSvjedodzbu
        '
        Me.butObrSvjedodzbu.Enabled = False
        Me.butObrSvjedodzbu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butObrSvjedodzbu.Location = New System.Drawing.Point(517, 21)
        Me.butObrSvjedodzbu.Name = "butObrSvjedodzbu"
        Me.butObrSvjedodzbu.Size = New System.Drawing.Size(60, 23)
        Me.butObrSvjedodzbu.TabIndex = 2
        Me.butObrSvjedodzbu.TabStop = False
        Me.butObrSvjedodzbu.Text = "Obriši"
        Me.butObrSvjedodzbu.UseVisualStyleBackColor = True
        '
        'butDodSvjedodzbu
        '
        Me.butDodSvjedodzbu.Enabled = False
        Me.butDodSvjedodzbu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodSvjedodzbu.Location = New System.Drawing.Point(451, 21)
        Me.butDodSvjedodzbu.Name = "butDodSvjedodzbu"
        Me.butDodSvjedodzbu.Size = New System.Drawing.Size(60, 23)
        Me.butDodSvjedodzbu.TabIndex = 1
        Me.butDodSvjedodzbu.TabStop = False
        Me.butDodSvjedodzbu.Text = "Dodaj"
        Me.butDodSvjedodzbu.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Tag = ""
        Me.Label4.Text = "Svjedodžbe o zdravstvenoj sposobnosti"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSvjOZdrSposobnosti
        '
        Me.cmbSvjOZdrSposobnosti.Enabled = False
        Me.cmbSvjOZdrSposobnosti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSvjOZdrSposobnosti.FormattingEnabled = True
        Me.cmbSvjOZdrSposobnosti.Location = New System.Drawing.Point(354, 21)
        Me.cmbSvjOZdrSposobnosti.Name = "cmbSvjOZdrSposobnosti"
        Me.cmbSvjOZdrSposobnosti.Size = New System.Drawing.Size(88, 24)
        Me.cmbSvjOZdrSposobnosti.TabIndex = 0
        '
        'butAddPreIImeRadKojiJeUpiPodUEvidenciju
        '
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Location = New System.Drawing.Point(297, 220)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Name = "butAddPreIImeRadKojiJeUpiPodUEvidenciju"
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Size = New System.Drawing.Size(280, 24)
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.TabIndex = 7
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.TabStop = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Dodaj/promijeni  rad. koji je upisao podatke"
        '
        'cmbPreIImeRadKojiJeUpiPodUEvidenciju
        '
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.FormattingEnabled = True
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Location = New System.Drawing.Point(6, 220)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Name = "cmbPreIImeRadKojiJeUpiPodUEvidenciju"
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Size = New System.Drawing.Size(285, 24)
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.TabIndex = 6
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju.Text = "Upisani radnici..."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 200)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(351, 16)
        Me.Label35.TabIndex = 3
        Me.Label35.Tag = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label35.Text = "Prezime i ime radnika koji je upisao podatke u evidenciju  "
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 175)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(476, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Tag = "Datum do kada se mora pribaviti nova svjedodžba o zdravstvenoj sposobnosti radnika"
        Me.Label34.Text = "Datum do kada se mora pribaviti nova svjedodžba o zdravstvenoj sposobnosti"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBrojIDatSvjOZdrSpoRadnika
        '
        Me.txtBrojIDatSvjOZdrSpoRadnika.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojIDatSvjOZdrSpoRadnika.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojIDatSvjOZdrSpoRadnika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBrojIDatSvjOZdrSpoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIDatSvjOZdrSpoRadnika.Location = New System.Drawing.Point(6, 144)
        Me.txtBrojIDatSvjOZdrSpoRadnika.Name = "txtBrojIDatSvjOZdrSpoRadnika"
        Me.txtBrojIDatSvjOZdrSpoRadnika.ReadOnly = True
        Me.txtBrojIDatSvjOZdrSpoRadnika.Size = New System.Drawing.Size(571, 22)
        Me.txtBrojIDatSvjOZdrSpoRadnika.TabIndex = 4
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 125)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(367, 16)
        Me.Label37.TabIndex = 1
        Me.Label37.Tag = "Broj i datum svjedodžbe o zdravstvenoj sposobnosti radnika"
        Me.Label37.Text = "Broj i datum svjedodžbe o zdravstvenoj sposobnosti radnika"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika
        '
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.BackColor = System.Drawing.SystemColors.Window
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Location = New System.Drawing.Point(379, 122)
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Name = "txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika"
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.ReadOnly = True
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Size = New System.Drawing.Size(236, 22)
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.TabIndex = 3
        Me.txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika.Visible = False
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 63)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(571, 32)
        Me.Label36.TabIndex = 0
        Me.Label36.Tag = "Zdravstvena ustanova ili ordinacija medicine rada koja je izdala svjedodžbu o zdr" & _
            "avstvenoj sposobnosti radnika"
        Me.Label36.Text = "Zdravstvena ustanova ili ordinacija medicine rada koja je izdala svjedodžbu o zdr" & _
            "avstvenoj sposobnosti radnika"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 20)
        Me.Label50.TabIndex = 75
        Me.Label50.Tag = "EK-2"
        Me.Label50.Text = "EK-2"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPodOPosSPosUvjRada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(607, 740)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(623, 778)
        Me.MinimumSize = New System.Drawing.Size(623, 768)
        Me.Name = "frmPodOPosSPosUvjRada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Radnici/PodOPosSPosUvjRada"
        Me.Text = "Podaci o poslovima s posebnim uvjetima rada - EK-2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPsiSposobnost As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtZdrStanje As System.Windows.Forms.TextBox
    Friend WithEvents txtStrSposobnost As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtBrojIDatSvjOZdrSpoRadnika As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbPreIImeRadKojiJeUpiPodUEvidenciju As System.Windows.Forms.ComboBox
    Friend WithEvents butAddPreIImeRadKojiJeUpiPodUEvidenciju As System.Windows.Forms.Button
    Friend WithEvents txtPosJeSPosUvjRadaPrema As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDatKadaJeRadPocObaPosSPosUvjRada As System.Windows.Forms.TextBox
    Friend WithEvents txtSpol As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEK2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDobZivota As System.Windows.Forms.TextBox
    Friend WithEvents butDodSvjedodzbu As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSvjOZdrSposobnosti As System.Windows.Forms.ComboBox
    Friend WithEvents butObrSvjedodzbu As System.Windows.Forms.Button
    Friend WithEvents txtDatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents cmbPodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
End Class
