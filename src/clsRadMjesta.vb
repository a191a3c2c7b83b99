' Keeps a serializable list of clsRadMjesto entries, each just a Naziv string. AddToDatabase and
' FillComboBox_NazRadMjesta ignore the instance they are called on and work on the shared
' actDataBase.RadMjesta list. The first appends a new entry only if its Naziv is not there yet,
' and the second shows every non-null Naziv in a combo box.
Imports System.Xml.Serialization
<Serializable()> _
    Public Class clsRadMjesta
    Inherits CollectionBase
    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    Public Overridable Function Add(ByVal value As clsRadMjesto) As Integer
        MyBase.List.Add(value)
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsRadMjesto
        Get
            Return CType(MyBase.List(index), clsRadMjesto)
        End Get
        Set(ByVal Value As clsRadMjesto)
            MyBase.List(index) = Value
        End Set
    End Property
    Public Function AddToDatabase(ByVal NazRadMjesta As String) As Boolean
        For Each tmpRadMjesto As clsRadMjesto In actDataBase.RadMjesta
            If tmpRadMjesto.Naziv = NazRadMjesta Then
                ' A duplicate name returns False without adding anything.
                Return False
            End If
        Next
        Dim clsTmp As New clsRadMjesto
        clsTmp.Naziv = NazRadMjesta
        actDataBase.RadMjesta.Add(clsTmp)
        Return True
    End Function
    Public Function FillComboBox_NazRadMjesta(ByVal actComboBox As ComboBox) As Boolean
        With actComboBox
            Dim iIndex As Integer = -1
            ' Clearing first makes repeated calls replace the items rather than append to them,
            ' and an empty list leaves the box empty.
            actComboBox.Items.Clear()
            For Each tmpItem As clsRadMjesto In actDataBase.RadMjesta
                iIndex += 1
                If tmpItem.Naziv IsNot Nothing Then
                    actComboBox.Items.Add(tmpItem.Naziv)
                End If
            Next
        End With
        Return True
    End Function
End Class
<Serializable()> _
Public Class clsRadMjesto
    Public Naziv As String
End Class
