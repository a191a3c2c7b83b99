' Keeps a numbered list of incident records and coordinates editing them through per-user mark
' files in the folder taken from FileName. MarkAsReadOnly writes the chosen record as XML to
' UserName.OIR-1. CheckIsInUse scans every *.OIR-1 file there for a record with the same EviBroj.
' SaveChanges reloads the project, writes the record into actProject.Dogadaji, saves, and then
' deletes the user's mark file. Indexes passed to these methods are 1-based, while EviBroj values
' are kept unique by AddItem or reset to 1..Count by Renumber.
Option Compare Text
Option Explicit On

Imports System.Xml.Serialization
Imports System.IO

<Serializable()> _
Public Class clsDogSmrtOzljede
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelDogSmrtOzljeda As Integer)

    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelDogSmrtOzljeda As Integer)
        RaiseEvent ActiveDataChanged(iSelDogSmrtOzljeda)
    End Sub

    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean

        ' An unreadable mark file is skipped. Any other error jumps to the empty handler and
        ' returns False.
        On Error GoTo CheckIsInUse_Error

        ' Index is 1-based, so Index 1 refers to item 0; values below 1 return False before any
        ' file is read.
        If ((Index - 1) > Me.Count Or (Index - 1) < 0) Then Return False

        Dim mFi As FileInfo
        ' The result serves as the folder holding every user's mark files side by side.
        Dim DirName As String = sbExtract(FileName, "\", True)
        Dim di As DirectoryInfo = _
        New DirectoryInfo(DirName)
        Dim aryFi As FileInfo() = di.GetFiles("*.OIR-1")
        Dim actDogSmrtOzljeda As clsDogSmrtOzljeda
        For Each mFi In aryFi
            actDogSmrtOzljeda = ReadLockFile(Of clsDogSmrtOzljeda)(mFi.FullName)
            ' A match can come from any user's mark file, including the caller's own.
            If actDogSmrtOzljeda IsNot Nothing AndAlso actDogSmrtOzljeda.EviBroj = Index Then
                Return True
            End If
        Next
        Return False

CheckIsInUse_Error:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean

        If ((Index - 1) >= Me.Count Or (Index - 1) < 0) Then Return False

        Dim actDogSmrtOzljeda As clsDogSmrtOzljeda = Me.Item(Index - 1)
        ' The project is reloaded before writing, so the record goes into the latest stored
        ' project data rather than a stale copy.
        If Not LoadProjectData() Then Return False
        ' When the stored list is shorter than Index, the record is appended through AddItem;
        ' otherwise item Index - 1 is replaced. Example: Index 3 with two stored items appends,
        ' and with five stored items replaces item 2.
        If actProject.Dogadaji.Count < Index Then
            actProject.Dogadaji.AddItem(actDogSmrtOzljeda)
        Else
            actProject.Dogadaji.Item(Index - 1) = actDogSmrtOzljeda
        End If

        If Not SaveProjectData() Then Return False
        Dim DirName As String = sbExtract(FileName, "\", True)
        ' The mark file is deleted only after a successful save, so a failed save leaves the
        ' record marked as in use.
        If Dir(DirName & "\" & UserName & ".OIR-1") <> "" Then
            Kill(DirName & "\" & UserName & ".OIR-1")
        End If
        Return True

    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean

        If ((Index - 1) >= Me.Count Or (Index - 1) < 0) Then Return False

        Dim actDogSmrtOzljeda As clsDogSmrtOzljeda = Me.Item(Index - 1)

        Dim DirName As String = sbExtract(FileName, "\", True)
        ' FileMode.Create overwrites an existing file, so each user holds at most one mark at a
        ' time; the serialized EviBroj is what CheckIsInUse later compares.
        Dim fs As New FileStream(DirName & "\" & UserName & ".OIR-1", FileMode.Create, FileAccess.Write)
        Dim XMLserial As New XmlSerializer(GetType(clsDogSmrtOzljeda))
        XMLserial.Serialize(fs, actDogSmrtOzljeda)
        fs.Close()
        Return True

    End Function

    Public Function Renumber() As Boolean

        Dim i As Integer = 0
        Dim actDogSmrtOzljeda As clsDogSmrtOzljeda
        ' Numbers follow list order, e.g. items numbered 2, 5, 7 become 1, 2, 3.
        For Each actDogSmrtOzljeda In Me
            i = i + 1
            actDogSmrtOzljeda.EviBroj = i
        Next
        Return True

    End Function

    Public Function AddItem(ByVal value As clsDogSmrtOzljeda) As Integer

        Dim flag As Boolean = True
        Dim i As Integer = 0
        Dim MyID As Integer = -1
        Dim actDogSmrtOzljeda As clsDogSmrtOzljeda
        ' Tests 1, 2, 3, ... against every item until a number is found that no item uses, giving
        ' the smallest free positive EviBroj. Example: items numbered 1, 2, 4 give MyID 3.
        Do While flag
            i = i + 1
            MyID = i
            flag = False
            For Each actDogSmrtOzljeda In Me.List
                If actDogSmrtOzljeda.EviBroj = MyID Then
                    flag = True
                End If
            Next
        Loop

        value.EviBroj = MyID
        iSelDogSmrtOzljeda = i - 1
        ' At most Count numbers are taken, so MyID is at most Count + 1 and position MyID - 1 is
        ' always a valid insert index; the same position is stored as the selected item.
        List.Insert(i - 1, value)

    End Function

    Public Overridable Function Add(ByVal value As clsDogSmrtOzljeda) As _
                            Integer
        List.Add(value)
    End Function 'Add

    Default Public Overridable Property Item(ByVal index As Integer) As _
                                        clsDogSmrtOzljeda
        Get
            ' A negative index returns Nothing instead of raising.
            If index < 0 Then Return Nothing
            Return CType(List(index), clsDogSmrtOzljeda)
        End Get
        Set(ByVal Value As clsDogSmrtOzljeda)
            List(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' One incident record; EviBroj is its number within the list and the key matched against mark
''' files, and the two worker collections are created with each new record.
''' </summary>
<Serializable()> _
Public Class clsDogSmrtOzljeda
    Public EviBroj As Integer
    Public MjeDogadaja As String
    Public DatDogadaja As String
    Public VriDogadaja As String
    Public NadTijelo As String
    Public AdrNadTijela As String
    Public Opis As String
    Public Voditelj As String
    Public Mjere As String
    Public ZatRadnici As String
    Public Izvjestitelj As String
    Public OzljRadnici As New clsOzljRadnici
    Public PogRadnici As New clsPogRadnici
End Class
