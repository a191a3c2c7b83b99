<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOdaUpuRA1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOdaUpuRA1))
        Me.cmbLisUpuRA1 = New System.Windows.Forms.ComboBox
        Me.butOdaberi = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbLisUpuRA1
        '
        Me.cmbLisUpuRA1.FormattingEnabled = True
        Me.cmbLisUpuRA1.Items.AddRange(New Object() {"Za poslove s posebnim uvjetima rada", "Za rad pri računalu"})
        Me.cmbLisUpuRA1.Location = New System.Drawing.Point(12, 12)
        Me.cmbLisUpuRA1.Name = "cmbLisUpuRA1"
        Me.cmbLisUpuRA1.Size = New System.Drawing.Size(269, 24)
        Me.cmbLisUpuRA1.TabIndex = 0
        Me.cmbLisUpuRA1.Text = "Dostupne uputnice RA-1..."
        '
        'butOdaberi
        '
        Me.butOdaberi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOdaberi.BackColor = System.Drawing.SystemColors.Control
        Me.butOdaberi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.butOdaberi.Location = New System.Drawing.Point(287, 13)
        Me.butOdaberi.Name = "butOdaberi"
        Me.butOdaberi.Size = New System.Drawing.Size(80, 24)
        Me.butOdaberi.TabIndex = 30
        Me.butOdaberi.TabStop = False
        Me.butOdaberi.Text = "Odaberi"
        Me.butOdaberi.UseVisualStyleBackColor = True
        '
        'frmOdaUpuRA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(379, 47)
        Me.Controls.Add(Me.butOdaberi)
        Me.Controls.Add(Me.cmbLisUpuRA1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(395, 85)
        Me.MinimumSize = New System.Drawing.Size(395, 85)
        Me.Name = "frmOdaUpuRA1"
        Me.Text = "Izbor uputnica RA-1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbLisUpuRA1 As System.Windows.Forms.ComboBox
    Friend WithEvents butOdaberi As System.Windows.Forms.Button
End Class
