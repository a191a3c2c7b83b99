''' <summary>
''' Serializable typed list of clsStrIUreSPovOpaIspitivanje records built on CollectionBase. Add
''' returns the item's zero-based index, and Item casts entries back, throwing
''' ArgumentOutOfRangeException for a bad index. The record class holds public text fields and two
''' flags.
''' </summary>
<Serializable()> _
Public Class clsStrIUreSPovOpaIspitivanja
    Inherits System.Collections.CollectionBase

    Public Overridable Function Add(ByVal value As clsStrIUreSPovOpaIspitivanje) As Integer
        Return MyBase.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsStrIUreSPovOpaIspitivanje
        Get
            Return CType(MyBase.List.Item(index), clsStrIUreSPovOpaIspitivanje)
        End Get

        Set(ByVal Value As clsStrIUreSPovOpaIspitivanje)
            MyBase.List.Item(index) = Value
        End Set
    End Property

End Class
''' <summary>
''' Da1 and Ne1 are separate Booleans, and nothing here keeps them mutually exclusive.
''' </summary>
<Serializable()> _
Public Class clsStrIUreSPovOpaIspitivanje
    'Pitanje2.Odgovor.1.2
    Public NazOrgKojaJeObaIspitivanje1 As String
    'Pitanje2.Odgovor.1.3
    Public BrojIDatIzdIspOIspitivanju1 As String
    'Pitanje2.Odgovor1.Potvrda.1.if
    Public Da1, Ne1 As Boolean
    'Pitanje2.Odgovor1.Potvrda.1.then
    Public DatPonIspitivanja1 As String
    Public PreIImeRadKojiJeUpiPodUEvidenciju1 As String
    Public Opis1 As String
End Class
