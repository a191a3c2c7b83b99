Option Compare Text

''' <summary>
''' Gas installations with their inspections. ReturnByKeyWord, the sorts and RemoveItem read or
''' rewrite ActProject.PliInstalacije instead of this instance, so their results follow the
''' project's list.
''' </summary>
<System.Serializable()> _
Public Class clsPliInstalacije
    Inherits CollectionBase

    'Active data changed
    Public Event ActiveDataChanged(ByVal iSelPliInsItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelPliInsItem As Integer)
        RaiseEvent ActiveDataChanged(iSelPliInsItem)
    End Sub

    'Get object by KeyWord
    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsPliInstalacije
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim mTempPliInstalacije As New clsPliInstalacije

        ' The asterisks make Like match the keyword anywhere in ObjProstor, and Option Compare
        ' Text makes the match case-insensitive. Characters such as ?, # and [ in the keyword
        ' still act as Like patterns.
        KeyWord = "*" & KeyWord & "*" 'Get objects wich contains KeyWord
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each iTempPliInstalacija In ActProject.PliInstalacije
            If iTempPliInstalacija.ObjProstor Like KeyWord Then mTempPliInstalacije.Add(iTempPliInstalacija)
        Next
        Return mTempPliInstalacije
    End Function

    'Check if record is in use
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' An unreadable marker file is skipped. Any other error jumps to err_ and the function
        ' returns False.
        On Error GoTo err_
        Dim iFileInfo As System.IO.FileInfo
        ' Lock markers are the *.pi files in the project file's directory, one per user, written
        ' by MarkAsReadOnly.
        Dim iDirName As String = sbExtract(FileName, "\", True)
        Dim iDirInfo As New System.IO.DirectoryInfo(iDirName)
        Dim iFiles() As System.IO.FileInfo = iDirInfo.GetFiles("*.pi")
        Dim iTempPliInstalacija As clsPliInstalacija

        'Check if index is within the bound of List
        If Index - 1 > Me.Count Or Index - 1 < 0 Then Return False
        
        'Check if file exists
        For Each iFileInfo In iFiles
            ' Each marker holds one serialized item. Index is matched against its EviBroj, not a
            ' list position, and the first match wins.
            'Deserialize file
            iTempPliInstalacija = ReadLockFile(Of clsPliInstalacija)(iFileInfo.FullName)

            'Test for presence of requested ID
            If iTempPliInstalacija IsNot Nothing AndAlso iTempPliInstalacija.EviBroj = Index Then
                Return True 'Requested ID is in use
            End If
        Next
        Return False 'Requested ID is free
err_:
    End Function

    'Save object to DB
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        ' Index is 1-based. The project is reloaded before the item is written back. This user's
        ' marker is deleted only after SaveProjectData succeeds, so a failed load or save leaves
        ' the item locked.
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim DirName As String
        
        'Check if index is within the bound of List
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        
        'Get object to save
        iTempPliInstalacija = Me(Index - 1)

        'Open active project
        If Not LoadProjectData() Then Return False

        'Save changes
        If ActProject.PliInstalacije.Count < Index Then
            ' An Index past the end of the project list appends. AddItem then gives the item the
            ' lowest free EviBroj, which may differ from its current one.
            ActProject.PliInstalacije.AddItem(iTempPliInstalacija)
        Else
            ActProject.PliInstalacije(Index - 1) = iTempPliInstalacija
        End If

        'Save project
        If Not SaveProjectData() Then Return False

        'Save mark to disk
        DirName = sbExtract(FileName, "\", True)
        If Dir$(DirName & "\" & UserName & ".pi") <> "" Then Kill(DirName & "\" & UserName & ".pi")
        Return True
    End Function

    'Mark item as readonly
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        ' FileMode.Create overwrites this user's earlier marker, so a user holds at most one
        ' marked item at a time.
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim iFileStream As System.IO.FileStream
        Dim iXmlSerializer As System.Xml.Serialization.XmlSerializer
        Dim DirName As String

        'Check if index is within the bound of List
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False

        'Get object to save
        iTempPliInstalacija = Me(Index - 1)

        DirName = sbExtract(FileName, "\", True)
        iFileStream = New System.IO.FileStream(DirName & "\" & UserName & ".pi", IO.FileMode.Create, IO.FileAccess.Write)
        iXmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsPliInstalacija))

        'Serialize object to file
        iXmlSerializer.Serialize(iFileStream, iTempPliInstalacija)
        iFileStream.Close()
        Return True
    End Function

    'Renumber all identiacal objects with increment
    Public Function Renumber() As Boolean
        ' Numbers items 1, 2, 3 and so on in their current list order, closing gaps left by
        ' removals.
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim TempEviBroj As Integer = 0

        For Each iTempPliInstalacija In Me
            TempEviBroj += 1
            iTempPliInstalacija.EviBroj = TempEviBroj
        Next
        Return True
    End Function

    'Sort List
    Public Function SortByMark() As Integer
        ' Array.Sort reorders idxSortBuffer together with the keys: VrsPlina {"B","A","C"} gives
        ' {1,0,2}. The sort is not stable, so items with equal VrsPlina may change places.
        Dim lstSortBuffer(ActProject.PliInstalacije.Count - 1) As String
        Dim idxSortBuffer(ActProject.PliInstalacije.Count - 1) As Integer
        Dim iCount As Integer = -1
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim Idx As Integer
        Dim TempPliInstalacije As New clsPliInstalacije

        'Build list and index array
        For Each iTempPliInstalacija In ActProject.PliInstalacije
            iCount += 1
            idxSortBuffer(iCount) = iCount
            lstSortBuffer(iCount) = iTempPliInstalacija.VrsPlina
        Next

        'Sort index array
        Array.Sort(lstSortBuffer, idxSortBuffer)

        'Sort List using sorted index array
        For Idx = 0 To ActProject.PliInstalacije.Count - 1
            ' Items are copied out before Clear because the list is refilled from the same
            ' objects.
            TempPliInstalacije.Add(ActProject.PliInstalacije(idxSortBuffer(Idx)))
        Next

        'Clear List
        ActProject.PliInstalacije.Clear()
        
        'Renumber and add to List
        iCount = 0
        For Each iTempPliInstalacija In TempPliInstalacije
            iCount += 1
            ' Sorting always renumbers, so an EviBroj seen before sorting may point to another
            ' item afterwards.
            iTempPliInstalacija.EviBroj = iCount
            ActProject.PliInstalacije.Add(iTempPliInstalacija)
        Next
    End Function

    'Sort List
    Public Function SortByLocation() As Integer
        ' Same procedure as SortByMark, keyed on ObjProstor.
        Dim lstSortBuffer(ActProject.PliInstalacije.Count - 1) As String
        Dim idxSortBuffer(ActProject.PliInstalacije.Count - 1) As Integer
        Dim iCount As Integer = -1
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim Idx As Integer
        Dim TempPliInstalacije As New clsPliInstalacije

        'Build list and index array
        For Each iTempPliInstalacija In ActProject.PliInstalacije
            iCount += 1
            idxSortBuffer(iCount) = iCount
            lstSortBuffer(iCount) = iTempPliInstalacija.ObjProstor
        Next

        'Sort index array
        Array.Sort(lstSortBuffer, idxSortBuffer)

        'Sort List using sorted index array
        For Idx = 0 To ActProject.PliInstalacije.Count - 1
            TempPliInstalacije.Add(ActProject.PliInstalacije(idxSortBuffer(Idx)))
        Next

        'Clear List
        ActProject.PliInstalacije.Clear()

        'Renumber and add to List
        iCount = 0
        For Each iTempPliInstalacija In TempPliInstalacije
            iCount += 1
            iTempPliInstalacija.EviBroj = iCount
            ActProject.PliInstalacije.Add(iTempPliInstalacija)
        Next
    End Function

    'Remove or Add single object 
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        ' The position is counted in ActProject.PliInstalacije but removed from this instance, so
        ' both must be the same list. Only the first matching EviBroj is removed, and -1 means
        ' none matched.
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim iIndex As Integer = -1

        For Each iTempPliInstalacija In ActProject.PliInstalacije
            iIndex += 1
            If iTempPliInstalacija.EviBroj = EviBroj Then
                RemoveAt(iIndex)
                Return iIndex 'Returns index of removed object
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Takes the lowest positive EviBroj not in use and inserts the item at that number minus one.
    ''' Example: numbers {1,2,4} give 3, inserted at index 2. With n items at most n numbers are
    ''' taken, so the position never exceeds Count.
    ''' </summary>
    Public Function AddItem(ByVal value As clsPliInstalacija) As Integer
        Dim iTempPliInstalacija As clsPliInstalacija
        Dim NewID As Boolean = True
        Dim NewIDX As Integer
        Dim idx As Integer = 0

        NewIDX = -1
        NewID = True
        Do While NewID = True
            idx += 1
            NewIDX = idx
            NewID = False

            For Each iTempPliInstalacija In Me.List
                If iTempPliInstalacija.EviBroj = NewIDX Then
                    NewID = True
                End If
            Next
        Loop

        'Insert new object
        value.EviBroj = NewIDX
        ' iSelPliInsItem receives the 0-based insertion position.
        iSelPliInsItem = idx - 1
        Me.List.Insert(idx - 1, value)
    End Function

    'Indexer and Add methodes - generated by code
    Public Overridable Function Add(ByVal value As clsPliInstalacija) As Integer
        List.Add(value)
    End Function

    ''' <summary>
    ''' Zero-based, unlike the 1-based Index of SaveChanges, MarkAsReadOnly and CheckIsInUse.
    ''' </summary>
    Default Public Overridable Property Item(ByVal index As Integer) As clsPliInstalacija
        Get
Dim iClsPliInstalacija as clsPliInstalacija
            iClsPliInstalacija = List.Item(index)
            Return iClsPliInstalacija
        End Get
        Set(ByVal Value As clsPliInstalacija)
            List.Item(index) = value
        End Set
    End Property
    'Indexer and Add methodes - generated by code
End Class

''' <summary>
''' XmlSerializer writes and reads these public fields as the .pi marker format. A renamed field
''' keeps its default value when an older marker is read.
''' </summary>
<System.Serializable()> _
Public Class clsPliInstalacija
    Public EviBroj As Integer
    Public ObjProstor As String
    Public VrsPlina As String
    Public Ispitivanja As New clsIspitivanja
    Public OrgJedinica As String
End Class
