Imports System.Xml.Serialization

<Serializable()> _
Public Class clsAdrese
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overridable Function Add(ByVal value As clsAdresa) As _
                            Integer
        Return List.Add(value)
    End Function 'Add

    Default Public Overridable Property Item(ByVal index As Integer) As _
                                        clsAdresa
        Get
            Return CType(List(index), clsAdresa)
        End Get
        Set(ByVal Value As clsAdresa)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False and leaves the list unchanged when a stored entry already has the same name;
    ''' otherwise appends a new entry and returns True.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazAdrese As String) As Boolean
        For Each actAdresa As clsAdresa In actDataBase.Adrese
            If actAdresa.Naziv = NazAdrese Then Return False
        Next
        Dim newAdresa As New clsAdresa
        newAdresa.Naziv = NazAdrese
        actDataBase.Adrese.Add(newAdresa)
        Return True
    End Function

    Public Function FillComboBox_NazAdrese( _
                ByVal actComboBox As ComboBox) As Boolean

        Dim actAdresa As clsAdresa
        Dim i As Integer = -1
        With actComboBox
            ' The box is cleared first, so repeated calls do not stack duplicate names.
            .Items.Clear()
        End With

        For Each actAdresa In actDataBase.Adrese
            i = i + 1
            ' Entries with no name are skipped, so a combo-box position can differ from the
            ' entry's position in actDataBase.Adrese.
            If Not (actAdresa.Naziv Is Nothing) Then
                actComboBox.Items.Add(actAdresa.Naziv)
            Else

            End If
        Next

        actComboBox = Nothing

        Return True

    End Function

End Class
