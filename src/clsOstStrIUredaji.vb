Option Compare Text

Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Register of other machines and devices. Locks are "&lt;UserName&gt;.osiu" marker files, handled
''' the same way as in the substances register.
''' </summary>
<Serializable()> _
Public Class clsOstStrIUredaji
    Inherits CollectionBase
    Event ActiveDataChanged(ByVal iOstStrIUredajiItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iOstStrIUredajiItem As Integer)
        RaiseEvent ActiveDataChanged(iOstStrIUredajiItem)
    End Sub

    'Searches trough items, and returns the collection of them.
    Function ReturnByKeyWord(ByVal KeyWord As String) As clsOstStrIUredaji
        Dim actOstStrIUredaj As clsOstStrIUredaj
        Dim tmpCollection As New clsOstStrIUredaji
        ' Wrapping the keyword in "*" makes this a contains match, and Option Compare Text makes
        ' it ignore case. Wildcards typed by the user (?, #, [ ]) still act as patterns, and an
        ' empty keyword matches every item.
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each actOstStrIUredaj In modRALLETIA.actProject.OstStrIUredaji
            If actOstStrIUredaj.NazStrUredaja2 Like KeyWord Then
                tmpCollection.Add(actOstStrIUredaj)
                ' Leaving at the first matching field keeps an item from being added twice.
                GoTo Skok
            End If
            If actOstStrIUredaj.Proizvodac2 Like KeyWord Then
                tmpCollection.Add(actOstStrIUredaj)
                GoTo Skok
            End If
            If actOstStrIUredaj.SmjStrUredaja2 Like KeyWord Then
                tmpCollection.Add(actOstStrIUredaj)
                GoTo Skok
            End If
            ' StvEviBroj is a text field, so it is matched as text, independent of EviBroj.
            If actOstStrIUredaj.StvEviBroj Like KeyWord Then
                tmpCollection.Add(actOstStrIUredaj)
                GoTo Skok
            End If
Skok:
        Next
        ReturnByKeyWord = tmpCollection
    End Function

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
        Dim objOstStrIUredaj As clsOstStrIUredaj
        ActDirectory = modStrings.sbExtract(FileName, "\", True)
        objDirectory = New DirectoryInfo(ActDirectory)
        objFiles = objDirectory.GetFiles("*.osiu")
        ' Every *.osiu file is read, including the current user's own marker. An item this user is
        ' editing therefore also counts as in use.
        For Each objFile In objFiles
            objOstStrIUredaj = ReadLockFile(Of clsOstStrIUredaj)(objFile.FullName)
            ' The match is on EviBroj, so Index must be the item's number. That number equals its
            ' position only after Renumber or a sort.
            If objOstStrIUredaj IsNot Nothing AndAlso objOstStrIUredaj.EviBroj = Index Then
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
        Dim ActOstStrIUredaj As clsOstStrIUredaj = Me.Item(Index - 1)
        'Insert current item into the project data file.
        If Not LoadProjectData() Then SaveChanges = False : Exit Function
        ' An index past the end of the reloaded list appends the item through AddItem, which gives
        ' it a new EviBroj.
        If actProject.OstStrIUredaji.Count < Index Then
            actProject.OstStrIUredaji.AddItem(ActOstStrIUredaj)
        Else
            actProject.OstStrIUredaji.Item(Index - 1) = ActOstStrIUredaj
        End If
        'Remove the mark, "Read only"
        If Not SaveProjectData() Then SaveChanges = False : Exit Function
        Dim ActualDirectory As String
        ActualDirectory = modStrings.sbExtract(FileName, "\", True)
        If Dir(ActualDirectory & "\" & UserName & ".osiu", FileAttribute.Normal) <> "" Then
            '..erase mark, "Read only"
            Kill(ActualDirectory & "\" & UserName & ".osiu")
        End If
        SaveChanges = True
    End Function

    'Marks the chosen item as read only (currently modified by some user)
    '2007.06.06.
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean

        If Index - 1 >= Me.Count Or Index - 1 < 0 Then
            MarkAsReadOnly = False
            Exit Function
        End If
        Dim ActSoU As clsOstStrIUredaj = Me.Item(Index - 1)
        'Mark as read only
        Dim ActualDirectory As String
        ActualDirectory = modStrings.sbExtract(FileName, "\", True)
        Dim objFileStream As FileStream
        ' FileMode.Create replaces any earlier marker of this user, so one user holds at most one
        ' lock in this register.
        objFileStream = New FileStream(ActualDirectory & "\" & UserName & ".osiu", FileMode.Create, FileAccess.Write)
        Dim objXmlSerializer As XmlSerializer
        objXmlSerializer = New XmlSerializer(GetType(clsOstStrIUredaj))
        objXmlSerializer.Serialize(objFileStream, ActSoU)
        objFileStream.Close()
        MarkAsReadOnly = True
    End Function

    'Numbering.
    Public Function Renumber() As Boolean
        Dim SoU As clsOstStrIUredaj
        Dim actNumber As Integer = 0
        For Each SoU In Me
            actNumber = actNumber + 1
            SoU.EviBroj = actNumber
        Next
        Return True
    End Function

    ';Sorting by name. Sorts the items of the project via Array.Sort
    ';and renumbers them.
    Function SortByMark() As Integer
        ' Keys and Indexing are parallel arrays. Array.Sort reorders Indexing along with the
        ' sorted names, so Indexing(j) is the old position of the j-th item. Example: names C, A,
        ' B give Indexing 1, 2, 0.
        Dim Keys(modRALLETIA.actProject.OstStrIUredaji.Count - 1) As String
        Dim Indexing(modRALLETIA.actProject.OstStrIUredaji.Count - 1) As Integer
        Dim actItem As clsOstStrIUredaj
        Dim j As Integer = -1
        'Fill arrays
        For Each actItem In modRALLETIA.actProject.OstStrIUredaji
            j = j + 1
            Indexing(j) = j
            Keys(j) = actItem.NazStrUredaja2
        Next
        'Sort arrays
        Array.Sort(Keys, Indexing)
        'Rewrite items
        Dim tmpCollection As New clsOstStrIUredaji
        For j = 0 To modRALLETIA.actProject.OstStrIUredaji.Count - 1
            tmpCollection.Add(modRALLETIA.actProject.OstStrIUredaji.Item(Indexing(j)))
        Next
        'Add items to project
        modRALLETIA.actProject.OstStrIUredaji.Clear()
        j = 0
        For Each actItem In tmpCollection
            j = j + 1
            actItem.EviBroj = j
            modRALLETIA.actProject.OstStrIUredaji.Add(actItem)
        Next
    End Function
    ';Sorting by location. Sorts the items of the project via Array.Sort
    ';and renumbers them.
    Function SortByLocation() As Integer
        ' Same as SortByMark, but keyed on SmjStrUredaja2.
        Dim Keys(modRALLETIA.actProject.OstStrIUredaji.Count - 1) As String
        Dim Indexing(modRALLETIA.actProject.OstStrIUredaji.Count - 1) As Integer
        Dim actItem As clsOstStrIUredaj
        Dim j As Integer = -1
        'Fill arrays
        For Each actItem In modRALLETIA.actProject.OstStrIUredaji
            j = j + 1
            Indexing(j) = j
            Keys(j) = actItem.SmjStrUredaja2
        Next
        'Sort arrays
        Array.Sort(Keys, Indexing)
        'Rewrite items
        Dim tmpCollection As New clsOstStrIUredaji
        For j = 0 To modRALLETIA.actProject.OstStrIUredaji.Count - 1
            tmpCollection.Add(modRALLETIA.actProject.OstStrIUredaji.Item(Indexing(j)))
        Next
        'Add items to project
        modRALLETIA.actProject.OstStrIUredaji.Clear()
        j = 0
        For Each actItem In tmpCollection
            j = j + 1
            actItem.EviBroj = j
            modRALLETIA.actProject.OstStrIUredaji.Add(actItem)
        Next
    End Function


    'Functions for Adding and Erasing items.
    'A first, easy to use function, which doesn't need standard form of "Add" function.
    'Removes the item from the collection, when an item with EviBroj is found.
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim index As Integer = -1
        Dim actOu As clsOstStrIUredaj
        ' The position is counted in actProject.OstStrIUredaji but removed from this collection,
        ' so both must hold the same items in the same order. Returns -1 when no item has that
        ' number.
        For Each actOu In modRALLETIA.actProject.OstStrIUredaji
            index += 1
            If actOu.EviBroj = EviBroj Then
                Me.RemoveAt(index)
                Return index
            End If
        Next
        Return -1
    End Function
    'A first, easy to use function, which doesn't need standard form of "Add" function.
    'Just adds the item in the collection.
    'Important, iOstStrIUredajiItem is set to the index of the inserted item.
    Public Function AddItem(ByVal value As clsOstStrIUredaj) As Integer
        Dim Exist As Boolean = True
        Dim Count As Integer = 0, actIndex As Integer = -1
        Exist = True
        ' Finds the lowest unused number, starting from 1. Example: numbers 1, 2 and 4 give 3, and
        ' the item is inserted at position 2.
        While Exist
            Count += 1
            actIndex = Count
            Exist = False
            Dim actOu As clsOstStrIUredaj
            For Each actOu In Me.List
                If actOu.EviBroj = actIndex Then Exist = True
            Next
        End While
        value.EviBroj = actIndex
        iOstStrIUredajiItem = Count - 1
        Me.List.Insert(Count - 1, value)
    End Function
    'Adds a new item to the collection.
    Public Overloads Overridable Function Add(ByVal value As clsOstStrIUredaj) As Integer
        Me.List.Add(value)
    End Function
    Default Public Overloads Overridable Property Item(ByVal index As Integer) As clsOstStrIUredaj
        Get
            Return CType(Me.List(index), clsOstStrIUredaj)
        End Get
        Set(ByVal value As clsOstStrIUredaj)
            Me.List(index) = value
        End Set
    End Property
End Class
