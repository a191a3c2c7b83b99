<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDogadaji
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDogadaji))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtIzvRadnik = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtZatZaposlenici = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMjere = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtVoditelj = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOpis = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAdrNadTijela = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNadTijelo = New System.Windows.Forms.TextBox
        Me.txtAdrMjeRada = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSatDogadaja = New System.Windows.Forms.TextBox
        Me.txtDatDogadaja = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbPoginuli = New System.Windows.Forms.RadioButton
        Me.rbOzlijeđeni = New System.Windows.Forms.RadioButton
        Me.butOzljRadDodaj = New System.Windows.Forms.Button
        Me.butOzljRadOBrisi = New System.Windows.Forms.Button
        Me.butOzljRadSpremi = New System.Windows.Forms.Button
        Me.butOzljRadPromijeni = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbOzljRadnici = New System.Windows.Forms.ComboBox
        Me.txtOzljDioTijela = New System.Windows.Forms.TextBox
        Me.txtPriOzljede = New System.Windows.Forms.TextBox
        Me.txtUzrOzljede = New System.Windows.Forms.TextBox
        Me.txtNacNasOzljede = New System.Windows.Forms.TextBox
        Me.txtIzvOzljede = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbOzljDioTijela = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbPriOzljede = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbUzrOzljede = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbNacNasOzljede = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMjeBorNakOzljede = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbIzvOzljede = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtIzvRadnik)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtZatZaposlenici)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtMjere)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtVoditelj)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtOpis)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtAdrNadTijela)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNadTijelo)
        Me.GroupBox1.Controls.Add(Me.txtAdrMjeRada)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSatDogadaja)
        Me.GroupBox1.Controls.Add(Me.txtDatDogadaja)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 432)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtIzvRadnik
        '
        Me.txtIzvRadnik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIzvRadnik.BackColor = System.Drawing.SystemColors.Window
        Me.txtIzvRadnik.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIzvRadnik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIzvRadnik.Location = New System.Drawing.Point(6, 403)
        Me.txtIzvRadnik.Name = "txtIzvRadnik"
        Me.txtIzvRadnik.ReadOnly = True
        Me.txtIzvRadnik.Size = New System.Drawing.Size(584, 22)
        Me.txtIzvRadnik.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 384)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(463, 16)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Prezime, ime i naziv radnog mjesta ovlaštene osobe koja dostavlja obavijest"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 318)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(469, 16)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "Prezime, ime i naziv rad. mj. zaposlenika koji su se zatekli na mjestu događaja"
        '
        'txtZatZaposlenici
        '
        Me.txtZatZaposlenici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZatZaposlenici.BackColor = System.Drawing.SystemColors.Window
        Me.txtZatZaposlenici.Cursor = System.Windows.Forms.Cursors.No
        Me.txtZatZaposlenici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZatZaposlenici.Location = New System.Drawing.Point(6, 337)
        Me.txtZatZaposlenici.Multiline = True
        Me.txtZatZaposlenici.Name = "txtZatZaposlenici"
        Me.txtZatZaposlenici.ReadOnly = True
        Me.txtZatZaposlenici.Size = New System.Drawing.Size(584, 44)
        Me.txtZatZaposlenici.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 252)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(507, 16)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "Opis poduzetih mjera nakon događaja na radu, a radi zaštite života i zdravlja radn" & _
            "ika"
        '
        'txtMjere
        '
        Me.txtMjere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjere.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjere.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjere.Location = New System.Drawing.Point(6, 271)
        Me.txtMjere.Multiline = True
        Me.txtMjere.Name = "txtMjere"
        Me.txtMjere.ReadOnly = True
        Me.txtMjere.Size = New System.Drawing.Size(584, 44)
        Me.txtMjere.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(433, 16)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Prezime, ime i naziv radnog mjesta zaposlenika koji je rukovodio radom"
        '
        'txtVoditelj
        '
        Me.txtVoditelj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoditelj.BackColor = System.Drawing.SystemColors.Window
        Me.txtVoditelj.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVoditelj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVoditelj.Location = New System.Drawing.Point(6, 227)
        Me.txtVoditelj.Name = "txtVoditelj"
        Me.txtVoditelj.ReadOnly = True
        Me.txtVoditelj.Size = New System.Drawing.Size(584, 22)
        Me.txtVoditelj.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 16)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Opis događaja"
        '
        'txtOpis
        '
        Me.txtOpis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpis.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpis.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOpis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpis.Location = New System.Drawing.Point(116, 161)
        Me.txtOpis.Multiline = True
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.ReadOnly = True
        Me.txtOpis.Size = New System.Drawing.Size(474, 44)
        Me.txtOpis.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 16)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Adresa nadležnog tijela"
        '
        'txtAdrNadTijela
        '
        Me.txtAdrNadTijela.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdrNadTijela.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdrNadTijela.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAdrNadTijela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAdrNadTijela.Location = New System.Drawing.Point(181, 77)
        Me.txtAdrNadTijela.Name = "txtAdrNadTijela"
        Me.txtAdrNadTijela.ReadOnly = True
        Me.txtAdrNadTijela.Size = New System.Drawing.Size(409, 22)
        Me.txtAdrNadTijela.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 16)
        Me.Label8.TabIndex = 44
        Me.Label8.Tag = "Evidencijski broj radnika"
        Me.Label8.Text = "Evidencijski broj"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'txtEviBroj
        '
        Me.txtEviBroj.BackColor = System.Drawing.SystemColors.Info
        Me.txtEviBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEviBroj.Location = New System.Drawing.Point(116, 20)
        Me.txtEviBroj.Name = "txtEviBroj"
        Me.txtEviBroj.ReadOnly = True
        Me.txtEviBroj.Size = New System.Drawing.Size(72, 22)
        Me.txtEviBroj.TabIndex = 43
        Me.txtEviBroj.TabStop = False
        Me.txtEviBroj.Visible = False
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(252, 19)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(80, 24)
        Me.butDodaj.TabIndex = 1
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Dodaj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(510, 19)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 4
        Me.butOdustani.TabStop = False
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(424, 19)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 3
        Me.butSpremi.TabStop = False
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(338, 19)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 2
        Me.butPromijeni.TabStop = False
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 16)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Nadležno tijelo insp. rada"
        '
        'txtNadTijelo
        '
        Me.txtNadTijelo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNadTijelo.BackColor = System.Drawing.SystemColors.Window
        Me.txtNadTijelo.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNadTijelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNadTijelo.Location = New System.Drawing.Point(181, 49)
        Me.txtNadTijelo.Name = "txtNadTijelo"
        Me.txtNadTijelo.ReadOnly = True
        Me.txtNadTijelo.Size = New System.Drawing.Size(409, 22)
        Me.txtNadTijelo.TabIndex = 0
        '
        'txtAdrMjeRada
        '
        Me.txtAdrMjeRada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdrMjeRada.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdrMjeRada.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAdrMjeRada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAdrMjeRada.Location = New System.Drawing.Point(247, 105)
        Me.txtAdrMjeRada.Name = "txtAdrMjeRada"
        Me.txtAdrMjeRada.ReadOnly = True
        Me.txtAdrMjeRada.Size = New System.Drawing.Size(343, 22)
        Me.txtAdrMjeRada.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Mjesto, adresa i oznaka mjesta rada"
        '
        'txtSatDogadaja
        '
        Me.txtSatDogadaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSatDogadaja.BackColor = System.Drawing.SystemColors.Window
        Me.txtSatDogadaja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtSatDogadaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSatDogadaja.Location = New System.Drawing.Point(313, 133)
        Me.txtSatDogadaja.Name = "txtSatDogadaja"
        Me.txtSatDogadaja.ReadOnly = True
        Me.txtSatDogadaja.Size = New System.Drawing.Size(60, 22)
        Me.txtSatDogadaja.TabIndex = 4
        '
        'txtDatDogadaja
        '
        Me.txtDatDogadaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatDogadaja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatDogadaja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatDogadaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatDogadaja.Location = New System.Drawing.Point(247, 133)
        Me.txtDatDogadaja.Name = "txtDatDogadaja"
        Me.txtDatDogadaja.ReadOnly = True
        Me.txtDatDogadaja.Size = New System.Drawing.Size(60, 22)
        Me.txtDatDogadaja.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Datum i sat događaja"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.rbPoginuli)
        Me.GroupBox2.Controls.Add(Me.rbOzlijeđeni)
        Me.GroupBox2.Controls.Add(Me.butOzljRadDodaj)
        Me.GroupBox2.Controls.Add(Me.butOzljRadOBrisi)
        Me.GroupBox2.Controls.Add(Me.butOzljRadSpremi)
        Me.GroupBox2.Controls.Add(Me.butOzljRadPromijeni)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cmbOzljRadnici)
        Me.GroupBox2.Controls.Add(Me.txtOzljDioTijela)
        Me.GroupBox2.Controls.Add(Me.txtPriOzljede)
        Me.GroupBox2.Controls.Add(Me.txtUzrOzljede)
        Me.GroupBox2.Controls.Add(Me.txtNacNasOzljede)
        Me.GroupBox2.Controls.Add(Me.txtIzvOzljede)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cmbOzljDioTijela)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cmbPriOzljede)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.cmbUzrOzljede)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmbNacNasOzljede)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtMjeBorNakOzljede)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbIzvOzljede)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 450)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 279)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'rbPoginuli
        '
        Me.rbPoginuli.AutoSize = True
        Me.rbPoginuli.Enabled = False
        Me.rbPoginuli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbPoginuli.Location = New System.Drawing.Point(168, 50)
        Me.rbPoginuli.Name = "rbPoginuli"
        Me.rbPoginuli.Size = New System.Drawing.Size(73, 20)
        Me.rbPoginuli.TabIndex = 1
        Me.rbPoginuli.TabStop = True
        Me.rbPoginuli.Text = "poginuli"
        Me.rbPoginuli.UseVisualStyleBackColor = True
        '
        'rbOzlijeđeni
        '
        Me.rbOzlijeđeni.AutoSize = True
        Me.rbOzlijeđeni.Checked = True
        Me.rbOzlijeđeni.Enabled = False
        Me.rbOzlijeđeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbOzlijeđeni.Location = New System.Drawing.Point(77, 50)
        Me.rbOzlijeđeni.Name = "rbOzlijeđeni"
        Me.rbOzlijeđeni.Size = New System.Drawing.Size(83, 20)
        Me.rbOzlijeđeni.TabIndex = 0
        Me.rbOzlijeđeni.TabStop = True
        Me.rbOzlijeđeni.Text = "ozlijeđeni"
        Me.rbOzlijeđeni.UseVisualStyleBackColor = True
        '
        'butOzljRadDodaj
        '
        Me.butOzljRadDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOzljRadDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butOzljRadDodaj.Enabled = False
        Me.butOzljRadDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOzljRadDodaj.Location = New System.Drawing.Point(252, 19)
        Me.butOzljRadDodaj.Name = "butOzljRadDodaj"
        Me.butOzljRadDodaj.Size = New System.Drawing.Size(80, 24)
        Me.butOzljRadDodaj.TabIndex = 63
        Me.butOzljRadDodaj.TabStop = False
        Me.butOzljRadDodaj.Text = "Dodaj"
        Me.butOzljRadDodaj.UseVisualStyleBackColor = True
        '
        'butOzljRadOBrisi
        '
        Me.butOzljRadOBrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOzljRadOBrisi.Enabled = False
        Me.butOzljRadOBrisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOzljRadOBrisi.Location = New System.Drawing.Point(510, 19)
        Me.butOzljRadOBrisi.Name = "butOzljRadOBrisi"
        Me.butOzljRadOBrisi.Size = New System.Drawing.Size(80, 24)
        Me.butOzljRadOBrisi.TabIndex = 66
        Me.butOzljRadOBrisi.TabStop = False
        Me.butOzljRadOBrisi.Text = "Obriši"
        Me.butOzljRadOBrisi.UseVisualStyleBackColor = True
        '
        'butOzljRadSpremi
        '
        Me.butOzljRadSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOzljRadSpremi.Enabled = False
        Me.butOzljRadSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOzljRadSpremi.Location = New System.Drawing.Point(424, 19)
        Me.butOzljRadSpremi.Name = "butOzljRadSpremi"
        Me.butOzljRadSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butOzljRadSpremi.TabIndex = 65
        Me.butOzljRadSpremi.TabStop = False
        Me.butOzljRadSpremi.Text = "Spremi"
        Me.butOzljRadSpremi.UseVisualStyleBackColor = True
        '
        'butOzljRadPromijeni
        '
        Me.butOzljRadPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOzljRadPromijeni.Enabled = False
        Me.butOzljRadPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOzljRadPromijeni.Location = New System.Drawing.Point(338, 19)
        Me.butOzljRadPromijeni.Name = "butOzljRadPromijeni"
        Me.butOzljRadPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butOzljRadPromijeni.TabIndex = 64
        Me.butOzljRadPromijeni.TabStop = False
        Me.butOzljRadPromijeni.Text = "Promijeni"
        Me.butOzljRadPromijeni.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 16)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Radnici"
        '
        'cmbOzljRadnici
        '
        Me.cmbOzljRadnici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbOzljRadnici.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOzljRadnici.Enabled = False
        Me.cmbOzljRadnici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOzljRadnici.FormattingEnabled = True
        Me.cmbOzljRadnici.Location = New System.Drawing.Point(247, 49)
        Me.cmbOzljRadnici.Name = "cmbOzljRadnici"
        Me.cmbOzljRadnici.Size = New System.Drawing.Size(343, 24)
        Me.cmbOzljRadnici.TabIndex = 2
        '
        'txtOzljDioTijela
        '
        Me.txtOzljDioTijela.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOzljDioTijela.BackColor = System.Drawing.SystemColors.Info
        Me.txtOzljDioTijela.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOzljDioTijela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOzljDioTijela.Location = New System.Drawing.Point(247, 199)
        Me.txtOzljDioTijela.Name = "txtOzljDioTijela"
        Me.txtOzljDioTijela.ReadOnly = True
        Me.txtOzljDioTijela.Size = New System.Drawing.Size(343, 22)
        Me.txtOzljDioTijela.TabIndex = 12
        '
        'txtPriOzljede
        '
        Me.txtPriOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPriOzljede.BackColor = System.Drawing.SystemColors.Info
        Me.txtPriOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPriOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPriOzljede.Location = New System.Drawing.Point(247, 169)
        Me.txtPriOzljede.Name = "txtPriOzljede"
        Me.txtPriOzljede.ReadOnly = True
        Me.txtPriOzljede.Size = New System.Drawing.Size(343, 22)
        Me.txtPriOzljede.TabIndex = 10
        '
        'txtUzrOzljede
        '
        Me.txtUzrOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUzrOzljede.BackColor = System.Drawing.SystemColors.Info
        Me.txtUzrOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtUzrOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUzrOzljede.Location = New System.Drawing.Point(247, 139)
        Me.txtUzrOzljede.Name = "txtUzrOzljede"
        Me.txtUzrOzljede.ReadOnly = True
        Me.txtUzrOzljede.Size = New System.Drawing.Size(343, 22)
        Me.txtUzrOzljede.TabIndex = 8
        '
        'txtNacNasOzljede
        '
        Me.txtNacNasOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNacNasOzljede.BackColor = System.Drawing.SystemColors.Info
        Me.txtNacNasOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNacNasOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNacNasOzljede.Location = New System.Drawing.Point(247, 109)
        Me.txtNacNasOzljede.Name = "txtNacNasOzljede"
        Me.txtNacNasOzljede.ReadOnly = True
        Me.txtNacNasOzljede.Size = New System.Drawing.Size(343, 22)
        Me.txtNacNasOzljede.TabIndex = 6
        '
        'txtIzvOzljede
        '
        Me.txtIzvOzljede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIzvOzljede.BackColor = System.Drawing.SystemColors.Info
        Me.txtIzvOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtIzvOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIzvOzljede.Location = New System.Drawing.Point(247, 79)
        Me.txtIzvOzljede.Name = "txtIzvOzljede"
        Me.txtIzvOzljede.ReadOnly = True
        Me.txtIzvOzljede.Size = New System.Drawing.Size(343, 22)
        Me.txtIzvOzljede.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Ozlijeđeni dio tijela"
        '
        'cmbOzljDioTijela
        '
        Me.cmbOzljDioTijela.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOzljDioTijela.Enabled = False
        Me.cmbOzljDioTijela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbOzljDioTijela.FormattingEnabled = True
        Me.cmbOzljDioTijela.Location = New System.Drawing.Point(181, 199)
        Me.cmbOzljDioTijela.Name = "cmbOzljDioTijela"
        Me.cmbOzljDioTijela.Size = New System.Drawing.Size(60, 24)
        Me.cmbOzljDioTijela.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 16)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Priroda ozljede"
        '
        'cmbPriOzljede
        '
        Me.cmbPriOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPriOzljede.Enabled = False
        Me.cmbPriOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbPriOzljede.FormattingEnabled = True
        Me.cmbPriOzljede.Location = New System.Drawing.Point(181, 169)
        Me.cmbPriOzljede.Name = "cmbPriOzljede"
        Me.cmbPriOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbPriOzljede.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Uzrok ozljede"
        '
        'cmbUzrOzljede
        '
        Me.cmbUzrOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbUzrOzljede.Enabled = False
        Me.cmbUzrOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbUzrOzljede.FormattingEnabled = True
        Me.cmbUzrOzljede.Location = New System.Drawing.Point(181, 139)
        Me.cmbUzrOzljede.Name = "cmbUzrOzljede"
        Me.cmbUzrOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbUzrOzljede.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 16)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Način nastanka ozljede"
        '
        'cmbNacNasOzljede
        '
        Me.cmbNacNasOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNacNasOzljede.Enabled = False
        Me.cmbNacNasOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbNacNasOzljede.FormattingEnabled = True
        Me.cmbNacNasOzljede.Location = New System.Drawing.Point(181, 109)
        Me.cmbNacNasOzljede.Name = "cmbNacNasOzljede"
        Me.cmbNacNasOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbNacNasOzljede.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(188, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Mjesto boravka nakon ozljede"
        '
        'txtMjeBorNakOzljede
        '
        Me.txtMjeBorNakOzljede.AcceptsReturn = True
        Me.txtMjeBorNakOzljede.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMjeBorNakOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.txtMjeBorNakOzljede.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMjeBorNakOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMjeBorNakOzljede.Location = New System.Drawing.Point(247, 229)
        Me.txtMjeBorNakOzljede.Multiline = True
        Me.txtMjeBorNakOzljede.Name = "txtMjeBorNakOzljede"
        Me.txtMjeBorNakOzljede.ReadOnly = True
        Me.txtMjeBorNakOzljede.Size = New System.Drawing.Size(343, 46)
        Me.txtMjeBorNakOzljede.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Izvor ozljede"
        '
        'cmbIzvOzljede
        '
        Me.cmbIzvOzljede.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIzvOzljede.Enabled = False
        Me.cmbIzvOzljede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbIzvOzljede.FormattingEnabled = True
        Me.cmbIzvOzljede.Location = New System.Drawing.Point(181, 79)
        Me.cmbIzvOzljede.Name = "cmbIzvOzljede"
        Me.cmbIzvOzljede.Size = New System.Drawing.Size(60, 24)
        Me.cmbIzvOzljede.TabIndex = 3
        '
        'frmDogadaji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 745)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(636, 781)
        Me.MinimumSize = New System.Drawing.Size(636, 768)
        Me.Name = "frmDogadaji"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//OstaliObrasci/ObaOOzljNaRadu"
        Me.Text = "Događaji na radu"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdrMjeRada As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNadTijelo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbIzvOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDatDogadaja As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMjeBorNakOzljede As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAdrNadTijela As System.Windows.Forms.TextBox
    Friend WithEvents txtSatDogadaja As System.Windows.Forms.TextBox
    Friend WithEvents txtOzljDioTijela As System.Windows.Forms.TextBox
    Friend WithEvents txtPriOzljede As System.Windows.Forms.TextBox
    Friend WithEvents txtUzrOzljede As System.Windows.Forms.TextBox
    Friend WithEvents txtNacNasOzljede As System.Windows.Forms.TextBox
    Friend WithEvents txtIzvOzljede As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbOzljDioTijela As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbPriOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbUzrOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbNacNasOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbOzljRadnici As System.Windows.Forms.ComboBox
    Friend WithEvents butOzljRadDodaj As System.Windows.Forms.Button
    Friend WithEvents butOzljRadOBrisi As System.Windows.Forms.Button
    Friend WithEvents butOzljRadSpremi As System.Windows.Forms.Button
    Friend WithEvents butOzljRadPromijeni As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtZatZaposlenici As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMjere As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtVoditelj As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOpis As System.Windows.Forms.TextBox
    Friend WithEvents txtIzvRadnik As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rbPoginuli As System.Windows.Forms.RadioButton
    Friend WithEvents rbOzlijeđeni As System.Windows.Forms.RadioButton
End Class
