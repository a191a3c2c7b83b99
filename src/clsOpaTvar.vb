''' <summary>
''' Plain record kept in clsOpaTvari; MarkAsReadOnly writes it with XmlSerializer into a .ot marker
''' file.
''' </summary>
<Serializable()> _
Public Class clsOpaTvar
    ''' <summary>
    ''' Renumber sets this to the 1-based list position, and AddItem picks the lowest unused
    ''' positive value.
    ''' </summary>
    Public EviBroj As Integer
    Public NazKemTvari As String
    Public TrgNazKemTvari As String
    Public Proizvodjac As String
    Public MjeUporabe As String
    Public OznOpasnosti As String
    Public CASBroj As String
    Public Potrosnja As String
    Public Skladistenje As String
    Public cmbSkladistenje As String
    Public Plin As Boolean
    Public Tekucina As Boolean
    Public Krutina As Boolean
    Public SkuOtrova As String
    Public SimZaOpaTvaPrePraOOznOtrova As String
    Public OznPrePraOMDK As String
    Public ROznake As String
    Public SOznake As String
    Public MDK As String
    Public cmbMDK As String
    Public KDK As String
    Public cmbKDK As String
    Public OrgJedinica As String
End Class
