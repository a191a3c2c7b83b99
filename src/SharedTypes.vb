' Defines three lookup lists of names, each a CollectionBase paired with a record class that holds
' only Naziv. AddToDatabase appends a name to the matching list in modRALLETIA.actDataBase only
' when no entry already has it. The FillComboBox_ methods rebuild a combo box from that same list,
' so a name added through AddToDatabase appears on the next fill.
Option Explicit On 
Option Strict On

''' <summary>
''' Typed list of job titles. Adding and filling the drop-down work on the shared list in
''' modRALLETIA.actDataBase.Poslovi, not on this instance.
''' </summary>
<Serializable()> Public Class clsPoslovi
    Inherits System.Collections.CollectionBase
    ''' <summary>
    ''' Visual Basic lets only the declaring class raise its events, so RaiseEvent_ActiveDataChanged
    ''' is the way outside code notifies listeners.
    ''' </summary>
    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    ''' <summary>
    ''' Appends and returns the new index, with no duplicate check, unlike AddToDatabase.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal value As clsPosao) As Integer
        Return Me.List.Add(value)
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsPosao
        Get
            Return CType(Me.List(index), clsPosao)
        End Get
        Set(ByVal Value As clsPosao)
            Me.List(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns False and changes nothing when an entry's Naziv already equals Posao. Otherwise it
    ''' appends a new clsPosao through Add and returns True.
    ''' </summary>
    Public Function AddToDatabase(ByVal Posao As String) As Boolean
        For Each liPosao As clsPosao In modRALLETIA.actDataBase.Poslovi
            If liPosao.Naziv = Posao Then Return False
        Next
        Dim NewPosao As New clsPosao
        NewPosao.Naziv = Posao
        modRALLETIA.actDataBase.Poslovi.Add(NewPosao)
        Return True
    End Function
    ''' <summary>
    ''' Clears the box first, so repeated calls do not duplicate entries. Entries whose Naziv is
    ''' Nothing are skipped, which shifts later combo positions away from list positions, so text
    ''' rather than index identifies an entry; it always returns True.
    ''' </summary>
    Public Function FillComboBox_PosKojeRadObavlja(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim liLoopVar As Integer = -1
            actComboBox.Items.Clear()
            For Each liPosao As clsPosao In modRALLETIA.actDataBase.Poslovi
                liLoopVar += 1
                If Not liPosao.Naziv Is Nothing Then
                    .Items.Add(liPosao.Naziv)
                Else
                End If
            Next
        End With
        Return True
    End Function
End Class
''' <summary>
''' Naziv is both the displayed text and the key AddToDatabase checks for duplicates.
''' </summary>
<Serializable()> Public Class clsPosao
    Public Naziv As String
End Class
''' <summary>
''' Typed list of device manufacturers. Its methods use the shared list in
''' modRALLETIA.actDataBase.ProizvodaciStrUredaja, whatever instance they are called on.
''' </summary>
<Serializable()> Public Class clsProizvodaciStrUredaja
    Inherits System.Collections.CollectionBase
    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    Public Overridable Overloads Function Add(ByVal value As clsProizvodacStrUredaja) As Integer
        Return Me.List.Add(value)
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsProizvodacStrUredaja
        Get
            Return CType(Me.List(index), clsProizvodacStrUredaja)
        End Get
        Set(ByVal Value As clsProizvodacStrUredaja)
            Me.List(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Applies the same duplicate check as clsPoslovi.AddToDatabase, returning False on a match and
    ''' True after appending.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazProizvodaciStrUredaja As String) As Boolean
        For Each liProizvodaciStrUredaja As clsProizvodacStrUredaja In modRALLETIA.actDataBase.ProizvodaciStrUredaja
            If liProizvodaciStrUredaja.Naziv = NazProizvodaciStrUredaja Then Return False
        Next
        Dim NewProizvodaciStrUredaja As New clsProizvodacStrUredaja
        NewProizvodaciStrUredaja.Naziv = NazProizvodaciStrUredaja
        modRALLETIA.actDataBase.ProizvodaciStrUredaja.Add(NewProizvodaciStrUredaja)
        Return True
    End Function
    ''' <summary>
    ''' Clears the box, then adds each non-Nothing Naziv in list order; combo positions can differ
    ''' from list positions and it always returns True.
    ''' </summary>
    Public Function FillComboBox_NazProizvodaciStrUredaja(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim liLoopVar As Integer = -1
            actComboBox.Items.Clear()
            For Each liProizvodacStrUredaja As clsProizvodacStrUredaja In modRALLETIA.actDataBase.ProizvodaciStrUredaja
                liLoopVar += 1
                If Not liProizvodacStrUredaja.Naziv Is Nothing Then
                    .Items.Add(liProizvodacStrUredaja.Naziv)
                Else
                End If
            Next
        End With
        Return True
    End Function
End Class
''' <summary>
''' Naziv is the displayed text and the duplicate key.
''' </summary>
<Serializable()> Public Class clsProizvodacStrUredaja
    Public Naziv As String
End Class
''' <summary>
''' Typed list of fire-extinguisher manufacturers. It works on
''' modRALLETIA.actDataBase.ProizvodaciVatAparata, like the other lookup lists.
''' </summary>
<Serializable()> Public Class clsProizvodaciVatAparata
    Inherits System.Collections.CollectionBase
    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overridable Overloads Function Add(ByVal value As clsProizvodacVatAparata) As Integer
        Return Me.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsProizvodacVatAparata
        Get
            Return CType(Me.List(index), clsProizvodacVatAparata)
        End Get
        Set(ByVal Value As clsProizvodacVatAparata)
            Me.List(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns False on an existing equal Naziv; otherwise it appends a new record and returns
    ''' True.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazProizvodaciVatAparata As String) As Boolean
        For Each liProizvodaciVatAparata As clsProizvodacVatAparata In modRALLETIA.actDataBase.ProizvodaciVatAparata
            If liProizvodaciVatAparata.Naziv = NazProizvodaciVatAparata Then Return False
        Next
        Dim NewProizvodaciVatAparata As New clsProizvodacVatAparata
        NewProizvodaciVatAparata.Naziv = NazProizvodaciVatAparata
        modRALLETIA.actDataBase.ProizvodaciVatAparata.Add(NewProizvodaciVatAparata)
        Return True
    End Function
    ''' <summary>
    ''' Clears the box and adds each non-Nothing Naziv in list order; it always returns True.
    ''' </summary>
    Public Function FillComboBox_NazProizvodaciVatAparata(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim liLoopVar As Integer = -1
            actComboBox.Items.Clear()
            For Each liProizvodacVatAparata As clsProizvodacVatAparata In modRALLETIA.actDataBase.ProizvodaciVatAparata
                liLoopVar += 1
                If Not liProizvodacVatAparata.Naziv Is Nothing Then
                    .Items.Add(liProizvodacVatAparata.Naziv)
                Else
                End If
            Next
        End With
        Return True
    End Function
End Class
''' <summary>
''' Naziv is the displayed text and the duplicate key.
''' </summary>
<Serializable()> Public Class clsProizvodacVatAparata
    Public Naziv As String
End Class
