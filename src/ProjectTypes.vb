' Holds two project lists of numbered records, each a CollectionBase whose items carry an EviBroj
' meant to equal their 1-based position. Editing one record runs a lock cycle for users who share
' the project folder. MarkAsReadOnly writes the record as XML to a per-user lock file, and
' CheckIsInUse scans every lock file of that kind for the record's number. SaveChanges then
' reloads the project data, writes that one record back into modRALLETIA.actProject, saves, and
' deletes the caller's lock. AddItem reuses the lowest free number, while Renumber and the sorts
' reset numbers to positions; under Option Compare Text, Like patterns here ignore case.
Option Compare Text

<Serializable()> _
Public Class clsPriRadilista
    Inherits System.Collections.CollectionBase
    ''' <summary>
    ''' Visual Basic lets only the declaring class raise its events, so RaiseEvent_ActiveDataChanged
    ''' is how outside code notifies listeners of a new selected index.
    ''' </summary>
    Public Event ActiveDataChanged(ByVal iSelPriGradilista As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelPriGradilista As Integer)
        RaiseEvent ActiveDataChanged(iSelPriGradilista)
    End Sub
    ''' <summary>
    ''' Index is 1-based and is compared with each lock file's EviBroj, so it finds the right record
    ''' only while numbers match positions. The current user's own lock file is scanned too, so a
    ''' record the caller locked itself also reports True.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' Any error, such as an unreadable folder, ends the function with the default False. A lock
        ' file that cannot be read is skipped and the remaining ones are still checked.
        On Error GoTo ErrHandler
        If (Index - 1 > Me.Count) Or (Index - 1) < 0 Then Return False
        Dim f1 As IO.FileInfo
        Dim FilePath As String
        ' The lock files live in the directory that modStrings.sbExtract derives from the project
        ' file path. MarkAsReadOnly writes them there and SaveChanges deletes them there.
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        Dim dir As IO.DirectoryInfo
        dir = New IO.DirectoryInfo(FilePath)
        Dim obj As IO.FileInfo() = dir.GetFiles("*.OIR-4")
        Dim PriRadilista As clsPriRadiliste
        For Each f1 In obj
            PriRadilista = ReadLockFile(Of clsPriRadiliste)(f1.FullName)
            If PriRadilista IsNot Nothing AndAlso PriRadilista.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
ErrHandler:
    End Function
    ''' <summary>
    ''' Merges one edited record into freshly loaded project data instead of saving this list whole,
    ''' so only that entry changes in the saved project. It returns False if Index is outside
    ''' 1..Count or if loading or saving fails, and in those cases the caller's lock file stays in
    ''' place.
    ''' </summary>
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If (Index - 1 >= Me.Count) Or (Index - 1) < 0 Then Return False
        Dim PriRadilista As clsPriRadiliste = Me(Index - 1)
        If Not modRALLETIA.LoadProjectData() Then Return False
        ' If the reloaded list is shorter than Index, AddItem adds the record under the lowest
        ' free number rather than Index. For example, with stored numbers 1 and 2 and Index 4, it
        ' becomes number 3 at position 2.
        If modRALLETIA.actProject.PriRadilista.Count < Index Then
            modRALLETIA.actProject.PriRadilista.AddItem(PriRadilista)
        Else
            modRALLETIA.actProject.PriRadilista.Item(Index - 1) = PriRadilista
        End If
        If Not modRALLETIA.SaveProjectData() Then Return False
        Dim FilePath As String
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        ' The lock is removed only after a successful save. Because the file name is the user
        ' name, only the caller's own lock is deleted.
        If Not Dir(FilePath & "\" & modRALLETIA.UserName & ".OIR-4", FileAttribute.Normal) = "" Then
            Kill(FilePath & "\" & modRALLETIA.UserName & ".OIR-4")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Claims a record for editing by writing it as XML to &lt;folder&gt;\&lt;UserName&gt;.OIR-4,
    ''' the file CheckIsInUse reads. FileMode.Create overwrites an earlier lock by the same user, so
    ''' each user holds at most one lock of this kind.
    ''' </summary>
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If (Index - 1 >= Me.Count) Or (Index - 1) < 0 Then Return False
        Dim PriRadilista As clsPriRadiliste = Me(Index - 1)
        Dim FilePath As String
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        Dim fs As New IO.FileStream(FilePath & "\" & modRALLETIA.UserName & ".OIR-4", IO.FileMode.Create, IO.FileAccess.Write)
        Dim mySerializer As New System.Xml.Serialization.XmlSerializer(GetType(clsPriRadiliste))
        mySerializer.Serialize(fs, PriRadilista)
        fs.Close()
        Return True
    End Function
    ''' <summary>
    ''' Sets EviBroj to 1, 2, 3 and so on in list order, so numbers match positions again after
    ''' removals or reordering.
    ''' </summary>
    Public Function Renumber() As Boolean
        Dim lip As clsPriRadiliste
        Dim liLoopVar As Integer = 0
        For Each lip In Me
            liLoopVar += 1
            lip.EviBroj = liLoopVar
        Next
        Return True
    End Function
    ''' <summary>
    ''' Gives the record the smallest positive EviBroj not yet used and inserts it at that number's
    ''' position, then stores that position in modRALLETIA.iSelPriGradilista and returns it. With
    ''' numbers 1, 2 and 4 present, the loop tries 1, 2 and 3, picks 3, and inserts at index 2 ahead
    ''' of number 4. The smallest free number is at most Count + 1, so the insert position never
    ''' passes Count, and with contiguous numbers the record is appended.
    ''' </summary>
    Public Function AddItem(ByVal value As clsPriRadiliste) As Integer
        Dim lip As clsPriRadiliste
        Dim Found As Boolean = True
        Dim liLoopVar As Integer = 0
        Dim liTestVar As Integer = -1
        Dim NewIndex As Integer
        Found = True
        While Found
            liLoopVar += 1
            liTestVar = liLoopVar
            Found = False
            For Each lip In Me.List
                If (lip.EviBroj = liTestVar) Then Found = True
            Next
        End While
        value.EviBroj = liTestVar
        modRALLETIA.iSelPriGradilista = liLoopVar - 1
        Me.List.Insert(liLoopVar - 1, value)
        NewIndex = liLoopVar - 1
        Return NewIndex
    End Function
    ''' <summary>
    ''' Appends without touching EviBroj, unlike AddItem, and returns the new index.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal value As clsPriRadiliste) As Integer
        Return Me.List.Add(value)
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsPriRadiliste
        Get
            ' A negative index yields Nothing instead of an exception, but an index at or past
            ' Count still fails in the underlying list.
            If index < 0 Then Return Nothing
            Return CType(Me.List(index), clsPriRadiliste)
        End Get
        Set(ByVal Value As clsPriRadiliste)
            Me.List(index) = Value
        End Set
    End Property
End Class
<Serializable()> _
Public Class clsPriRadiliste
    Public EviBroj As Integer
    Public PunaAdresa As String
    Public VrsRadova As String
    Public MaxBrZaposlenih As Integer
    Public DatPocRadova As String
    Public RokIzvodjenja As String
    Public Napomena As String
    Public Rukovoditelj As New clsRadnik
    Public Poslovodja As New clsRadnik
    Public Ovlastenici As New clsRadnici
    Public ProOvlRadnik As New clsRadnik
End Class
''' <summary>
''' Uses the same numbering and lock cycle as clsPriRadilista, with lock files named
''' &lt;UserName&gt;.pr. The sort methods read and rewrite modRALLETIA.actProject.ProRasvjete
''' directly.
''' </summary>
<Serializable()> _
Public Class clsProRasvjete
    Inherits System.Collections.CollectionBase
    Public Event ActiveDataChanged(ByVal iSelProRasItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelProRasItem As Integer)
        RaiseEvent ActiveDataChanged(iSelProRasItem)
    End Sub
    ''' <summary>
    ''' Returns a new list of the records whose ObjProstor contains KeyWord anywhere, matched
    ''' case-insensitively under Option Compare Text. The results are the project's own objects, so
    ''' editing one edits the project record.
    ''' </summary>
    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsProRasvjete
        Dim NewProRas As New clsProRasvjete
        ' The surrounding asterisks turn the pattern into a substring match: "lab" becomes
        ' "*lab*", which matches "Main Lab 2".
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        ' The search always covers modRALLETIA.actProject.ProRasvjete, whatever instance it is
        ' called on.
        For Each liProRas As clsProRasvjeta In modRALLETIA.actProject.ProRasvjete
            If liProRas.ObjProstor Like KeyWord Then NewProRas.Add(liProRas)
        Next
        Return NewProRas
    End Function

    ''' <summary>
    ''' Works like clsPriRadilista.CheckIsInUse, but over *.pr lock files; any error returns False.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        On Error GoTo ErrHandler
        If (Index - 1 > Me.Count) Or (Index - 1) < 0 Then Return False
        Dim f1 As IO.FileInfo
        Dim FilePath As String
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        Dim dir As IO.DirectoryInfo
        dir = New IO.DirectoryInfo(FilePath)
        Dim obj As IO.FileInfo() = dir.GetFiles("*.pr")
        Dim ProRasvjeta As clsProRasvjeta
        For Each f1 In obj
            ProRasvjeta = ReadLockFile(Of clsProRasvjeta)(f1.FullName)
            If ProRasvjeta IsNot Nothing AndAlso ProRasvjeta.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
ErrHandler:
    End Function
    ''' <summary>
    ''' Runs the same reload, merge, save and unlock sequence as clsPriRadilista.SaveChanges, on the
    ''' project's ProRasvjete list and this user's .pr lock file.
    ''' </summary>
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If (Index - 1 >= Me.Count) Or (Index - 1) < 0 Then Return False
        Dim ProRasvjeta As clsProRasvjeta = Me(Index - 1)
        If Not modRALLETIA.LoadProjectData() Then Return False
        If modRALLETIA.actProject.ProRasvjete.Count < Index Then
            modRALLETIA.actProject.ProRasvjete.AddItem(ProRasvjeta)
        Else
            modRALLETIA.actProject.ProRasvjete.Item(Index - 1) = ProRasvjeta
        End If
        If Not modRALLETIA.SaveProjectData() Then Return False
        Dim FilePath As String
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        If Not Dir(FilePath & "\" & modRALLETIA.UserName & ".pr", FileAttribute.Normal) = "" Then
            Kill(FilePath & "\" & modRALLETIA.UserName & ".pr")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Writes the record as XML to this user's .pr lock file, replacing any earlier one.
    ''' </summary>
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If (Index - 1 >= Me.Count) Or (Index - 1) < 0 Then Return False
        Dim ProRasvjeta As clsProRasvjeta = Me(Index - 1)
        Dim FilePath As String
        FilePath = modStrings.sbExtract(modRALLETIA.FileName, "\", True)
        Dim fs As New IO.FileStream(FilePath & "\" & modRALLETIA.UserName & ".pr", IO.FileMode.Create, IO.FileAccess.Write)
        Dim mySerializer As New System.Xml.Serialization.XmlSerializer(GetType(clsProRasvjeta))
        mySerializer.Serialize(fs, ProRasvjeta)
        fs.Close()
        Return True
    End Function
    Public Overridable Overloads Function Add(ByVal value As clsProRasvjeta) As Integer
        Me.List.Add(value)
    End Function
    Public Function Renumber() As Boolean
        Dim liprasv As clsProRasvjeta
        Dim liLoopVar As Integer = 0
        For Each liprasv In Me
            liLoopVar += 1
            liprasv.EviBroj = liLoopVar
        Next
        Return True
    End Function
    ''' <summary>
    ''' Orders modRALLETIA.actProject.ProRasvjete by ObjProstor and renumbers it 1..n, whatever
    ''' instance it is called on. Keys and original positions sit in parallel arrays, and Array.Sort
    ''' reorders ListIndex along with the keys. Names C, A, B give ListIndex 1, 2, 0. The sort uses
    ''' the .NET string comparer rather than Option Compare Text and is not stable, so records with
    ''' equal names may swap places.
    ''' </summary>
    Public Function SortByMark() As Integer
        Dim liprasv As clsProRasvjeta
        Dim ListIndex() As Integer
        Dim RasvjIndex() As String
        ' An empty project list gives zero-length arrays, and none of the loops run.
        ReDim RasvjIndex(modRALLETIA.actProject.ProRasvjete.Count - 1)
        ReDim ListIndex(modRALLETIA.actProject.ProRasvjete.Count - 1)
        Dim liLoopVar As Integer = -1
        For Each liprasv In modRALLETIA.actProject.ProRasvjete
            liLoopVar += 1
            ListIndex(liLoopVar) = liLoopVar
            RasvjIndex(liLoopVar) = liprasv.ObjProstor
        Next
        Array.Sort(RasvjIndex, ListIndex)
        Dim liSortedProRasvjete As New clsProRasvjete
        For liLoopVar = 0 To modRALLETIA.actProject.ProRasvjete.Count - 1
            liSortedProRasvjete.Add(modRALLETIA.actProject.ProRasvjete.Item(ListIndex(liLoopVar)))
        Next
        ' The sorted copy holds the same objects, so clearing the project list loses nothing. Each
        ' record is re-added with EviBroj equal to its new position.
        modRALLETIA.actProject.ProRasvjete.Clear()
        liLoopVar = 0
        For Each liprasv In liSortedProRasvjete
            liLoopVar += 1
            liprasv.EviBroj = liLoopVar
            modRALLETIA.actProject.ProRasvjete.Add(liprasv)
        Next
    End Function
    ''' <summary>
    ''' Identical to SortByMark: it also orders by ObjProstor and renumbers.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim liprasv As clsProRasvjeta
        Dim ListIndex() As Integer
        Dim RasvjIndex() As String
        ReDim RasvjIndex(modRALLETIA.actProject.ProRasvjete.Count - 1)
        ReDim ListIndex(modRALLETIA.actProject.ProRasvjete.Count - 1)
        Dim liLoopVar As Integer = -1
        For Each liprasv In modRALLETIA.actProject.ProRasvjete
            liLoopVar += 1
            ListIndex(liLoopVar) = liLoopVar
            RasvjIndex(liLoopVar) = liprasv.ObjProstor
        Next
        Array.Sort(RasvjIndex, ListIndex)
        Dim liSortedProRasvjete As New clsProRasvjete
        For liLoopVar = 0 To modRALLETIA.actProject.ProRasvjete.Count - 1
            liSortedProRasvjete.Add(modRALLETIA.actProject.ProRasvjete.Item(ListIndex(liLoopVar)))
        Next
        modRALLETIA.actProject.ProRasvjete.Clear()
        liLoopVar = 0
        For Each liprasv In liSortedProRasvjete
            liLoopVar += 1
            liprasv.EviBroj = liLoopVar
            modRALLETIA.actProject.ProRasvjete.Add(liprasv)
        Next
    End Function
    ''' <summary>
    ''' Looks up the position of the record numbered EviBroj in modRALLETIA.actProject.ProRasvjete,
    ''' removes that position from this instance, and returns it, or -1 if no record has that
    ''' number. Numbers are not reset afterwards, so AddItem fills the gap later.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim liprasv As clsProRasvjeta
        Dim liLoopVar As Integer = -1
        For Each liprasv In modRALLETIA.actProject.ProRasvjete
            liLoopVar += 1
            If liprasv.EviBroj = EviBroj Then
                Me.RemoveAt(liLoopVar)
                Return liLoopVar
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Uses the same lowest-free-number insertion as clsPriRadilista.AddItem, storing the position
    ''' in modRALLETIA.iSelProRasItem.
    ''' </summary>
    Public Function AddItem(ByVal value As clsProRasvjeta) As Integer
        Dim lip As clsProRasvjeta
        Dim Found As Boolean = True
        Dim liLoopVar As Integer = 0
        Dim liTestVar As Integer = -1
        Dim NewIndex As Integer
        Found = True
        While Found
            liLoopVar += 1
            liTestVar = liLoopVar
            Found = False
            For Each lip In Me.List
                If (lip.EviBroj = liTestVar) Then Found = True
            Next
        End While
        value.EviBroj = liTestVar
        modRALLETIA.iSelProRasItem = liLoopVar - 1
        Me.List.Insert(liLoopVar - 1, value)
        NewIndex = liLoopVar - 1
        Return NewIndex
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsProRasvjeta
        Get
            ' Unlike clsPriRadilista.Item, a negative index is not caught here and fails in the
            ' underlying list.
            Return CType(Me.List(index), clsProRasvjeta)
        End Get
        Set(ByVal Value As clsProRasvjeta)
            Me.List(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Record of the ProRasvjete list: ObjProstor is its search and sort key, and EviBroj is its
''' number.
''' </summary>
<Serializable()> _
Public Class clsProRasvjeta
    Public EviBroj As Integer
    Public ObjProstor As String
    Public Ispitivanja As New clsIspitivanja
    Public OrgJedinica As String
End Class
