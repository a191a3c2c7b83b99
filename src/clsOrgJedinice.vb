''' <summary>
''' Register of organisational units.
''' </summary>
<Serializable()> _
Public Class clsOrgJedinice
    Inherits CollectionBase

    ';Events
    Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    ';Adds a new item to the collection.
    Public Overloads Overridable Function Add(ByVal value As clsOrgJedinica) As Integer
        Me.List.Add(value)
    End Function
    ';Default Item Property.
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOrgJedinica
        Get
            Return CType(Me.List(index), clsOrgJedinica)
        End Get
        Set(ByVal value As clsOrgJedinica)
            Me.List(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Works on modRALLETIA.actDataBase.OrgJedinice, not on this instance. Returns False and adds
    ''' nothing when a unit with the same Naziv already exists.
    ''' </summary>
    Function AddToDatabase(ByVal OrgJedinica As String) As Boolean
        Dim actJedinica As clsOrgJedinica
        'Provjeri da li ne dodajem isti podatak
        For Each actJedinica In modRALLETIA.actDataBase.OrgJedinice
            If actJedinica.Naziv = OrgJedinica Then Return False
        Next
        'Dodaj u bazu
        actJedinica = New clsOrgJedinica
        actJedinica.Naziv = OrgJedinica
        modRALLETIA.actDataBase.OrgJedinice.Add(actJedinica)
        Return True
    End Function
    '2006.01.19, Fill ComboBox_OrgJedinica via modRALLETIA.actDataBase.OrgJedinice
    Public Function FillComboBox_OrgJedinica(ByVal actComboBox As ComboBox) As Boolean
        Dim actOrgJed As clsOrgJedinica
        Dim iIndex As Integer = -1
        With actComboBox
            ' The list is rebuilt from scratch. Units whose Naziv is Nothing are left out, so
            ' combo positions can differ from positions in OrgJedinice.
            .Items.Clear()
            For Each actOrgJed In modRALLETIA.actDataBase.OrgJedinice
                iIndex = iIndex + 1
                If Not actOrgJed.Naziv Is Nothing Then
                    .Items.Add(actOrgJed.Naziv)
                End If
            Next
        End With
        Return True
    End Function
End Class

<System.Serializable()> _
Public Class clsOrgJedinica
    Public Naziv As String
    Public Sifra As String
End Class
