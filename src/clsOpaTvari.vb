Option Compare Text

Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Register of hazardous substances. Locks are XML marker files named "&lt;UserName&gt;.ot", kept
''' in the folder this class scans. Each one holds a copy of the item being edited.
''' </summary>
<Serializable()> _
Public Class clsOpaTvari
    Inherits CollectionBase
    Event ActiveDataChanged(ByVal iSelOpaTvaItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelOpaTvaItem As Integer)
        RaiseEvent ActiveDataChanged(iSelOpaTvaItem)
    End Sub

    'Checks, if the item with given index is in use by some user.
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        On Error GoTo Err_Routine
        ' Index is 1-based. Zero or a negative value returns False without looking for markers.
        If Index - 1 > Me.Count Or Index - 1 < 0 Then
            CheckIsInUse = False
            Exit Function
        End If
        Dim ActDirectory As String
        Dim objDirectory As DirectoryInfo
        Dim objFile As FileInfo
        Dim objFiles() As FileInfo
        Dim objOpaTvar As clsOpaTvar
        ActDirectory = modStrings.sbExtract(FileName, "\", True)
        objDirectory = New DirectoryInfo(ActDirectory)
        objFiles = objDirectory.GetFiles("*.ot")
        ' Every *.ot file is read, including the current user's own marker. An item this user is
        ' editing therefore also counts as in use.
        For Each objFile In objFiles
            objOpaTvar = ReadLockFile(Of clsOpaTvar)(objFile.FullName)
            ' The match is on EviBroj, so Index must be the item's number. That number equals its
            ' position only after Renumber.
            If objOpaTvar IsNot Nothing AndAlso objOpaTvar.EviBroj = Index Then
                CheckIsInUse = True
                Exit Function
            End If
        Next
        CheckIsInUse = False
        Exit Function
' An unreadable marker is skipped. Any other error, such as a missing folder, ends here and
' returns False.
Err_Routine:
        Exit Function
    End Function

    'Saves changes done on chosen item
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then
            SaveChanges = False
            Exit Function
        End If
        ' The item is taken before LoadProjectData, so the edited object itself is written into
        ' the reloaded project.
        Dim ActOpaTvar As clsOpaTvar = Me.Item(Index - 1)
        'Insert current item into the project data file.
        If Not LoadProjectData() Then SaveChanges = False : Exit Function
        ' An index past the end of the reloaded list appends the item through AddItem, which gives
        ' it a new EviBroj.
        If actProject.OpaTvari.Count < Index Then
            actProject.OpaTvari.AddItem(ActOpaTvar)
        Else
            actProject.OpaTvari.Item(Index - 1) = ActOpaTvar
        End If
        'Remove the mark, "Read only"
        If Not SaveProjectData() Then SaveChanges = False : Exit Function
        Dim ActualDirectory As String
        ActualDirectory = modStrings.sbExtract(FileName, "\", True)
        If Dir(ActualDirectory & "\" & UserName & ".ot", FileAttribute.Normal) <> "" Then
            '..erase mark, "Read only"
            Kill(ActualDirectory & "\" & UserName & ".ot")
        End If
        SaveChanges = True
    End Function

    'Marks the chosen item as read only (currently modified by some user)
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean

        If Index - 1 >= Me.Count Or Index - 1 < 0 Then
            MarkAsReadOnly = False
            Exit Function
        End If
        Dim ActOpaTvar As clsOpaTvar = Me.Item(Index - 1)
        'Mark as read only
        Dim ActualDirectory As String
        ActualDirectory = modStrings.sbExtract(FileName, "\", True)
        Dim objFileStream As FileStream
        ' FileMode.Create replaces any earlier marker of this user, so one user holds at most one
        ' lock in this register.
        objFileStream = New FileStream(ActualDirectory & "\" & UserName & ".ot", FileMode.Create, FileAccess.Write)
        Dim objXmlSerializer As XmlSerializer
        objXmlSerializer = New XmlSerializer(GetType(clsOpaTvar))
        objXmlSerializer.Serialize(objFileStream, ActOpaTvar)
        objFileStream.Close()
        MarkAsReadOnly = True
    End Function

    'Numbering.
    Public Function Renumber() As Boolean
        Dim Opa As clsOpaTvar
        Dim actNumber As Integer = 0
        ' Numbers become 1 to Count in list order.
        For Each Opa In Me
            actNumber = actNumber + 1
            Opa.EviBroj = actNumber
        Next
        Return True
    End Function

    'Functions for Adding and Erasing items.
    'A first, easy to use function, which doesn't need standard form of "Add" function.
    'Removes the item from the collection, when an item with EviBroj is found.
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim index As Integer = -1
        Dim Opa As clsOpaTvar
        ' The position is counted in actProject.OpaTvari but removed from this collection, so both
        ' must hold the same items in the same order. Returns -1 when no item has that number.
        For Each Opa In modRALLETIA.actProject.OpaTvari
            index += 1
            If Opa.EviBroj = EviBroj Then
                Me.RemoveAt(index)
                Return index
            End If
        Next
        Return -1
    End Function
    'A first, easy to use function, which doesn't need standard form of "Add" function.
    'Just adds the item in the collection.
    'Important, iSelOpaTvaItem is set to the index of the inserted item.
    Public Function AddItem(ByVal value As clsOpaTvar) As Integer
        Dim Exist As Boolean = True
        Dim Count As Integer = 0, actIndex As Integer = -1
        Exist = True
        ' Finds the lowest unused number, starting from 1. Example: numbers 1, 2 and 4 give 3, and
        ' the item is inserted at position 2.
        While Exist
            Count += 1
            actIndex = Count
            Exist = False
            Dim Opa As clsOpaTvar
            For Each Opa In Me.List
                If Opa.EviBroj = actIndex Then Exist = True
            Next
        End While
        value.EviBroj = actIndex
        iSelOpaTvaItem = Count - 1
        Me.List.Insert(Count - 1, value)
    End Function
    'Adds a new item to the collection.
    Public Overloads Overridable Function Add(ByVal value As clsOpaTvar) As Integer
        Me.List.Add(value)
    End Function
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOpaTvar
        Get
            Return CType(Me.List(index), clsOpaTvar)
        End Get
        Set(ByVal value As clsOpaTvar)
            Me.List(index) = value
        End Set
    End Property
End Class
