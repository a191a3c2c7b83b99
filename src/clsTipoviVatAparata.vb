' Typed collection of clsTipVatAparata entries plus helpers that work on
' actDataBase.TipoviVatAparata rather than on this instance. AddToDatabase appends a new Naziv
' only when no entry already has it, and FillComboBox_NazTipoviVatAparata lists the stored names
' in a ComboBox.
Option Strict On
Option Explicit On


<Serializable()> Public Class clsTipoviVatAparata
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overridable Overloads Function Add(ByVal value As clsTipVatAparata) As Integer
        Return Me.List.Add(value)
    End Function
    Default Public Overridable Overloads Property Item(ByVal index As Integer) As clsTipVatAparata
        Get
            Return CType(Me.List.Item(index), clsTipVatAparata)
        End Get
        Set(ByVal Value As clsTipVatAparata)
            Me.List.Item(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False and adds nothing when an entry with the same Naziv exists, so repeated calls
    ''' with one name leave a single entry.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazTipoviVatAparata As String) As Boolean
        For Each oClsTipoviVatAparata As clsTipVatAparata In actDataBase.TipoviVatAparata
            If oClsTipoviVatAparata.Naziv = NazTipoviVatAparata Then
                AddToDatabase = False
                Exit Function
            End If
        Next
        Dim oNewDatabaseItem As New clsTipVatAparata
        oNewDatabaseItem.Naziv = NazTipoviVatAparata
        actDataBase.TipoviVatAparata.Add(oNewDatabaseItem)

        AddToDatabase = True
    End Function
    Public Function FillComboBox_NazTipoviVatAparata(ByVal actComboBox As ComboBox) As Boolean

        With actComboBox
            Dim iItemIndex As Integer = -1
            ' Clearing first keeps repeated calls from duplicating items. Entries whose Naziv is
            ' Nothing are skipped, so ComboBox positions can lag behind database positions: a
            ' Nothing at position 0 puts the second entry at combo index 0.
            actComboBox.Items.Clear()

            For Each oClsTipoviVatAparta As clsTipVatAparata In actDataBase.TipoviVatAparata
                iItemIndex += 1
                If Not oClsTipoviVatAparta.Naziv Is Nothing Then
                    .Items.Add(oClsTipoviVatAparta.Naziv)
                End If
            Next
        End With
        FillComboBox_NazTipoviVatAparata = True
    End Function
End Class

<Serializable()> Public Class clsTipVatAparata

    Public Naziv As String

End Class
