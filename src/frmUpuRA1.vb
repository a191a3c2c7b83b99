' Declares a Windows Forms window holding labels, text boxes, check boxes, a button and two change
' flags; the constructor builds the controls and Dispose releases them with the component
' container.
Option Strict Off
Option Explicit On

Imports System.Text.UTF8Encoding
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUpuRA1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtKemTvari As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    Friend WithEvents butUcitaj As System.Windows.Forms.Button
    Friend WithEvents txtPosSuPreDrugimPropisima As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chbPosPreClanku As System.Windows.Forms.CheckBox
    Friend WithEvents chbPosPreDruZakonima As System.Windows.Forms.CheckBox
    Friend WithEvents chbPosPreMirOsiguranju As System.Windows.Forms.CheckBox
    Friend WithEvents txtPraOPosSPosUvjRadaSOcjZdrSposobnostiA As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both flags start False for each new form instance.
    ''' </summary>
    Dim DataChanged As Boolean = False
    Dim TempDataChanged As Boolean = False

    ''' <summary>
    ''' InitializeComponent has to run first so the WithEvents control fields are assigned before
    ''' any handler or caller uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's cleanup run even when disposing the container
        ' throws.
        Try
            ' When disposing is False only the base class cleanup runs, and a form with no
            ' container skips this step.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
