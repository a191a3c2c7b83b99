<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegisterForm))
        Me.grbRegistration = New System.Windows.Forms.GroupBox
        Me.txtRegistrationKey = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSerial = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.butRegister = New System.Windows.Forms.Button
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAuthorizationKey = New System.Windows.Forms.TextBox
        Me.lblAuthorizationKey = New System.Windows.Forms.Label
        Me.butClose = New System.Windows.Forms.Button
        Me.butHelp = New System.Windows.Forms.Button
        Me.grbRegistration.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbRegistration
        '
        Me.grbRegistration.Controls.Add(Me.txtRegistrationKey)
        Me.grbRegistration.Controls.Add(Me.Label3)
        Me.grbRegistration.Controls.Add(Me.txtSerial)
        Me.grbRegistration.Controls.Add(Me.Label2)
        Me.grbRegistration.Controls.Add(Me.butRegister)
        Me.grbRegistration.Controls.Add(Me.txtCompany)
        Me.grbRegistration.Controls.Add(Me.Label1)
        Me.grbRegistration.Controls.Add(Me.txtAuthorizationKey)
        Me.grbRegistration.Controls.Add(Me.lblAuthorizationKey)
        Me.grbRegistration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.grbRegistration.Location = New System.Drawing.Point(12, 12)
        Me.grbRegistration.Name = "grbRegistration"
        Me.grbRegistration.Size = New System.Drawing.Size(607, 132)
        Me.grbRegistration.TabIndex = 9
        Me.grbRegistration.TabStop = False
        Me.grbRegistration.Text = "Registracija"
        '
        'txtRegistrationKey
        '
        Me.txtRegistrationKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRegistrationKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRegistrationKey.Location = New System.Drawing.Point(132, 100)
        Me.txtRegistrationKey.Name = "txtRegistrationKey"
        Me.txtRegistrationKey.Size = New System.Drawing.Size(375, 22)
        Me.txtRegistrationKey.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Registracijski kod"
        '
        'txtSerial
        '
        Me.txtSerial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSerial.BackColor = System.Drawing.SystemColors.Info
        Me.txtSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSerial.Location = New System.Drawing.Point(132, 44)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.ReadOnly = True
        Me.txtSerial.Size = New System.Drawing.Size(469, 22)
        Me.txtSerial.TabIndex = 15
        Me.txtSerial.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Serijski broj diska"
        '
        'butRegister
        '
        Me.butRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butRegister.Location = New System.Drawing.Point(513, 71)
        Me.butRegister.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.butRegister.Name = "butRegister"
        Me.butRegister.Size = New System.Drawing.Size(88, 24)
        Me.butRegister.TabIndex = 13
        Me.butRegister.Text = "Registriraj"
        Me.butRegister.UseVisualStyleBackColor = True
        '
        'txtCompany
        '
        Me.txtCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(262, 16)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(339, 22)
        Me.txtCompany.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Naziv subjekta (pravna ili fizička osoba)"
        '
        'txtAuthorizationKey
        '
        Me.txtAuthorizationKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAuthorizationKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAuthorizationKey.Location = New System.Drawing.Point(132, 72)
        Me.txtAuthorizationKey.Name = "txtAuthorizationKey"
        Me.txtAuthorizationKey.Size = New System.Drawing.Size(375, 22)
        Me.txtAuthorizationKey.TabIndex = 1
        '
        'lblAuthorizationKey
        '
        Me.lblAuthorizationKey.AutoSize = True
        Me.lblAuthorizationKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAuthorizationKey.Location = New System.Drawing.Point(13, 75)
        Me.lblAuthorizationKey.Name = "lblAuthorizationKey"
        Me.lblAuthorizationKey.Size = New System.Drawing.Size(112, 16)
        Me.lblAuthorizationKey.TabIndex = 5
        Me.lblAuthorizationKey.Text = "Autorizacijski kod"
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(431, 150)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(88, 23)
        Me.butClose.TabIndex = 10
        Me.butClose.Text = "Zatvori"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'butHelp
        '
        Me.butHelp.Location = New System.Drawing.Point(525, 150)
        Me.butHelp.Name = "butHelp"
        Me.butHelp.Size = New System.Drawing.Size(88, 23)
        Me.butHelp.TabIndex = 11
        Me.butHelp.Text = "Pomoć"
        Me.butHelp.UseVisualStyleBackColor = True
        '
        'RegisterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 185)
        Me.Controls.Add(Me.butHelp)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.grbRegistration)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegisterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RALLETIA"
        Me.grbRegistration.ResumeLayout(False)
        Me.grbRegistration.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbRegistration As System.Windows.Forms.GroupBox
    Friend WithEvents txtAuthorizationKey As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorizationKey As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents butHelp As System.Windows.Forms.Button
    Friend WithEvents butRegister As System.Windows.Forms.Button
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationKey As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
