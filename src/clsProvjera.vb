' Keeps an ordered, serializable list of clsProvjera records. Each record carries only public
' fields: three Boolean flags plus strings, among them DatProvjere and Provjeritelj pairs suffixed
' 3, 12 and 5. ActiveDataChanged fires only when outside code calls RaiseEvent_ActiveDataChanged.
Imports System.Xml.Serialization
<Serializable()> _
    Public Class clsProvjere
    Inherits CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    Public Overridable Function Add(ByVal value As clsProvjera) As Integer
        ' Returns the index at which the underlying list stored the record.
        Return MyBase.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsProvjera
        Get
            Return CType(MyBase.List(index), clsProvjera)
        End Get
        Set(ByVal Value As clsProvjera)
            MyBase.List(index) = Value
        End Set
    End Property


End Class
<Serializable()> _
Public Class clsProvjera
    ''' <summary>
    ''' A new record starts with TriMjeseca set and the other two flags cleared.
    ''' </summary>
    Public TriMjeseca As Boolean = True
    Public DvaMjeseci As Boolean
    Public PetGodina As Boolean

    Public DatProvjere As String
    Public Provjeritelj As String
    Public Uocljivost As String
    Public Kompletnost As String
    Public StaPlombe As String
    Public Zahvati As String
    Public OpceStanje As String
    Public Napomena As String
    Public DataMemDatProvjere3 As String
    Public DataMemProvjeritelj3 As String
    Public DataMemDatProvjere12 As String
    Public DataMemProvjeritelj12 As String
    Public DataMemDatProvjere5 As String
    Public DataMemProvjeritelj5 As String
End Class
