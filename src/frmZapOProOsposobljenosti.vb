' Designer half of a Windows Forms dialog that holds its controls and the cleanup logic. It
' declares a three-page tab control and, grouped in boxes, text boxes, check boxes, radio buttons,
' and combo boxes paired with add buttons. Three sets of change/save/cancel buttons are declared,
' two with numeric suffixes. The constructor builds the controls through InitializeComponent, and
' Dispose tears down the component container before the base form. Two private Boolean flags start
' as False, and any partial part of this class can read or set them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmZapOProOsposobljenosti
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose still runs when disposing the component
        ' container throws, so the window handle and child controls are released anyway.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The components field stays Nothing when no designer component
            ' needed a container, hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and window handle, so the WithEvents
            ' controls below need no separate cleanup here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them. Any Handles clause in
    ''' the class attaches to whatever instance is currently stored, so reassigning a field moves
    ''' its handlers to the new control.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNazRadMjePoslova As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIme As System.Windows.Forms.TextBox
    Friend WithEvents txtOceIme As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtEviBroj As System.Windows.Forms.TextBox
    ''' <summary>
    ''' First of three button sets. The 2 and 3 suffixes on the later sets keep the names unique;
    ''' each set sits in its own container on the form.
    ''' </summary>
    Friend WithEvents butOdustani As System.Windows.Forms.Button
    Friend WithEvents butSpremi As System.Windows.Forms.Button
    Friend WithEvents butDodaj As System.Windows.Forms.Button
    Friend WithEvents butPromijeni As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani2 As System.Windows.Forms.Button
    Friend WithEvents butSpremi2 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents butOdustani3 As System.Windows.Forms.Button
    Friend WithEvents butSpremi3 As System.Windows.Forms.Button
    Friend WithEvents butPromijeni3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkbOpaOdNeoOprISreRada As System.Windows.Forms.CheckBox
    Friend WithEvents txtSadPitanja As System.Windows.Forms.TextBox
    Friend WithEvents chkbTezTjeRadIRadUNefPolTijela As System.Windows.Forms.CheckBox
    Friend WithEvents chkbBioOpaRizZaraze As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdPozIEksplozije As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdSteZracenja As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdNepRasBliIOdsjaja As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdNeoMikUvjeta As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaOdBukeIIliVibracija As System.Windows.Forms.CheckBox
    Friend WithEvents chkbOpaPriRukOpaRadTvarima As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in the same parent container, so
    ''' this three-way choice depends on all three sharing one group box.
    ''' </summary>
    Friend WithEvents rbNeprimjenjivo6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNe6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDa6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each combo box here is declared next to an add button with a matching name suffix, and the
    ''' same pairing repeats further down.
    ''' </summary>
    Friend WithEvents butAddPraProObaJeNepRukovoditelj As System.Windows.Forms.Button
    Friend WithEvents cmbPraProObaJeNepRukovoditelj As System.Windows.Forms.ComboBox
    Friend WithEvents txtDatObaPraProvjere As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' A two-option radio pair; as with the three-way set, exclusivity comes from sharing a parent
    ''' container, not from any code.
    ''' </summary>
    Friend WithEvents rbNije As System.Windows.Forms.RadioButton
    Friend WithEvents rbJe As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents butAddStrZasNaRadu As System.Windows.Forms.Button
    Friend WithEvents cmbStrZasNaRadu As System.Windows.Forms.ComboBox
    Friend WithEvents butAddStrZasNaRaduOvlZaOsposobljavanje As System.Windows.Forms.Button
    Friend WithEvents cmbStrZasNaRaduOvlZaOsposobljavanje As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents butUcitaj As System.Windows.Forms.Button
    Friend WithEvents cmbFunkcija As System.Windows.Forms.ComboBox

    'Privatne varijable
    Private DataChanged As Boolean = False
    ''' <summary>
    ''' Second private flag, also initialized to False and only reachable from within this class.
    ''' </summary>
    Private TempDataChanged As Boolean = False

    ''' <summary>
    ''' An explicit constructor must call InitializeComponent itself; removing that call would leave
    ''' every control field Nothing and the form empty.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
