' Keeps the project's list of installation records (clsGroInstalacija), each numbered by a 1-based
' EviBroj, and coordinates editing between users through per-user lock files named UserName plus
' ".gi" in the folder derived from FileName. MarkAsReadOnly writes the selected record to the
' caller's lock file. CheckIsInUse scans every lock file in that folder for a record number.
' SaveChanges calls LoadProjectData, writes the record into actProject.GroInstalacije, saves, and
' then deletes the lock. Search and sorting read the shared actProject.GroInstalacije list.
' AddItem takes the lowest free record number, while Renumber and the sorts rewrite EviBroj as 1
' to Count.
Option Compare Text

Imports System.IO

<Serializable()> Public Class clsGroInstalacije
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelGroInsItem As Integer)

    ''' <summary>
    ''' Visual Basic lets only the declaring class raise its event, so code outside the class uses
    ''' this to signal ActiveDataChanged with the selected index.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelGroInsItem As Integer)
        RaiseEvent ActiveDataChanged(iSelGroInsItem)
    End Sub

    ''' <summary>
    ''' Searches actProject.GroInstalacije rather than this instance and returns the matching
    ''' objects themselves in a new collection.
    ''' </summary>
    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsGroInstalacije
        Dim pItemS As New clsGroInstalacije
        Dim pItem As clsGroInstalacija

        ' Wrapping the keyword in asterisks makes Like a substring test, and Option Compare Text
        ' makes it ignore case, so keyword "hal" matches ObjProstor "Main Hall".
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each pItem In actProject.GroInstalacije
            If pItem.ObjProstor Like KeyWord Then pItemS.Add(pItem)
        Next pItem
        ReturnByKeyWord = pItemS
    End Function

    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' A lock file that cannot be read is skipped. Any other error ends the function with the
        ' default result False.
        On Error GoTo Err

        If (Index - 1 > Count) Or (Index - 1 < 0) Then
            CheckIsInUse = False
            Exit Function
        End If

        Dim curPath As String
        Dim curFileS As FileInfo
        Dim curGi As clsGroInstalacija
        Dim fileS() As System.IO.FileInfo

        ' Lock files are looked for in the folder derived from FileName by sbExtract, the same
        ' folder that MarkAsReadOnly writes to and SaveChanges deletes from.
        curPath = sbExtract(FileName, "\", True)

        Dim dirInfo As New DirectoryInfo(curPath)
        fileS = dirInfo.GetFiles("*.gi")
        For Each curFileS In fileS
            ' A lock names a record by its EviBroj, so Index is compared with that number rather
            ' than with a list position; a Nothing result is passed over.
            curGi = ReadLockFile(Of clsGroInstalacija)(curFileS.FullName)
            If curGi IsNot Nothing AndAlso curGi.EviBroj = Index Then
                CheckIsInUse = True
                Exit Function
            End If
        Next curFileS
        CheckIsInUse = False

        Exit Function
Err:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        Dim curGi As clsGroInstalacija
        Dim curPath As String

        ' Index is 1-based: with 3 items the valid values are 1 to 3, and Item(Index - 1) reads
        ' positions 0 to 2.
        If (Index - 1 >= Count) Or (Index - 1 < 0) Then
            SaveChanges = False
            Exit Function
        End If

        ' The record is taken before LoadProjectData runs, so this edited object is what gets
        ' written into actProject.GroInstalacije afterwards.
        curGi = Item(Index - 1)
        If Not LoadProjectData() Then
            SaveChanges = False
            Exit Function
        End If

        ' If the project list holds fewer than Index items, the record is appended at the end;
        ' otherwise it replaces the entry at the same position.
        If actProject.GroInstalacije.Count < Index Then
            actProject.GroInstalacije.AddItem(curGi)
        Else
            actProject.GroInstalacije.Item(Index - 1) = curGi
        End If
        If Not SaveProjectData() Then
            SaveChanges = False
            Exit Function
        End If

        ' The user's lock file is deleted only after both load and save succeed; any earlier False
        ' return leaves the lock in place.
        curPath = sbExtract(FileName, "\", True)
        If Dir(curPath & "\" & UserName & ".gi") <> "" Then
            Kill(curPath & "\" & UserName & ".gi")
        End If

        SaveChanges = True
    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            Return False
        End If

        Dim curGILock As clsGroInstalacija = Item(Index - 1)
        Dim curPath As String
        Dim curSr As System.IO.FileStream = Nothing
        Dim curXs As System.Xml.Serialization.XmlSerializer = Nothing

        curPath = sbExtract(FileName, "\", True)
        ' FileMode.Create overwrites an earlier lock from the same user, so each user name has at
        ' most one lock file.
        curSr = New IO.FileStream(curPath & "\" & UserName & ".gi", IO.FileMode.Create, IO.FileAccess.Write)
        curXs = New System.Xml.Serialization.XmlSerializer(GetType(clsGroInstalacija))
        curXs.Serialize(curSr, curGILock)
        curSr.Close()

        Return True
    End Function

    Public Function Renumber() As Boolean
        Dim I As Integer = 0
        Dim actItem As clsGroInstalacija

        ' Numbers follow list order: three items get EviBroj 1, 2 and 3, whatever they held
        ' before.
        For Each actItem In Me
            I = I + 1
            actItem.EviBroj = I
        Next

        Return True
    End Function

    Public Function SortByMark() As Integer
        Dim I As Integer
        ' Keys and Items are parallel arrays. Array.Sort(Keys, Items) reorders Items along with
        ' the keys, so ObjProstor values "B", "A", "C" turn Items 0, 1, 2 into 1, 0, 2. Array.Sort
        ' uses the default comparer, not Option Compare Text.
        Dim Keys() As String = New String(actProject.GroInstalacije.Count - 1) {}
        Dim Items() As Integer = New Integer(actProject.GroInstalacije.Count - 1) {}
        Dim actItem As clsGroInstalacija
        Dim actItemS As clsGroInstalacije

        I = -1
        For Each actItem In actProject.GroInstalacije
            I = I + 1
            Items(I) = I
            Keys(I) = actItem.ObjProstor
        Next
        Array.Sort(Keys, Items)

        actItemS = New clsGroInstalacije
        For I = 0 To actProject.GroInstalacije.Count - 1
            actItemS.Add(actProject.GroInstalacije.Item(Items(I)))
        Next

        ' The list is cleared and refilled from the sorted copy, and EviBroj is renumbered from 1
        ' so that record numbers match the new order.
        actProject.GroInstalacije.Clear()
        I = 0
        For Each actItem In actItemS
            I = I + 1
            actItem.EviBroj = I
            actProject.GroInstalacije.Add(actItem)
        Next

        Return SortByMark
    End Function

    ''' <summary>
    ''' Orders by ObjProstor, using the same key arrays and renumbering as SortByMark.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim I As Integer
        Dim Keys() As String = New String(actProject.GroInstalacije.Count - 1) {}
        Dim Items() As Integer = New Integer(actProject.GroInstalacije.Count - 1) {}
        Dim actItem As clsGroInstalacija
        Dim actItemS As clsGroInstalacije

        I = -1
        For Each actItem In actProject.GroInstalacije
            I = I + 1
            Items(I) = I
            Keys(I) = actItem.ObjProstor
        Next
        Array.Sort(Keys, Items)

        actItemS = New clsGroInstalacije
        For I = 0 To actProject.GroInstalacije.Count - 1
            actItemS.Add(actProject.GroInstalacije.Item(Items(I)))
        Next

        actProject.GroInstalacije.Clear()
        I = 0
        For Each actItem In actItemS
            I = I + 1
            actItem.EviBroj = I
            actProject.GroInstalacije.Add(actItem)
        Next

        Return SortByLocation
    End Function

    ''' <summary>
    ''' Finds the position of the first record in actProject.GroInstalacije whose EviBroj matches,
    ''' then removes that position from this collection. Returns -1 when nothing matches.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim objII As clsGroInstalacija
        Dim curI As Integer

        curI = -1
        For Each objII In actProject.GroInstalacije
            curI = curI + 1
            If objII.EviBroj = EviBroj Then
                RemoveAt(curI)
                Return curI
            End If
        Next

        Return -1
    End Function

    Public Function AddItem(ByVal value As clsGroInstalacija) As Integer
        Dim pItemS As clsGroInstalacija
        Dim curId As Integer
        Dim curI As Integer
        Dim bExists As Boolean

        ' Tries 1, 2, 3 and so on until a number is not used as EviBroj by any item. With 1, 2 and
        ' 4 present, the new record gets 3 and is inserted at position 2.
        bExists = True
        curI = 0
        curId = -1
        bExists = True
        Do While bExists = True
            curI = curI + 1
            curId = curI
            bExists = False
            For Each pItemS In List
                If pItemS.EviBroj = curId Then
                    bExists = True
                End If
            Next pItemS
        Loop

        value.EviBroj = curId
        ' iSelGroInsItem receives the 0-based position of the new record.
        iSelGroInsItem = curI - 1
        List.Insert(curI - 1, value)
        Return 0
    End Function

    ''' <summary>
    ''' Appends without assigning EviBroj; the function has no Return, so it yields 0.
    ''' </summary>
    Public Overloads Function Add(ByVal value As clsGroInstalacija) As Integer
        List.Add(value)
    End Function

    ''' <summary>
    ''' This index is 0-based, unlike the 1-based Index arguments of the other methods.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As clsGroInstalacija
        Get
            Return CType(List(index), clsGroInstalacija)
        End Get
        Set(ByVal Value As clsGroInstalacija)
            List(index) = Value
        End Set
    End Property
End Class

<Serializable()> Public Class clsGroInstalacija
    ''' <summary>
    ''' A 1-based record number, matched against lock files and by RemoveItem.
    ''' </summary>
    Public EviBroj As Integer
    Public ObjProstor As String
    Public Ispitivanja As clsIspitivanja
    Public OrgJedinica As String

    Sub New()
        ' Because the inspection list is created here, a new record does not start with
        ' Ispitivanja set to Nothing.
        Ispitivanja = New clsIspitivanja
    End Sub

End Class
