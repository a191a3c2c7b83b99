<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendar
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
        Me.mocSelection = New System.Windows.Forms.MonthCalendar()
        Me.SuspendLayout()
        '
        'mocSelection
        '
        Me.mocSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mocSelection.Location = New System.Drawing.Point(0, 0)
        Me.mocSelection.Name = "mocSelection"
        Me.mocSelection.TabIndex = 0
        '
        'frmCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(148, 155)
        Me.Controls.Add(Me.mocSelection)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCalendar"
        Me.Text = "frmCalendar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mocSelection As System.Windows.Forms.MonthCalendar
End Class
