' Partial class for a Windows Forms main window, marked as designer-generated, holding the form's
' toolbar split buttons, buttons and menu items as WithEvents fields. Its Dispose override
' releases the designer's component container before the base form cleans up. It also declares
' private fields for a file name, a selected-row array, a print font and three integer settings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and only if
        ' a container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call sits outside the If, so the form's own resources are released in every
        ' case.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these items, and assigning a new
    ''' object moves those bindings to it.
    ''' </summary>
    Friend WithEvents tsmiEK4D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stbbEK5 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiEK5A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK5B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK5C As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEK5D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbEviVA As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbVARP As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiVARP1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVARP2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbVAPP As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tbbVAKP As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiVAPP1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVAPP2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVAKP1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVAKP2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbEviInstalacije As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tbbInstalacije1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbInstalacije2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbEviStrUredajima As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tbbSU1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbSU2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodORadnicimaSelnoNex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPodUciPodORadnicimaGradskaGroblja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "VARIABLE DECLARATIONS"

    Private Const APP_NAME As String = "RALLETIA"
    Private m_FileName As String


#End Region

#Region "MAIN PROPERTIES CELL WITH MruList CLASS"

#End Region

#Region "CONSTRUCTORS DECLARATIONS"

    ''' <summary>
    ''' Until an instance is assigned, this field is Nothing and no events from it reach any
    ''' handler.
    ''' </summary>
    Friend WithEvents evtZapOOspZapisnici As clsZapOOspZapisnici

#End Region

    ''' <summary>
    ''' Declared without bounds, so the array stays Nothing until it is assigned and must be checked
    ''' before indexing.
    ''' </summary>
    Private rowSelected() As Integer
    Private printFont As Font
    ''' <summary>
    ''' These integers start at zero until set.
    ''' </summary>
    Private iAutoSave As Integer
    Private iAutoLoad As Integer
    Private iAutoSaveBak As Integer


End Class
