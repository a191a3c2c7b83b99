' Keeps names of health institutions in the development environment's shared database, adds a new
' name only once, and fills a ComboBox from that list.
Option Explicit On
<Serializable()> Public Class clsZdrUstanove
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    Public Shadows Function Add(ByVal value As clsZdrUstanova) As Integer
        List.Add(value)
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As clsZdrUstanova
        Get
            Return CType(List.Item(index), clsZdrUstanova)
        End Get
        Set(ByVal value As clsZdrUstanova)
            List.Item(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Searches modRALLETIA.actDataBase.ZdrUstanove, not this instance. It returns False if the
    ''' name is already there; otherwise it appends a new entry and returns True.
    ''' </summary>
    Public Function AddToDatabase(ByVal ZdrUstanova As String) As Boolean
        Dim actItem As clsZdrUstanova
        For Each actItem In modRALLETIA.actDataBase.ZdrUstanove
            If actItem.Naziv = ZdrUstanova Then
                'String već postoji
                Return False
            End If
        Next
        'String ne postoji, dodat ga u bazu podataka razvojne okoline
        actItem = New clsZdrUstanova
        actItem.Naziv = ZdrUstanova
        modRALLETIA.actDataBase.ZdrUstanove.Add(actItem)
        Return True
    End Function

    
    ''' <summary>
    ''' Rebuilds the ComboBox from the shared database list, skipping entries whose Naziv is
    ''' Nothing. The function always returns True.
    ''' </summary>
    Public Function FillComboBox_ZdrUstanove(ByVal actComboBox As ComboBox) As Boolean
        With actComboBox
            Dim iComboItems As Integer = -1
            actComboBox.Items.Clear()
            Dim actItem As clsZdrUstanova
            For Each actItem In modRALLETIA.actDataBase.ZdrUstanove
                iComboItems = iComboItems + 1
                'punjenje comboboxa
                If actItem.Naziv IsNot Nothing Then
                    .Items.Add(actItem.Naziv)
                End If
            Next
        End With
        Return True
    End Function
End Class

<Serializable()> Public Class clsZdrUstanova
    Public Naziv As String
End Class
