Option Compare Text
Option Explicit On

Imports System.Xml.Serialization

<Serializable()> Public Class clsStrIUreSPovOpasnostima
    Inherits System.Collections.CollectionBase
    Public Event ActiveDataChanged(ByVal iStrIUreSPovOpasnostimaItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iStrIUreSPovOpasnostimaItem As Integer)
        RaiseEvent ActiveDataChanged(iStrIUreSPovOpasnostimaItem)
    End Sub

    ''' <summary>
    ''' Index is matched against EviBroj inside the lock files, not against a list position; an
    ''' Index below 1 returns False without reading the disk.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' Any runtime error jumps to err_Renamed; the result is set True only just before a normal
        ' exit, so the call then returns False.
        On Error GoTo err_Renamed

        If Index - 1 > Count Or Index - 1 < 0 Then
            CheckIsInUse = False
            Exit Function
        End If

        Dim sProjectPath As String

        sProjectPath = sbExtract(FileName, "\", True)
        Dim info As New IO.DirectoryInfo(sProjectPath)
        Dim fileInfo() As IO.FileInfo = info.GetFiles("*.siuspo")

        Dim oClsSIUSPO As clsStrojIUreSPovOpasnostima

        ' Stops at the first match, which may be the caller's own lock; files that ReadLockFile
        ' returns as Nothing are skipped, and a folder with no .siuspo files gives False.
        For Each f As IO.FileInfo In fileInfo
            oClsSIUSPO = ReadLockFile(Of clsStrojIUreSPovOpasnostima)(f.FullName)

            If oClsSIUSPO IsNot Nothing AndAlso oClsSIUSPO.EviBroj = Index Then
                CheckIsInUse = True
                Exit Function
            End If
        Next

        CheckIsInUse = False


        Exit Function

err_Renamed:
        Exit Function
    End Function
    ''' <summary>
    ''' Index must be 1..Count. If actProject.StrIUreSPovOpasnostima holds fewer than Index records,
    ''' the record is appended through AddItem, which may give it a different EviBroj (a list
    ''' numbered 1, 2 and Index 5 gives 3); otherwise it overwrites position Index - 1.
    ''' </summary>
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            SaveChanges = False
            Exit Function
        End If

        Dim Proj_StrIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
        Dim sProjectPath As String

        Proj_StrIUreSPovOpasnostima = Me.Item(Index - 1)

        If LoadProjectData() Then
            If actProject.StrIUreSPovOpasnostima.Count < Index Then
                actProject.StrIUreSPovOpasnostima.AddItem(Proj_StrIUreSPovOpasnostima)
            Else
                actProject.StrIUreSPovOpasnostima(Index - 1) = Proj_StrIUreSPovOpasnostima
            End If

            ' The lock is deleted only after a successful save; on failure it stays, and
            ' CheckIsInUse keeps reporting the record as in use. Dir returns an empty string when
            ' no lock exists.
            If Not SaveProjectData() Then
                SaveChanges = False
                Exit Function
            Else
                sProjectPath = sbExtract(FileName, "\", True)

                If Dir(sProjectPath & "\" & UserName & ".siuspo", FileAttribute.Normal) <> "" Then
                    Kill(sProjectPath & "\" & UserName & ".siuspo")
                End If

            End If
            SaveChanges = True
        Else
            SaveChanges = False
        End If


    End Function

    ''' <summary>
    ''' One lock per user: FileMode.Create overwrites an earlier &lt;UserName&gt;.siuspo, so marking
    ''' a second record drops the first lock. Exceptions from opening the file or serializing reach
    ''' the caller.
    ''' </summary>
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            MarkAsReadOnly = False
            Exit Function
        End If

        Dim Proj_StrIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima

        Proj_StrIUreSPovOpasnostima = Me.Item(Index - 1)

        Dim sProjectPath As String

        sProjectPath = sbExtract(FileName, "\", True)

        Dim oFilestream As New IO.FileStream(sProjectPath & "\" & UserName & ".siuspo", IO.FileMode.Create, IO.FileAccess.Write)
        Dim oXS As XmlSerializer = New XmlSerializer(GetType(clsStrojIUreSPovOpasnostima))

        oXS.Serialize(oFilestream, Proj_StrIUreSPovOpasnostima)

        oFilestream.Close()

        MarkAsReadOnly = True
    End Function

    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsStrIUreSPovOpasnostima
        Dim oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
        Dim oClsStrIUreSPovOpasnostima As New clsStrIUreSPovOpasnostima

        ' Searches actProject.StrIUreSPovOpasnostima, not this instance. The stars make Like a
        ' contains test: keyword saw becomes *saw* and matches a field Band Saw 2, while an empty
        ' keyword becomes **, which matches any string.
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)

        For Each oClsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima

            ' ElseIf stops at the first matching field, so each record is added at most once; the
            ' result holds the same record objects, not copies.
            If oClsStrojIUreSPovOpasnostima.NazStrUredaja1 Like KeyWord Then
                oClsStrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
            ElseIf oClsStrojIUreSPovOpasnostima.Proizvodac1 Like KeyWord Then
                oClsStrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
            ElseIf oClsStrojIUreSPovOpasnostima.SmjStrUredaja1 Like KeyWord Then
                oClsStrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
            ElseIf oClsStrojIUreSPovOpasnostima.StvEviBroj Like KeyWord Then
                oClsStrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
            End If
        Next

        Return oClsStrIUreSPovOpasnostima
    End Function

    ''' <summary>
    ''' Numbers this collection 1..n in its current order, closing the gaps RemoveItem leaves.
    ''' </summary>
    Public Function Renumber() As Boolean
        Dim iCount As Integer = 0

        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In Me
            iCount += 1
            oClsStrojIUreSPovOpasnostima.EviBroj = iCount
        Next
        Renumber = True
    End Function

    ''' <summary>
    ''' Sorts actProject.StrIUreSPovOpasnostima by NazStrUredaja1. Array.Sort(keys, items) moves the
    ''' index array along with the names, so names C, A, B with index 0, 1, 2 become A, B, C with
    ''' index 1, 2, 0. The records are copied out in that order, then the list is cleared and
    ''' refilled with EviBroj 1, 2, 3.
    ''' </summary>
    Public Function SortByMark() As Integer
        Dim sNames() As String = New String(actProject.StrIUreSPovOpasnostima.Count - 1) {}
        Dim index() As Integer = New Integer(actProject.StrIUreSPovOpasnostima.Count - 1) {}
        Dim i As Integer = -1

        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
            i += 1
            index(i) = i
            sNames(i) = oClsStrojIUreSPovOpasnostima.NazStrUredaja1
        Next

        ' Uses the default string comparer rather than Option Compare Text; the sort is not
        ' stable, so equal names may swap, and Nothing sorts first.
        Array.Sort(sNames, index)

        Dim oClsStrIUreSPovOpasnostima As New clsStrIUreSPovOpasnostima

        For i = 0 To actProject.StrIUreSPovOpasnostima.Count - 1
            oClsStrIUreSPovOpasnostima.Add(actProject.StrIUreSPovOpasnostima(index(i)))
        Next

        actProject.StrIUreSPovOpasnostima.Clear()

        i = 0
        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In oClsStrIUreSPovOpasnostima
            i += 1
            oClsStrojIUreSPovOpasnostima.EviBroj = i
            actProject.StrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
        Next
    End Function
    Public Function SortByLocation() As Integer
        Dim sNames() As String = New String(actProject.StrIUreSPovOpasnostima.Count - 1) {}
        Dim index() As Integer = New Integer(actProject.StrIUreSPovOpasnostima.Count - 1) {}
        Dim i As Integer = -1

        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
            i += 1
            index(i) = i
            sNames(i) = oClsStrojIUreSPovOpasnostima.SmjStrUredaja1
        Next

        Array.Sort(sNames, index)

        Dim oClsStrIUreSPovOpasnostima As New clsStrIUreSPovOpasnostima

        For i = 0 To actProject.StrIUreSPovOpasnostima.Count - 1
            oClsStrIUreSPovOpasnostima.Add(actProject.StrIUreSPovOpasnostima(index(i)))
        Next

        actProject.StrIUreSPovOpasnostima.Clear()

        i = 0
        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In oClsStrIUreSPovOpasnostima
            i += 1
            oClsStrojIUreSPovOpasnostima.EviBroj = i
            actProject.StrIUreSPovOpasnostima.Add(oClsStrojIUreSPovOpasnostima)
        Next
    End Function
    ''' <summary>
    ''' Finds the position in actProject.StrIUreSPovOpasnostima but removes that position from this
    ''' instance, so both must be the same collection. Returning at once stops the For Each over the
    ''' changed list. -1 means no record had that EviBroj, and later numbers are not shifted.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim i As Integer = -1
        For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
            i += 1
            If oClsStrojIUreSPovOpasnostima.EviBroj = EviBroj Then
                RemoveAt(i)
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Takes the smallest positive EviBroj not used in this collection and inserts the record at
    ''' that number minus one. With 1, 2, 4 present, 1 and 2 are taken and 3 is free, so value gets
    ''' 3 at index 2. X is at most Count + 1, so Insert stays in range; the position also goes to
    ''' iStrIUreSPovOpasnostimaItem.
    ''' </summary>
    Public Function AddItem(ByVal value As clsStrojIUreSPovOpasnostima) As Integer
        Dim bInsert As Boolean = True
        Dim X As Integer = 0
        Dim Y As Integer = -1
        bInsert = True
        Do While bInsert
            X += 1
            Y = X
            bInsert = False
            For Each oClsStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima In Me.List
                If oClsStrojIUreSPovOpasnostima.EviBroj = Y Then
                    bInsert = True
                End If
            Next
        Loop

        value.EviBroj = Y
        iStrIUreSPovOpasnostimaItem = X - 1

        Me.List.Insert(X - 1, value)
    End Function
    ''' <summary>
    ''' Appends without assigning EviBroj, so records keep the number they already carry; the sorts
    ''' and ReturnByKeyWord rely on that.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal value As clsStrojIUreSPovOpasnostima) As Integer
        Me.List.Add(value)
    End Function
    Default Public Overridable Overloads Property Item(ByVal index As Integer) As clsStrojIUreSPovOpasnostima
        Get
            Return CType(Me.List.Item(index), clsStrojIUreSPovOpasnostima)
        End Get
        Set(ByVal Value As clsStrojIUreSPovOpasnostima)
            Me.List.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Its public fields are what XmlSerializer writes to a .siuspo lock; EviBroj is the sequence
''' number the collection maintains and CheckIsInUse matches.
''' </summary>
<Serializable()> Public Class clsStrojIUreSPovOpasnostima
    Public EviBroj As Integer
    Public StvEviBroj As String
    Public NazStrUredaja1 As String
    Public Proizvodac1 As String
    Public TvoBroj1 As String
    Public InvBroj1 As String
    Public SmjStrUredaja1 As String
    Public OrgJedinica As String
    Public Napomena As String
    Public DatStaUPogon As String
    Public Tip As String
    Public PodOIspitivanju As clsStrIUreSPovOpaIspitivanja

End Class
