' A typed list of clsZdrSposobnost records, each pairing text details with a clsRadnik.
Option Explicit On
Imports System.Collections.Generic
<Serializable()> Public Class clsZdrSposobnosti
    Inherits System.Collections.CollectionBase

    ''' <summary>
    ''' Appends as is; the Item property casts on the way out.
    ''' </summary>
    Public Shadows Function Add(ByVal value As clsZdrSposobnost) As Integer
        List.Add(value)
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As clsZdrSposobnost
        Get
            Return CType(List.Item(index), clsZdrSposobnost)
        End Get
        Set(ByVal value As clsZdrSposobnost)
            List.Item(index) = value
        End Set
    End Property
End Class

<Serializable()> Public Class clsZdrSposobnost
    Public Opis As String
    Public ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika As String
    Public BrojIDatSvjOZdrSpoRadnika As String
    Public DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika As String
    'poslodavac
    Public UpiPodRadnik As New clsRadnik ' podaci o uposlenom radniku
End Class
