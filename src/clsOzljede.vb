''' <summary>
''' Keeps a numbered list of entries, each with an identifier and a description. AddItem gives a new
''' entry the smallest positive EviBroj not yet used and inserts it at the position matching that
''' number. Add appends an entry unchanged, and the indexer returns Nothing for a negative index.
''' </summary>
<Serializable()>
Public Class clsOzljede
    Inherits CollectionBase
    Public Function AddItem(ByVal value As clsOzljeda) As Integer
        Dim j As clsOzljeda

        Dim rslt As Integer

        Dim found1 As Boolean = True
        Dim myIndex As Integer = -1
        Dim cIndex As Integer = 0

        found1 = True
        ' With numbers 2 and 3 present, 1 is free, so the entry gets 1 and goes to index 0.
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
    Public Overridable Function Add(ByVal value As clsOzljeda) As Integer
        List.Add(value)
        Return 0
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsOzljeda
        Get
            If index < 0 Then
                Item = Nothing
                Exit Property
            End If
            Return DirectCast(List(index), clsOzljeda)
        End Get
        Set(ByVal Value As clsOzljeda)
            List(index) = Value
        End Set
    End Property
End Class

<Serializable()>
Public Class clsOzljeda
    Public EviBroj As Integer
    Public OzljedaID As String
    Public Opis As String
End Class
