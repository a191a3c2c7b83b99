' Typed CollectionBase wrapper for clsOsposobljavanje records, plus the record itself, which nests
' one clsOvlUstIliTrgDrustvo and one clsRadnik object.
Option Strict Off
Option Explicit On 

<Serializable()> _
Public Class clsOsposobljavanja
    Inherits CollectionBase
    Public Overloads Overridable Function Add(ByVal value As clsOsposobljavanje) As Integer
        List.Add(value)
    End Function
    ''' <summary>
    ''' 0-based index; Get casts the stored entry back to clsOsposobljavanje.
    ''' </summary>
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOsposobljavanje
        Get
            Return CType(List(index), clsOsposobljavanje)
        End Get
        Set(ByVal value As clsOsposobljavanje)
            List(index) = value
        End Set
    End Property
End Class

<Serializable()> _
Public Class clsOsposobljavanje
    Public Poslodavac1 As Boolean
    Public OvlUstTrgDrustvo1 As Boolean
    Public Poslodavac2 As Boolean
    Public OvlUstTrgDrustvo2 As Boolean
    Public Da As Boolean
    Public Ne As Boolean
    Public NazIBrojDokumenta1 As String
    Public NazIBrojDokumenta2 As String
    Public Opis As String
    ''' <summary>
    ''' Built with New at construction, so a fresh record already has this and ProOvlRadnik ready to
    ''' fill in.
    ''' </summary>
    Public OvlUstIliTrgDrustvo As New clsOvlUstIliTrgDrustvo
    Public ProOvlRadnik As New clsRadnik
End Class
