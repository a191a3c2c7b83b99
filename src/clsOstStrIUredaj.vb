''' <summary>
''' Record kept in clsOstStrIUredaji with its own collection of test entries; MarkAsReadOnly writes
''' one with XmlSerializer into a .osiu marker file.
''' </summary>
<Serializable()> _
Public Class clsOstStrIUredaj
    ''' <summary>
    ''' Renumber, AddItem and both sorts set this 1-based; CheckIsInUse matches it against marker
    ''' files.
    ''' </summary>
    Public EviBroj As Integer
    Public StvEviBroj As String
    ''' <summary>
    ''' Key for SortByMark and searched by ReturnByKeyWord.
    ''' </summary>
    Public NazStrUredaja2 As String
    Public Proizvodac2 As String
    Public TvoBroj2 As String
    Public InvBroj2 As String
    Public SmjStrUredaja2 As String
    Public OrgJedinica As String
    ''' <summary>
    ''' Declared without New, so it stays Nothing until a collection is assigned.
    ''' </summary>
    Public PodOIspitivanju As clsOstStrIUreIspitivanja
End Class

<Serializable()> _
Public Class clsOstStrIUreIspitivanja
    Inherits CollectionBase
    Public Overloads Overridable Function Add(ByVal value As clsOstStrIUreIspitivanje) As Integer
        List.Add(value)
    End Function
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOstStrIUreIspitivanje
        Get
            Return CType(List(index), clsOstStrIUreIspitivanje)
        End Get
        Set(ByVal value As clsOstStrIUreIspitivanje)
            List(index) = value
        End Set
    End Property
End Class

<Serializable()> _
Public Class clsOstStrIUreIspitivanje
    Public NazOrgKojaJeObaIspitivanje2 As String
    Public BrojIDatIzdIspOIspitivanju2 As String
    Public Da2 As Boolean
    Public Ne2 As Boolean
    Public DatPonIspitivanja2 As String
    Public PreIImeRadKojiJeUpiPodUEvidenciju2 As String
    Public Opis2 As String
End Class
