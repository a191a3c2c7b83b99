<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZasSredstva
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZasSredstva))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butObrisi = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEviBroj = New System.Windows.Forms.TextBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.butOdustani = New System.Windows.Forms.Button
        Me.butSpremi = New System.Windows.Forms.Button
        Me.butPromijeni = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtVodUpisnika = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbDosZasSredstva = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNapomena = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDatZaduzenja = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbZadZasSredstva = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtOrgJedinica = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNazRadMjesta = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.Controls.Add(Me.butObrisi)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtEviBroj)
        Me.GroupBox1.Controls.Add(Me.butDodaj)
        Me.GroupBox1.Controls.Add(Me.butOdustani)
        Me.GroupBox1.Controls.Add(Me.butSpremi)
        Me.GroupBox1.Controls.Add(Me.butPromijeni)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtVodUpisnika)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbDosZasSredstva)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 113)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'butObrisi
        '
        Me.butObrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butObrisi.Enabled = False
        Me.butObrisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butObrisi.Location = New System.Drawing.Point(510, 19)
        Me.butObrisi.Name = "butObrisi"
        Me.butObrisi.Size = New System.Drawing.Size(80, 24)
        Me.butObrisi.TabIndex = 45
        Me.butObrisi.TabStop = False
        Me.butObrisi.Text = "Obriši"
        Me.butObrisi.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 16)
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
        Me.txtEviBroj.Location = New System.Drawing.Point(67, 13)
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
        Me.butDodaj.Enabled = False
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(166, 19)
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
        Me.butOdustani.Location = New System.Drawing.Point(424, 19)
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
        Me.butSpremi.Location = New System.Drawing.Point(338, 19)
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
        Me.butPromijeni.Location = New System.Drawing.Point(252, 19)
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
        Me.Label5.Location = New System.Drawing.Point(6, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Voditelj upisnika"
        '
        'txtVodUpisnika
        '
        Me.txtVodUpisnika.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVodUpisnika.BackColor = System.Drawing.SystemColors.Window
        Me.txtVodUpisnika.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVodUpisnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVodUpisnika.Location = New System.Drawing.Point(181, 78)
        Me.txtVodUpisnika.Name = "txtVodUpisnika"
        Me.txtVodUpisnika.ReadOnly = True
        Me.txtVodUpisnika.Size = New System.Drawing.Size(409, 22)
        Me.txtVodUpisnika.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Dostupna zaštitna sredstva"
        '
        'cmbDosZasSredstva
        '
        Me.cmbDosZasSredstva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDosZasSredstva.BackColor = System.Drawing.SystemColors.Info
        Me.cmbDosZasSredstva.Enabled = False
        Me.cmbDosZasSredstva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbDosZasSredstva.FormattingEnabled = True
        Me.cmbDosZasSredstva.Location = New System.Drawing.Point(181, 50)
        Me.cmbDosZasSredstva.Name = "cmbDosZasSredstva"
        Me.cmbDosZasSredstva.Size = New System.Drawing.Size(409, 24)
        Me.cmbDosZasSredstva.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtNapomena)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtDatZaduzenja)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbZadZasSredstva)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtOrgJedinica)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtNazRadMjesta)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 257)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Napomena"
        '
        'txtNapomena
        '
        Me.txtNapomena.AcceptsReturn = True
        Me.txtNapomena.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.SystemColors.Window
        Me.txtNapomena.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNapomena.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNapomena.Location = New System.Drawing.Point(181, 133)
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ReadOnly = True
        Me.txtNapomena.Size = New System.Drawing.Size(409, 118)
        Me.txtNapomena.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 16)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Datum zaduženja"
        '
        'txtDatZaduzenja
        '
        Me.txtDatZaduzenja.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatZaduzenja.Cursor = System.Windows.Forms.Cursors.No
        Me.txtDatZaduzenja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatZaduzenja.Location = New System.Drawing.Point(181, 105)
        Me.txtDatZaduzenja.Name = "txtDatZaduzenja"
        Me.txtDatZaduzenja.ReadOnly = True
        Me.txtDatZaduzenja.Size = New System.Drawing.Size(80, 22)
        Me.txtDatZaduzenja.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 16)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Zadužena zaštitna sredstva"
        '
        'cmbZadZasSredstva
        '
        Me.cmbZadZasSredstva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZadZasSredstva.BackColor = System.Drawing.SystemColors.Window
        Me.cmbZadZasSredstva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbZadZasSredstva.FormattingEnabled = True
        Me.cmbZadZasSredstva.Location = New System.Drawing.Point(181, 75)
        Me.cmbZadZasSredstva.Name = "cmbZadZasSredstva"
        Me.cmbZadZasSredstva.Size = New System.Drawing.Size(409, 24)
        Me.cmbZadZasSredstva.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Organizacijska jedinica"
        '
        'txtOrgJedinica
        '
        Me.txtOrgJedinica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOrgJedinica.BackColor = System.Drawing.SystemColors.Info
        Me.txtOrgJedinica.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOrgJedinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOrgJedinica.Location = New System.Drawing.Point(181, 47)
        Me.txtOrgJedinica.Name = "txtOrgJedinica"
        Me.txtOrgJedinica.ReadOnly = True
        Me.txtOrgJedinica.Size = New System.Drawing.Size(409, 22)
        Me.txtOrgJedinica.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Naziv radnog mjesta"
        '
        'txtNazRadMjesta
        '
        Me.txtNazRadMjesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazRadMjesta.BackColor = System.Drawing.SystemColors.Info
        Me.txtNazRadMjesta.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNazRadMjesta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazRadMjesta.Location = New System.Drawing.Point(181, 19)
        Me.txtNazRadMjesta.Name = "txtNazRadMjesta"
        Me.txtNazRadMjesta.ReadOnly = True
        Me.txtNazRadMjesta.Size = New System.Drawing.Size(409, 22)
        Me.txtNazRadMjesta.TabIndex = 8
        '
        'frmZasSredstva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(620, 400)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmZasSredstva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Radnici/ZasSredstva"
        Me.Text = "Osobna zaštitna sredstva"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDosZasSredstva As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNazRadMjesta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtVodUpisnika As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatZaduzenja As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbZadZasSredstva As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOrgJedinica As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butObrisi As System.Windows.Forms.Button
End Class
