''' <summary>
''' Keeps an ordered, serializable list of records, each with a number (EviBroj) and a name. AddItem
''' gives a new record the smallest unused positive number and inserts it at the matching position.
''' Renumber rewrites the numbers as 1..n in list order, and RemoveItem removes a record by its
''' number. The public wrapper lets outside code raise ActiveDataChanged.
''' </summary>
<Serializable()>
Public Class clsOvlUstITrgDrustva
    Inherits CollectionBase
    Event ActiveDataChanged(ByVal iSelData As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelData As Integer)
        RaiseEvent ActiveDataChanged(iSelData)
    End Sub
    Public Function Renumber() As Boolean
        Dim cs As clsOvlUstIliTrgDrustvo
        Dim cIndex As Integer = 0

        For Each cs In Me
            cIndex += 1
            cs.EviBroj = cIndex
        Next

        Return True
    End Function
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim cs As clsOvlUstIliTrgDrustvo
        Dim Index As Integer = -1

        ' The position is counted over actDataBase.OvlUstITrgDrustva, and the item at that same
        ' position in this collection is removed. The loop returns at the first match and gives -1
        ' when no number matches.
        For Each cs In actDataBase.OvlUstITrgDrustva

            Index += 1
            If cs.EviBroj = EviBroj Then
                Me.RemoveAt(Index)

                Return Index
            End If

        Next

        Return -1
    End Function
    Public Function AddItem(ByVal value As clsOvlUstIliTrgDrustvo) As Integer
        Dim j As clsOvlUstIliTrgDrustvo

        Dim rslt As Integer

        Dim found1 As Boolean = True
        Dim myIndex As Integer = -1
        Dim cIndex As Integer = 0

        found1 = True
        ' Tries 1, 2, 3 and so on until no item uses the number. With numbers 1, 2 and 4 it stops
        ' at 3 and inserts at index 2. Because 1..k-1 are all present, Count is at least k-1, so
        ' the insert index is always valid.
        Do Until Not found1
            cIndex += 1
            myIndex = cIndex

            found1 = False
            For Each j In List
                If j.EviBroj = myIndex Then found1 = True

            Next

        Loop
        value.EviBroj = myIndex

        Me.List.Insert(cIndex - 1, value)

        ' rslt is never assigned, so this returns 0.
        Return rslt
    End Function
    Public Overridable Function Add(ByVal value As clsOvlUstIliTrgDrustvo) As Integer
        List.Add(value)
        Return 0
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsOvlUstIliTrgDrustvo
        Get
            ' A negative index yields Nothing instead of throwing.
            If index < 0 Then
                Item = Nothing
                Exit Property
            End If
            Return DirectCast(List(index), clsOvlUstIliTrgDrustvo)
        End Get
        Set(ByVal Value As clsOvlUstIliTrgDrustvo)
            List(index) = Value
        End Set
    End Property
End Class

<Serializable()>
Public Class clsOvlUstIliTrgDrustvo
    Public EviBroj As Integer
    Public Naziv As String
End Class
