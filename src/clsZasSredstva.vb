Option Compare Text
Option Explicit On
Imports System.Collections.Generic
<Serializable()> Public Class clsZasSredstva
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelData As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelData As Integer)
        RaiseEvent ActiveDataChanged(iSelData)
    End Sub

    ''' <summary>
    ''' Gives value the lowest unused EviBroj, starting from 1, and inserts it at that number minus
    ''' one, the position it returns. For example, with 1 and 3 taken, it gets 2 at position 1.
    ''' </summary>
    Public Function AddItem(ByVal value As clsZasSredstvo) As Integer
        'trazenje slobodne indeks pozicije
        Dim bZauzeta As Boolean = True
        Dim i As Integer = 0
        Dim iPos As Integer = -1
        Dim actItem As clsZasSredstvo
        bZauzeta = True
        Do While bZauzeta
            i = i + 1
            iPos = i
            bZauzeta = False
            'provjera postoji li zapisana ta pozicija u listi
            For Each actItem In List
                If actItem.EviBroj = iPos Then bZauzeta = True
            Next
        Loop
        'indeks pronaden, sada se Još sortira
        value.EviBroj = iPos

        List.Insert(i - 1, value)
        Return i - 1
    End Function


    Public Shadows Function Add(ByVal value As clsZasSredstvo) As Integer
        List.Add(value)
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As clsZasSredstvo
        Get
            ' A negative index yields Nothing instead of throwing. Other out-of-range indexes
            ' still throw.
            If index < 0 Then
                Return Nothing
            End If
            Return CType(List.Item(index), clsZasSredstvo)
        End Get
        Set(ByVal value As clsZasSredstvo)
            List.Item(index) = value
        End Set
    End Property
End Class


<Serializable()> Public Class clsZasSredstvo
    Public EviBroj As Integer
    Public Naziv As String
    Public Opis As String
    Public Napomena As String
End Class
