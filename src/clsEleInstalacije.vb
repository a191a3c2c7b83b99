' Manages the list of electrical installation entries, each numbered by EviBroj and described by
' its ObjProstor text. Most helpers act on the shared actProject.EleInstalacije list rather than
' on the instance they are called on. ReturnByKeyWord filters that list into a new collection, and
' the sort functions rebuild it in ObjProstor order and renumber it from 1. MarkAsReadOnly writes
' a UserName.ei mark, CheckIsInUse reads all marks, and SaveChanges stores into the reloaded
' project before removing the caller's mark.
Option Compare Text
Option Explicit On

Imports System.Xml.Serialization
Imports System.IO

<Serializable()> _
Public Class clsEleInstalacije
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelEleInsItem As Integer)

    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelEleInsItem As Integer)
        RaiseEvent ActiveDataChanged(iSelEleInsItem)
    End Sub

    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsEleInstalacije
        Dim newEleIns As New clsEleInstalacije
        ' Wrapping the keyword in * turns the Like test into a substring search; under Option
        ' Compare Text it ignores case, so "hall" matches "Main Hall".
        KeyWord = "*" & KeyWord & "*"
        ' "[" opens a character list in a Like pattern, so the keyword passes through
        ' EscapeUnclosedBracket before matching.
        KeyWord = EscapeUnclosedBracket(KeyWord)
        Dim actEleInstalacija As clsEleInstalacija
        For Each actEleInstalacija In actProject.EleInstalacije
            If actEleInstalacija.ObjProstor Like KeyWord Then
                ' The new collection holds the same item objects as the project list, so editing a
                ' returned item edits the project's item.
                newEleIns.Add(actEleInstalacija)
            End If
        Next
        Return newEleIns
    End Function

    ''' <summary>
    ''' Uses the same marking scheme as clsDogSmrtOzljede with *.ei files. A mark file that cannot
    ''' be read is skipped; any other error jumps to the empty handler and returns False.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean

        On Error GoTo CheckIsInUse_Error

        ' Index is 1-based; values below 1 return False before the folder is scanned.
        If ((Index - 1) > Me.Count Or (Index - 1) < 0) Then Return False

        Dim mFi As FileInfo
        Dim DirName As String = sbExtract(FileName, "\", True)
        Dim di As DirectoryInfo = _
        New DirectoryInfo(DirName)
        Dim aryFi As FileInfo() = di.GetFiles("*.ei")
        Dim actEleInstalacija As clsEleInstalacija
        For Each mFi In aryFi
            actEleInstalacija = ReadLockFile(Of clsEleInstalacija)(mFi.FullName)
            ' Any user's mark counts, the caller's own included.
            If actEleInstalacija IsNot Nothing AndAlso actEleInstalacija.EviBroj = Index Then
                Return True
            End If
        Next
        Return False

CheckIsInUse_Error:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean

        If ((Index - 1) >= Me.Count Or (Index - 1) < 0) Then Return False

        Dim actEleInstalacija As clsEleInstalacija = Me.Item(Index - 1)
        ' Reloading first means the entry is written into the current stored project, not an older
        ' in-memory copy.
        If Not LoadProjectData() Then Return False
        ' An Index beyond the stored count appends through AddItem, which assigns a fresh EviBroj;
        ' otherwise entry Index - 1 is replaced.
        If actProject.EleInstalacije.Count < Index Then
            actProject.EleInstalacije.AddItem(actEleInstalacija)
        Else
            actProject.EleInstalacije.Item(Index - 1) = actEleInstalacija
        End If

        If Not SaveProjectData() Then Return False
        Dim DirName As String = sbExtract(FileName, "\", True)
        ' The caller's mark is removed only after SaveProjectData succeeds.
        If Dir(DirName & "\" & UserName & ".ei") <> "" Then
            Kill(DirName & "\" & UserName & ".ei")
        End If
        Return True

    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean

        If ((Index - 1) >= Me.Count Or (Index - 1) < 0) Then Return False

        Dim actEleInstalacija As clsEleInstalacija = Me.Item(Index - 1)

        Dim DirName As String = sbExtract(FileName, "\", True)
        ' Creating the file overwrites any earlier mark by the same user.
        Dim fs As New FileStream(DirName & "\" & UserName & ".ei", FileMode.Create, FileAccess.Write)
        Dim XMLserial As New XmlSerializer(GetType(clsEleInstalacija))
        XMLserial.Serialize(fs, actEleInstalacija)
        fs.Close()
        Return True

    End Function

    Public Function Renumber() As Boolean

        Dim i As Integer = 0
        Dim actEleInstalacija As clsEleInstalacija
        ' Resets numbers to 1..Count in list order, e.g. 3, 8, 9 become 1, 2, 3.
        For Each actEleInstalacija In Me
            i = i + 1
            actEleInstalacija.EviBroj = i
        Next
        Return True

    End Function

    Public Function SortByMark() As Integer
        ' With an empty list both arrays have length zero, the loops do nothing, and the list
        ' stays empty.
        Dim str(modRALLETIA.actProject.EleInstalacije.Count - 1) As String
        Dim ind(modRALLETIA.actProject.EleInstalacije.Count - 1) As Integer
        Dim i As Integer = -1
        Dim actEleIns As clsEleInstalacija
        For Each actEleIns In actProject.EleInstalacije
            i = i + 1
            ind(i) = i
            str(i) = actEleIns.ObjProstor
        Next
        ' Sorting the positions alongside the ObjProstor keys leaves ind listing original
        ' positions in key order; e.g. keys B, A, C give ind 1, 0, 2. Ordering uses Array.Sort's
        ' default string comparison, not Option Compare Text.
        Array.Sort(str, ind)
        Dim OrderedList As New clsEleInstalacije
        For i = 0 To actProject.EleInstalacije.Count - 1
            OrderedList.Add(actProject.EleInstalacije(ind(i)))
        Next
        ' OrderedList keeps references to every entry, so clearing the project list loses none of
        ' them before they are re-added.
        actProject.EleInstalacije.Clear()
        i = 0
        For Each actEleIns In OrderedList
            i = i + 1
            ' Entries are renumbered from 1 in their new order, so old EviBroj values no longer
            ' identify the same entries.
            actEleIns.EviBroj = i
            actProject.EleInstalacije.Add(actEleIns)
        Next

    End Function

    ''' <summary>
    ''' Uses the same ObjProstor key and the same steps as SortByMark.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim str(modRALLETIA.actProject.EleInstalacije.Count - 1) As String
        Dim ind(modRALLETIA.actProject.EleInstalacije.Count - 1) As Integer
        Dim i As Integer = -1
        Dim actEleIns As clsEleInstalacija
        For Each actEleIns In actProject.EleInstalacije
            i = i + 1
            ind(i) = i
            str(i) = actEleIns.ObjProstor
        Next
        Array.Sort(str, ind)
        Dim OrderedList As New clsEleInstalacije
        For i = 0 To actProject.EleInstalacije.Count - 1
            OrderedList.Add(actProject.EleInstalacije(ind(i)))
        Next
        actProject.EleInstalacije.Clear()
        i = 0
        For Each actEleIns In OrderedList
            i = i + 1
            actEleIns.EviBroj = i
            actProject.EleInstalacije.Add(actEleIns)
        Next

    End Function

    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim i As Integer = -1
        Dim actEleIns As clsEleInstalacija
        ' The position counter walks actProject.EleInstalacije, and RemoveAt is called on this
        ' instance with that 0-based position; the return value is that position, or -1 when no
        ' entry has the given EviBroj.
        For Each actEleIns In actProject.EleInstalacije
            i = i + 1
            If actEleIns.EviBroj = EviBroj Then
                RemoveAt(i)
                Return i
            End If
        Next
        Return -1
    End Function

    Public Function AddItem(ByVal value As clsEleInstalacija) As Integer
        Dim flag As Boolean = True
        Dim i As Integer = 0
        Dim MyID As Integer = -1
        Dim actEleIns As clsEleInstalacija
        ' Finds the smallest positive EviBroj not yet used by scanning the whole list for each
        ' candidate; numbers 1, 3 give 2.
        Do While flag
            i = i + 1
            MyID = i
            flag = False
            For Each actEleIns In Me.List
                If actEleIns.EviBroj = MyID Then
                    flag = True
                End If
            Next
        Loop

        value.EviBroj = MyID
        iSelEleInsItem = i - 1
        ' MyID never exceeds Count + 1, so inserting at MyID - 1 stays within range; that position
        ' also becomes the selected entry.
        List.Insert(i - 1, value)

    End Function

    Public Overridable Function Add(ByVal value As clsEleInstalacija) As _
                            Integer
        List.Add(value)
    End Function 'Add

    Default Public Overridable Property Item(ByVal index As Integer) As _
                                        clsEleInstalacija
        Get
            Return CType(List(index), clsEleInstalacija)
        End Get
        Set(ByVal Value As clsEleInstalacija)
            List(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' One installation entry; EviBroj is its list number and the key compared in .ei marks, ObjProstor
''' drives keyword search and sorting, and Ispitivanja is created with each new entry.
''' </summary>
<Serializable()> _
Public Class clsEleInstalacija
    Public EviBroj As Integer
    Public ObjProstor As String
    Public Ispitivanja As New clsIspitivanja
    Public OrgJedinica As String
End Class
