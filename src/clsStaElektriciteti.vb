' Holds clsStaElektricitet records and coordinates editing them through per-user .se lock files in
' the project folder. MarkAsReadOnly writes a record to <UserName>.se, CheckIsInUse scans those
' files for a record number, and SaveChanges reloads the project, merges the record into
' actProject, saves it and deletes the lock. EviBroj numbers start at 1 and are set by AddItem,
' Renumber and the sorts. Several methods act on actProject.StaElektriciteti rather than on this
' instance, and Option Compare Text makes Like ignore case.
Option Compare Text
Option Strict On
Option Explicit On
Imports System
Imports System.IO
Imports System.Xml.Serialization
<Serializable()> Public Class clsStaElektriciteti
    Inherits CollectionBase

    Public Event ActiveDataChanged(ByVal iSelStaEleItem As Integer)
    ''' <summary>
    ''' Only the declaring class can raise its own event, so this public wrapper lets other code
    ''' fire ActiveDataChanged.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelStaEleItem As Integer)
        RaiseEvent ActiveDataChanged(iSelStaEleItem)
    End Sub
    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsStaElektriciteti
        Dim oStaEleL As New clsStaElektriciteti
        Dim oStaEle As clsStaElektricitet
        ' The * wildcards on both sides let the keyword match anywhere in ObjProstor. The search
        ' runs over the project's list, and the result shares those record objects.
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each oStaEle In actProject.StaElektriciteti
            If oStaEle.ObjProstor Like KeyWord Then
                oStaEleL.Add(oStaEle)
            End If
        Next
        Return oStaEleL
    End Function
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean

        ' Any error, such as an unreadable project folder, ends the function with the default
        ' result False. An unreadable .se file is skipped.
        On Error GoTo ErrHandler

        If Index - 1 > Count Or Index - 1 < 0 Then
            Return False
        End If

        Dim sEviBroj As String
        Dim dirB As String
        Dim dirInfo As DirectoryInfo
        Dim files() As FileInfo
        Dim file As FileInfo
        Dim proRas As New clsStaElektricitet
        sEviBroj = CStr(Index)
        dirB = CStr(sbExtract(FileName, "\", True))
        dirInfo = New DirectoryInfo(dirB)
        files = dirInfo.GetFiles("*.se")
        For Each file In files
            proRas = ReadLockFile(Of clsStaElektricitet)(file.FullName)
            ' Index is compared with the EviBroj stored in each lock file, not with a position.
            If proRas IsNot Nothing AndAlso proRas.EviBroj = Index Then
                Return True
            End If
        Next
        Return False

ErrHandler:
    End Function
    Public Function SaveChanges(ByVal Index As Integer) As Boolean

        If Index - 1 >= Count Or Index - 1 < 0 Then
            Return False
        End If
        Dim item As clsStaElektricitet
        item = Me(Index - 1)

        ' A failed reload or save returns False before the lock file is deleted, so the record
        ' stays marked as in use.
        If LoadProjectData() = False Then
            Return False
        End If

        ' If the reloaded list is shorter than Index, AddItem appends the record under the lowest
        ' free EviBroj. Otherwise the record replaces the entry at that position.
        If actProject.StaElektriciteti.Count < Index Then
            actProject.StaElektriciteti.AddItem(item)
        Else
            actProject.StaElektriciteti(Index - 1) = item
        End If

        If SaveProjectData() = False Then
            Return False
        End If

        Dim sDir As String

        sDir = CStr(sbExtract(FileName, "\", True))
        If Dir(sDir & "\" & UserName & ".se") <> "" Then Kill(sDir & "\" & UserName & ".se")
        Return True
    End Function
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            Return False
        End If
        Dim item As clsStaElektricitet
        item = Me(Index - 1)
        Dim dir As String
        dir = CStr(sbExtract(FileName, "\", True))
        ' FileMode.Create overwrites any earlier lock, so each user holds at most one .se file.
        Dim fs As New FileStream(dir & "\" & UserName & ".se", FileMode.Create, FileAccess.Write)
        Dim ser As New XmlSerializer(GetType(clsStaElektricitet))
        ser.Serialize(fs, item)
        fs.Close()
        Return True
    End Function
    Public Function Renumber() As Boolean
        Dim item As clsStaElektricitet
        Dim ind As Integer = 0

        ' Numbers follow the current order and close any gaps, for example 1, 2, 3.
        For Each item In Me
            ind = ind + 1
            item.EviBroj = ind
        Next

        Return True
    End Function
    Public Function SortByMark() As Integer
        Dim item As clsStaElektricitet

        Dim vSortArray(actProject.StaElektriciteti.Count - 1) As String
        Dim viSortArray(actProject.StaElektriciteti.Count - 1) As Integer
        Dim i As Integer = -1

        For Each item In actProject.StaElektriciteti
            i = i + 1
            viSortArray(i) = i
            vSortArray(i) = item.ObjProstor
        Next

        ' Array.Sort(keys, items) moves each original position along with its key. ObjProstor
        ' values B, A, C give positions 1, 0, 2, so the second record comes first. Equal keys may
        ' swap, because the sort is not stable.
        Array.Sort(vSortArray, viSortArray)

        Dim StaElektriciteti As New clsStaElektriciteti
        For i = 0 To actProject.StaElektriciteti.Count - 1
            StaElektriciteti.Add(actProject.StaElektriciteti(viSortArray(i)))
        Next

        ' The old list is refilled in sorted order with EviBroj 1 to n, and then the project's
        ' reference moves to the new collection, which holds the same renumbered objects. The
        ' result is never assigned, so the function returns 0.
        actProject.StaElektriciteti.Clear()
        i = 0
        For Each item In StaElektriciteti
            i = i + 1
            item.EviBroj = i
            actProject.StaElektriciteti.Add(item)
        Next

        actProject.StaElektriciteti = StaElektriciteti
    End Function
    ''' <summary>
    ''' Uses the same ObjProstor key and the same steps as SortByMark.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim item As clsStaElektricitet

        Dim vSortArray(actProject.StaElektriciteti.Count - 1) As String
        Dim viSortArray(actProject.StaElektriciteti.Count - 1) As Integer
        Dim i As Integer = -1

        For Each item In actProject.StaElektriciteti
            i = i + 1
            viSortArray(i) = i
            vSortArray(i) = item.ObjProstor
        Next

        Array.Sort(vSortArray, viSortArray)

        Dim StaElektriciteti As New clsStaElektriciteti
        For i = 0 To actProject.StaElektriciteti.Count - 1
            StaElektriciteti.Add(actProject.StaElektriciteti(viSortArray(i)))
        Next

        actProject.StaElektriciteti.Clear()
        i = 0
        For Each item In StaElektriciteti
            i = i + 1
            item.EviBroj = i
            actProject.StaElektriciteti.Add(item)
        Next

        actProject.StaElektriciteti = StaElektriciteti
    End Function
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim item As clsStaElektricitet
        Dim index As Integer = -1

        ' The position is found in the project's list but removed from this instance, so both must
        ' hold records in the same order. Returning right after RemoveAt avoids advancing the
        ' enumerator over a changed list.
        For Each item In actProject.StaElektriciteti
            index = index + 1
            If item.EviBroj = EviBroj Then
                RemoveAt(index)
                Return index
            End If
        Next
        Return -1
    End Function

    Public Function AddItem(ByVal value As clsStaElektricitet) As Integer
        Dim tstflag As Boolean = True
        Dim index As Integer = 0
        Dim comp As Integer = -1

        ' Tries 1, 2, 3 and upward for the first unused EviBroj, rescanning the whole list for
        ' each candidate. With 1, 2 and 4 taken, it picks 3.
        Do
            index += 1
            comp = index
            tstflag = False
            Dim item As clsStaElektricitet
            For Each item In List
                If item.EviBroj = comp Then
                    tstflag = True
                End If
            Next
        Loop While tstflag = True

        value.EviBroj = comp

        ' With n records, the free number is at most n + 1, so inserting at that number minus 1
        ' stays within the list.
        iSelStaEleItem = index - 1
        List.Insert(index - 1, value)
    End Function

    ''' <summary>
    ''' Appends the record and keeps its EviBroj, which is why the search and the sorts use it.
    ''' </summary>
    Public Overridable Function Add(ByVal value As clsStaElektricitet) As Integer
        Call List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsStaElektricitet
        Get
            Return CType(List.Item(index), clsStaElektricitet)
        End Get
        Set(ByVal Value As clsStaElektricitet)
            List.Item(index) = Value
        End Set
    End Property
   
    
End Class
''' <summary>
''' One record. XmlSerializer writes its public fields into a lock file in MarkAsReadOnly.
''' </summary>
<Serializable()> Public Class clsStaElektricitet
    Public EviBroj As Integer
    Public ObjProstor As String
    Public Ispitivanja As New clsIspitivanja
    Public OrgJedinica As String 'Organizacijska jedinica
End Class
