' Manages clsStaSusZaDojDetIGasPozara records and per-user .sszddigp lock files. MarkAsReadOnly
' serialises a record to <UserName>.sszddigp in the project folder, CheckIsInUse reads every such
' file looking for a record number, and SaveChanges reloads the project, writes the record into
' actProject, saves it and removes the caller's lock. AddItem hands out the lowest free EviBroj,
' while Renumber and both sorts rewrite the numbers as 1 to n. Both sorts refill
' actProject.StaSustaviZaDojDetIGasPozara in place.
Option Compare Text
Option Strict On
Option Explicit On
Imports System
Imports System.IO
Imports System.Xml.Serialization
<Serializable()> Public Class clsStaSustaviZaDojDetIGasPozara
    Inherits CollectionBase

    Public Event ActiveDataChanged(ByVal iSelStaSusZaDojDetIGasPozItem As Integer)
    ''' <summary>
    ''' Only code inside the class can raise its event, hence this public wrapper.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelStaSusZaDojDetIGasPozItem As Integer)
        RaiseEvent ActiveDataChanged(iSelStaSusZaDojDetIGasPozItem)
    End Sub
    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsStaSustaviZaDojDetIGasPozara
        Dim oStaSusZaDojDetIGasPozL As New clsStaSustaviZaDojDetIGasPozara
        Dim oStaSusZaDojDetIGasPoz As clsStaSusZaDojDetIGasPozara
        ' Wildcards on both sides let the keyword match anywhere within ObjProstor, and Option
        ' Compare Text makes the match ignore case. The hits share the project's record objects.
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each oStaSusZaDojDetIGasPoz In actProject.StaSustaviZaDojDetIGasPozara
            If oStaSusZaDojDetIGasPoz.ObjProstor Like KeyWord Then
                oStaSusZaDojDetIGasPozL.Add(oStaSusZaDojDetIGasPoz)
            End If
        Next
        Return oStaSusZaDojDetIGasPozL
    End Function
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean

        ' Any error, such as an unreadable project folder, ends the function with the default
        ' result False. An unreadable .sszddigp file is skipped.
        On Error GoTo ErrHandler

        ' An Index below 1 or above Count + 1 gives False before any file is read.
        If Index - 1 > Count Or Index - 1 < 0 Then
            Return False
        End If

        Dim sEviBroj As String
        Dim dirB As String
        Dim dirInfo As DirectoryInfo
        Dim files() As FileInfo
        Dim file As FileInfo
        Dim proRas As New clsStaSusZaDojDetIGasPozara
        sEviBroj = CStr(Index)
        dirB = CStr(sbExtract(FileName, "\", True))
        dirInfo = New DirectoryInfo(dirB)
        files = dirInfo.GetFiles("*.sszddigp")
        For Each file In files
            proRas = ReadLockFile(Of clsStaSusZaDojDetIGasPozara)(file.FullName)
            ' A lock counts only while its stored EviBroj equals Index, so renumbering after
            ' locking changes which record it marks.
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
        Dim item As clsStaSusZaDojDetIGasPozara
        item = Me(Index - 1)

        ' If loading or saving fails, the function returns before deleting the lock, which leaves
        ' the record marked.
        If LoadProjectData() = False Then
            Return False
        End If

        ' A position past the end of the reloaded list is appended through AddItem and may get a
        ' different EviBroj. Otherwise the entry at that position is overwritten.
        If actProject.StaSustaviZaDojDetIGasPozara.Count < Index Then
            actProject.StaSustaviZaDojDetIGasPozara.AddItem(item)
        Else
            actProject.StaSustaviZaDojDetIGasPozara(Index - 1) = item
        End If

        If SaveProjectData() = False Then
            Return False
        End If

        Dim sDir As String

        sDir = CStr(sbExtract(FileName, "\", True))
        If Dir(sDir & "\" & UserName & ".sszddigp") <> "" Then Kill(sDir & "\" & UserName & ".sszddigp")
        Return True
    End Function
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            Return False
        End If
        Dim item As clsStaSusZaDojDetIGasPozara
        item = Me(Index - 1)
        Dim dir As String
        dir = CStr(sbExtract(FileName, "\", True))
        ' Creating the file replaces the user's earlier lock, so one user marks one record at a
        ' time.
        Dim fs As New FileStream(dir & "\" & UserName & ".sszddigp", FileMode.Create, FileAccess.Write)
        Dim ser As New XmlSerializer(GetType(clsStaSusZaDojDetIGasPozara))
        ser.Serialize(fs, item)
        fs.Close()
        Return True
    End Function
    Public Function Renumber() As Boolean
        Dim item As clsStaSusZaDojDetIGasPozara
        Dim ind As Integer = 0

        For Each item In Me
            ind = ind + 1
            item.EviBroj = ind
        Next

        Return True
    End Function
    ''' <summary>
    ''' The result is never set, so the function returns 0.
    ''' </summary>
    Public Function SortByMark() As Integer
        Dim item As clsStaSusZaDojDetIGasPozara

        ' Sorts by VrsInstalacije, whereas SortByLocation uses ObjProstor. An empty list yields
        ' zero-length arrays, and every loop is skipped.
        Dim vSortArray(actProject.StaSustaviZaDojDetIGasPozara.Count - 1) As String
        Dim viSortArray(actProject.StaSustaviZaDojDetIGasPozara.Count - 1) As Integer
        Dim i As Integer = -1

        For Each item In actProject.StaSustaviZaDojDetIGasPozara
            i = i + 1
            viSortArray(i) = i
            vSortArray(i) = item.VrsInstalacije
        Next

        ' The position array follows its keys: Z, A, M at positions 0, 1, 2 sort to positions 1,
        ' 2, 0.
        Array.Sort(vSortArray, viSortArray)

        Dim StaSusZaDojDetIGasPoz As New clsStaSustaviZaDojDetIGasPozara
        For i = 0 To actProject.StaSustaviZaDojDetIGasPozara.Count - 1
            StaSusZaDojDetIGasPoz.Add(actProject.StaSustaviZaDojDetIGasPozara(viSortArray(i)))
        Next

        ' The sorted copy holds the same objects, so it has to be built before Clear. Refilling
        ' the list then renumbers each record 1 to n.
        actProject.StaSustaviZaDojDetIGasPozara.Clear()
        i = 0
        For Each item In StaSusZaDojDetIGasPoz
            i = i + 1
            item.EviBroj = i
            actProject.StaSustaviZaDojDetIGasPozara.Add(item)
        Next
    End Function
    ''' <summary>
    ''' Same steps as SortByMark, keyed on ObjProstor. Equal keys may swap, since Array.Sort is not
    ''' stable.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim item As clsStaSusZaDojDetIGasPozara

        Dim vSortArray(actProject.StaSustaviZaDojDetIGasPozara.Count - 1) As String
        Dim viSortArray(actProject.StaSustaviZaDojDetIGasPozara.Count - 1) As Integer
        Dim i As Integer = -1

        For Each item In actProject.StaSustaviZaDojDetIGasPozara
            i = i + 1
            viSortArray(i) = i
            vSortArray(i) = item.ObjProstor
        Next

        Array.Sort(vSortArray, viSortArray)

        Dim StaSusZaDojDetIGasPoz As New clsStaSustaviZaDojDetIGasPozara
        For i = 0 To actProject.StaSustaviZaDojDetIGasPozara.Count - 1
            StaSusZaDojDetIGasPoz.Add(actProject.StaSustaviZaDojDetIGasPozara(viSortArray(i)))
        Next

        actProject.StaSustaviZaDojDetIGasPozara.Clear()
        i = 0
        For Each item In StaSusZaDojDetIGasPoz
            i = i + 1
            item.EviBroj = i
            actProject.StaSustaviZaDojDetIGasPozara.Add(item)
        Next
    End Function
    ''' <summary>
    ''' Returns the 0-based position removed, or -1 if nothing matches. The position comes from the
    ''' project's list, but RemoveAt acts on this instance, and the early Return ends the loop
    ''' before the changed list is enumerated.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim item As clsStaSusZaDojDetIGasPozara
        Dim index As Integer = -1

        For Each item In actProject.StaSustaviZaDojDetIGasPozara
            index = index + 1
            If item.EviBroj = EviBroj Then
                RemoveAt(index)
                Return index
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Picks the first of 1, 2, 3 and upward that no record uses. With 2 and 3 taken, it picks 1.
    ''' </summary>
    Public Function AddItem(ByVal value As clsStaSusZaDojDetIGasPozara) As Integer
        Dim tstflag As Boolean = True
        Dim index As Integer = 0
        Dim comp As Integer = -1
        Do
            index += 1
            comp = index
            tstflag = False
            Dim item As clsStaSusZaDojDetIGasPozara
            For Each item In List
                If item.EviBroj = comp Then
                    tstflag = True
                End If
            Next
        Loop While tstflag = True

        value.EviBroj = comp
        ' With n records, the free number is at most n + 1, so inserting at that number minus 1
        ' never passes the end.
        iSelStaSusZaDojDetIGasPozItem = index - 1
        List.Insert(index - 1, value)
    End Function
    ''' <summary>
    ''' Plain append that keeps the existing EviBroj.
    ''' </summary>
    Public Overridable Function Add(ByVal value As clsStaSusZaDojDetIGasPozara) As Integer
        Call List.Add(value)
    End Function
    ''' <summary>
    ''' Zero-based, unlike the Index parameters of the methods above.
    ''' </summary>
    Default Public Overridable Property Item(ByVal index As Integer) As clsStaSusZaDojDetIGasPozara
        Get
            Return CType(List.Item(index), clsStaSusZaDojDetIGasPozara)
        End Get
        Set(ByVal Value As clsStaSusZaDojDetIGasPozara)
            List.Item(index) = Value
        End Set
    End Property
End Class
''' <summary>
''' One record. Its public fields are what XmlSerializer writes in MarkAsReadOnly.
''' </summary>
<Serializable()> Public Class clsStaSusZaDojDetIGasPozara
    Public EviBroj As Integer
    Public ObjProstor As String
    Public VrsInstalacije As String
    Public Ispitivanja As New clsIspitivanja
    Public OrgJedinica As String 'Organizacijska jedinica
End Class
