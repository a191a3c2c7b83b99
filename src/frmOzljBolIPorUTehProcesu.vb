' Declares, as a designer-generated partial of a Windows Forms form, the form's controls (two text
' boxes, five combo boxes, two labels and two buttons) and three private Boolean flags that start
' out False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets these controls' events be handled with Handles clauses, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtDatPorUTehProcesu As System.Windows.Forms.TextBox
    Friend WithEvents cmbOzljDioTijela As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPriOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUzrOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNacNasOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIzvOzljede As System.Windows.Forms.ComboBox
    Friend WithEvents txtVrsBolesti As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents butUcitaj As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents butDodaj As System.Windows.Forms.Button

    ''' <summary>
    ''' As plain Boolean fields, both change flags hold False until some code sets them.
    ''' </summary>
    Private DataChanged As Boolean
    Private TempDataChanged As Boolean
    ''' <summary>True while FillData refills the code-list combos.</summary>
    Private DogFrmInitFlag As Boolean
End Class
