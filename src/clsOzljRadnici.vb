''' <summary>
''' Keeps an ordered list of person records, each numbered by EviBroj. AddItem takes the smallest
''' unused number and inserts the record at that position, while Renumber sets 1..n in list order.
''' SortByName reorders the list alphabetically by ImeIPrezime and renumbers it. RemoveItem searches
''' for the number within this collection itself.
''' </summary>
<Serializable()>
Public Class clsOzljRadnici
    Inherits CollectionBase

    Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    Public Function Renumber() As Boolean
        Dim cs As clsOzljRadnik
        Dim cIndex As Integer = 0

        For Each cs In Me
            cIndex += 1
            cs.EviBroj = cIndex
        Next

        Return True
    End Function
    Public Function SortByName() As Integer
        Dim rv As Integer

        ' With zero items, both arrays are declared 0 To -1, which makes them empty, and every
        ' loop below is skipped.
        Dim upis(0 To Me.Count - 1) As String, NewIndex(0 To Me.Count - 1) As Integer
        Dim cIndex As Integer = -1

        Dim cs As clsOzljRadnik

        For Each cs In Me
            cIndex += 1
            NewIndex(cIndex) = cIndex

            upis(cIndex) = cs.ImeIPrezime

        Next

        ' Sorts the names and carries the original positions along with them. For example, the
        ' names Marko and Ana give NewIndex 1, 0, so the second record comes first. The default
        ' comparer is culture-aware and puts Nothing names first.
        System.Array.Sort(upis, NewIndex)

        Dim NewList As New clsOzljRadnici

        For cIndex = 0 To Me.Count - 1
            NewList.Add(Me(NewIndex(cIndex)))
        Next

        ' Items are copied to NewList before Clear, then re-added with EviBroj 1..n in sorted
        ' order. rv is never set, so the function returns 0.
        Me.Clear()

        cIndex = 0
        For Each cs In NewList
            cIndex += 1
            cs.EviBroj = cIndex
            Me.Add(cs)

        Next

        Return rv

    End Function
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim cs As clsOzljRadnik
        Dim Index As Integer = -1

        ' Here the search runs over this same collection, so the position removed is the one
        ' found.
        For Each cs In Me

            Index += 1
            If cs.EviBroj = EviBroj Then
                Me.RemoveAt(Index)

                Return Index
            End If

        Next

        Return -1
    End Function
    Public Function AddItem(ByVal value As clsOzljRadnik) As Integer
        Dim j As clsOzljRadnik

        Dim rslt As Integer

        Dim found1 As Boolean = True
        Dim myIndex As Integer = -1
        Dim cIndex As Integer = 0

        found1 = True
        ' Uses the same smallest-free-number search as the other collections. With 1, 2 and 4
        ' present, the record gets 3 at index 2.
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

        Return rslt
    End Function
    Public Overridable Function Add(ByVal value As clsOzljRadnik) As Integer
        List.Add(value)
        Return 0
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsOzljRadnik
        Get
            ' A negative index yields Nothing instead of throwing.
            If index < 0 Then
                Item = Nothing
                Exit Property
            End If
            Return DirectCast(List(index), clsOzljRadnik)
        End Get
        Set(ByVal Value As clsOzljRadnik)
            List(index) = Value
        End Set
    End Property
End Class

<Serializable()>
Public Class clsOzljRadnik
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Public OrgJedinica As String = ""
    Public EviBroj As Integer
    Public ImeIPrezime As String
    Public MjeDatRodjenja As String
    Public IzvOzljede As String
    Public NacNasOzljede As String
    Public UzrOzljede As String
    Public PriOzljede As String
    Public OzlijDioTijela As String
    Public MjeBorNakOzljede As String
End Class
