' Typed CollectionBase of clsStrOsposobljavanje records: Add returns the zero-based list position,
' and the default Item property casts the stored object back to the record type.
Option Strict On
Option Explicit On

<Serializable()> Public Class clsStrOsposobljavanja
    Inherits System.Collections.CollectionBase

    Public Overridable Overloads Function Add(ByVal value As clsStrOsposobljavanje) As Integer
        Return Me.List.Add(value)
    End Function
    Default Public Overridable Overloads Property Item(ByVal index As Integer) As clsStrOsposobljavanje
        Get
            Return CType(Me.List.Item(index), clsStrOsposobljavanje)
        End Get
        Set(ByVal Value As clsStrOsposobljavanje)
            Me.List.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Plain record of public string fields, serialized field by field.
''' </summary>
<Serializable()> Public Class clsStrOsposobljavanje
    Public Opis As String
    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen5 As String
    Public IspJeIzdao5 As String
    Public BrojIsprave5 As String
    Public DatIzdIsprave5 As String
End Class
