' Typed CollectionBase wrapper holding clsOsoZasSredstvo records: Add appends to the inner list,
' and the default Item property casts entries back, so callers can index it directly.
Option Strict Off
Option Explicit On 

<Serializable()> _
Public Class clsOsoZasSredstva
    Inherits CollectionBase
    Public Overloads Overridable Function Add(ByVal value As clsOsoZasSredstvo) As Integer
        List.Add(value)
    End Function
    ''' <summary>
    ''' Index is 0-based; a value outside the list raises ArgumentOutOfRangeException.
    ''' </summary>
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOsoZasSredstvo
        Get
            Return CType(List(index), clsOsoZasSredstvo)
        End Get
        Set(ByVal value As clsOsoZasSredstvo)
            List(index) = value
        End Set
    End Property
End Class

<Serializable()> _
Public Class clsOsoZasSredstvo
    Public EviBroj As Integer
    Public Naziv As String
    Public DatIzdavanja As String
    Public VodUpisnika As String
    Public Napomena As String
End Class
