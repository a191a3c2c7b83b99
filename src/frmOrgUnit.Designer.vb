<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrgUnit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrgUnit))
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKorStrIUredaji = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOpisPoslova = New System.Windows.Forms.TextBox()
        Me.txtNapomena = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOrgJedinica = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.butOdustani = New System.Windows.Forms.Button()
        Me.butSpremi = New System.Windows.Forms.Button()
        Me.butPromijeni = New System.Windows.Forms.Button()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox32
        '
        Me.GroupBox32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox32.Controls.Add(Me.Label2)
        Me.GroupBox32.Controls.Add(Me.txtKorStrIUredaji)
        Me.GroupBox32.Controls.Add(Me.Label1)
        Me.GroupBox32.Controls.Add(Me.txtOpisPoslova)
        Me.GroupBox32.Controls.Add(Me.txtNapomena)
        Me.GroupBox32.Controls.Add(Me.Label8)
        Me.GroupBox32.Controls.Add(Me.txtOrgJedinica)
        Me.GroupBox32.Controls.Add(Me.Label7)
        Me.GroupBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox32.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(608, 295)
        Me.GroupBox32.TabIndex = 4
        Me.GroupBox32.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 173)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Napomena"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKorStrIUredaji
        '
        Me.txtKorStrIUredaji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtKorStrIUredaji.BackColor = System.Drawing.SystemColors.Window
        Me.txtKorStrIUredaji.Cursor = System.Windows.Forms.Cursors.No
        Me.txtKorStrIUredaji.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKorStrIUredaji.Location = New System.Drawing.Point(9, 126)
        Me.txtKorStrIUredaji.Multiline = True
        Me.txtKorStrIUredaji.Name = "txtKorStrIUredaji"
        Me.txtKorStrIUredaji.ReadOnly = True
        Me.txtKorStrIUredaji.Size = New System.Drawing.Size(593, 44)
        Me.txtKorStrIUredaji.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Korišteni strojevi i uređaji"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOpisPoslova
        '
        Me.txtOpisPoslova.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtOpisPoslova.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpisPoslova.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOpisPoslova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpisPoslova.Location = New System.Drawing.Point(9, 60)
        Me.txtOpisPoslova.Multiline = True
        Me.txtOpisPoslova.Name = "txtOpisPoslova"
        Me.txtOpisPoslova.ReadOnly = True
        Me.txtOpisPoslova.Size = New System.Drawing.Size(593, 44)
        Me.txtOpisPoslova.TabIndex = 6
        '
        'txtNapomena
        '
        Me.txtNapomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.SystemColors.Window
        Me.txtNapomena.Cursor = System.Windows.Forms.Cursors.No
        Me.txtNapomena.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNapomena.Location = New System.Drawing.Point(9, 192)
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ReadOnly = True
        Me.txtNapomena.Size = New System.Drawing.Size(593, 97)
        Me.txtNapomena.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Opis poslova"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOrgJedinica
        '
        Me.txtOrgJedinica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOrgJedinica.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrgJedinica.Cursor = System.Windows.Forms.Cursors.No
        Me.txtOrgJedinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOrgJedinica.Location = New System.Drawing.Point(54, 16)
        Me.txtOrgJedinica.Name = "txtOrgJedinica"
        Me.txtOrgJedinica.ReadOnly = True
        Me.txtOrgJedinica.Size = New System.Drawing.Size(548, 22)
        Me.txtOrgJedinica.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Naziv"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.butOdustani)
        Me.GroupBox2.Controls.Add(Me.butSpremi)
        Me.GroupBox2.Controls.Add(Me.butPromijeni)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(608, 45)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'butOdustani
        '
        Me.butOdustani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdustani.Enabled = False
        Me.butOdustani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdustani.Location = New System.Drawing.Point(522, 15)
        Me.butOdustani.Name = "butOdustani"
        Me.butOdustani.Size = New System.Drawing.Size(80, 24)
        Me.butOdustani.TabIndex = 3
        Me.butOdustani.Text = "Odustani"
        Me.butOdustani.UseVisualStyleBackColor = True
        '
        'butSpremi
        '
        Me.butSpremi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSpremi.Enabled = False
        Me.butSpremi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butSpremi.Location = New System.Drawing.Point(436, 15)
        Me.butSpremi.Name = "butSpremi"
        Me.butSpremi.Size = New System.Drawing.Size(80, 24)
        Me.butSpremi.TabIndex = 2
        Me.butSpremi.Text = "Spremi"
        Me.butSpremi.UseVisualStyleBackColor = True
        '
        'butPromijeni
        '
        Me.butPromijeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPromijeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butPromijeni.Location = New System.Drawing.Point(350, 15)
        Me.butPromijeni.Name = "butPromijeni"
        Me.butPromijeni.Size = New System.Drawing.Size(80, 24)
        Me.butPromijeni.TabIndex = 1
        Me.butPromijeni.Text = "Promijeni"
        Me.butPromijeni.UseVisualStyleBackColor = True
        '
        'frmOrgUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(632, 373)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox32)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "frmOrgUnit"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//OrgUnit"
        Me.Text = "Organizacijska jedinica"
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNapomena As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOrgJedinica As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents txtOpisPoslova As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKorStrIUredaji As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
