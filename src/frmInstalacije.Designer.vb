<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstalacije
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInstalacije))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbVrsInstalacije = New System.Windows.Forms.ComboBox
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.cmbVrsInstalacije)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 45)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'cmbVrsInstalacije
        '
        Me.cmbVrsInstalacije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbVrsInstalacije.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbVrsInstalacije.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbVrsInstalacije.FormattingEnabled = True
        Me.cmbVrsInstalacije.Items.AddRange(New Object() {"Električna instalacija", "Gromobranska instalacija", "Plinska instalacija", "Stabilni sustav za dojavu, detekciju i gašenje požara", "Protupanična rasvjeta", "Statički elektricitet"})
        Me.cmbVrsInstalacije.Location = New System.Drawing.Point(6, 15)
        Me.cmbVrsInstalacije.Name = "cmbVrsInstalacije"
        Me.cmbVrsInstalacije.Size = New System.Drawing.Size(556, 24)
        Me.cmbVrsInstalacije.TabIndex = 4
        Me.cmbVrsInstalacije.TabStop = False
        Me.cmbVrsInstalacije.Text = "Vrsta instalacije..."
        '
        'frmInstalacije
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(592, 66)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(608, 102)
        Me.MinimumSize = New System.Drawing.Size(608, 102)
        Me.Name = "frmInstalacije"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "//Sredstva_rada/Instalacije"
        Me.Text = "Instalacije"
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbVrsInstalacije As System.Windows.Forms.ComboBox
End Class
