' Declares the controls of a Windows Forms dialog (labels, group boxes, text boxes, combo boxes
' and buttons) as fields of a partial form class, alongside a private change flag. The constructor
' builds the controls through InitializeComponent. Dispose releases the component container before
' handing off to the base Form.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events with Handles clauses,
    ''' and Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents gbZaProEvaISpasavanja As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao6 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gbZaUtvAlkRadNaRadu As System.Windows.Forms.GroupBox
    Friend WithEvents txtBrojIsprave7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIspJeIzdao7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbOstOsposobljavanja As System.Windows.Forms.ComboBox
    Friend WithEvents butDelStrOsposobljavanje As System.Windows.Forms.Button
    Friend WithEvents cmbStrOsposobljavanja As System.Windows.Forms.ComboBox
    Friend WithEvents butAddStrOsposobljavanje As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDatIzdIsprave3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatIzdIsprave6 As System.Windows.Forms.TextBox
    Friend WithEvents butOdustani As System.Windows.Forms.Button

    ''' <summary>
    ''' Every new form starts with this flag False, and because it is Private only code inside this
    ''' class can set or read it.
    ''' </summary>
    Private DataChanged As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal; components can be Nothing
        ' when no component needed a container, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
