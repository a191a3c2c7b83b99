<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpiRadUpuRA1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpiRadUpuRA1))
        Me.cmbLisUpiRadnika = New System.Windows.Forms.ComboBox
        Me.butDodaj = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbLisUpiRadnika
        '
        Me.cmbLisUpiRadnika.FormattingEnabled = True
        Me.cmbLisUpiRadnika.Location = New System.Drawing.Point(12, 12)
        Me.cmbLisUpiRadnika.Name = "cmbLisUpiRadnika"
        Me.cmbLisUpiRadnika.Size = New System.Drawing.Size(269, 24)
        Me.cmbLisUpiRadnika.TabIndex = 0
        Me.cmbLisUpiRadnika.Text = "Lista upisanih radnika..."
        '
        'butDodaj
        '
        Me.butDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDodaj.BackColor = System.Drawing.SystemColors.Control
        Me.butDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butDodaj.Location = New System.Drawing.Point(287, 13)
        Me.butDodaj.Name = "butDodaj"
        Me.butDodaj.Size = New System.Drawing.Size(80, 24)
        Me.butDodaj.TabIndex = 30
        Me.butDodaj.TabStop = False
        Me.butDodaj.Text = "Dodaj"
        Me.butDodaj.UseVisualStyleBackColor = True
        '
        'frmUpiRadUpuRA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(379, 47)
        Me.Controls.Add(Me.butDodaj)
        Me.Controls.Add(Me.cmbLisUpiRadnika)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(395, 85)
        Me.MinimumSize = New System.Drawing.Size(395, 85)
        Me.Name = "frmUpiRadUpuRA1"
        Me.Text = "Upisani radnici"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbLisUpiRadnika As System.Windows.Forms.ComboBox
    Friend WithEvents butDodaj As System.Windows.Forms.Button
End Class
