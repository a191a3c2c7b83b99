' Keeps the project's list of clsRadOkolis records and coordinates edits to them through per-user
' marker files. MarkAsReadOnly serializes the chosen record to <UserName>.ro in the folder taken
' from FileName. CheckIsInUse scans every *.ro file in that folder for a matching EviBroj.
' SaveChanges writes the record back into actProject and deletes the caller's marker. AddItem
' hands out the lowest free EviBroj, while Renumber and both sort methods rewrite EviBroj as 1..n
' in list order.
Option Compare Text
Option Explicit On

<Serializable()> Public Class clsRadOkolisi
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelRadOkoItem As Integer)

    ''' <summary>
    ''' Lets code outside the class raise ActiveDataChanged with the selected item position.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelRadOkoItem As Integer)
        RaiseEvent ActiveDataChanged(iSelRadOkoItem)
    End Sub

    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' Any exception, such as a missing folder or an unreadable marker, jumps to the label at
        ' the end, so the function returns False.
        On Error GoTo ErrorCheckIsInUse

        ' Index is 1-based, and values below 1 return False before any disk access.
        If ((Index - 1) > Me.Count) Or ((Index - 1) < 0) Then Exit Function
        Dim ProjectInfo As System.IO.FileInfo
        Dim blnIsInUse As Boolean
        Dim di As System.IO.DirectoryInfo
        Dim strFileName As String
        ' The value sbExtract derives from FileName is used as the folder that holds the .ro
        ' marker files.
        strFileName = sbExtract(FileName, "\", True)
        di = New System.IO.DirectoryInfo(strFileName)
        Dim rgFiles() As System.IO.FileInfo
        rgFiles = di.GetFiles("*.ro")
        For Each ProjectInfo In rgFiles
            Dim tmpRadOkolis As clsRadOkolis
            ' A marker that reads back as Nothing is skipped. The first marker whose EviBroj
            ' equals Index makes the record count as in use.
            tmpRadOkolis = ReadLockFile(Of clsRadOkolis)(ProjectInfo.FullName)
            If tmpRadOkolis IsNot Nothing AndAlso tmpRadOkolis.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
ErrorCheckIsInUse:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        Dim actRadOkolis As clsRadOkolis
        Dim strFileName As String
        ' Index is 1-based and must lie within 1..Count, so with Count 3 only 1, 2 or 3 pass.
        If ((Index - 1) >= Me.Count) Or ((Index - 1) < 0) Then Return False
        actRadOkolis = Me(Index - 1)
        ' Project data is reloaded before merging, so the change is applied to the stored state.
        ' If the load or the later save fails, False is returned and the user's marker stays in
        ' place.
        If Not LoadProjectData() Then Return False
        ' With 2 stored records, Index 3 appends and Index 2 replaces the second record.
        If actProject.RadOkolisi.Count < Index Then
            actProject.RadOkolisi.AddItem(actRadOkolis)
        Else
            actProject.RadOkolisi.Item(Index - 1) = actRadOkolis
        End If
        If Not SaveProjectData() Then Return False
        ' The marker is deleted only after a successful save, which releases the record for
        ' CheckIsInUse.
        strFileName = sbExtract(FileName, "\", True)
        If Dir(strFileName & "\" & UserName & ".ro") <> "" Then
            Kill(strFileName & "\" & UserName & ".ro")
        End If
        Return True
    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        Dim actRadOkolis As clsRadOkolis
        Dim strFileName As String
        If ((Index - 1) >= Me.Count) Or ((Index - 1) < 0) Then Return False
        actRadOkolis = Me(Index - 1)
        strFileName = sbExtract(FileName, "\", True)
        ' FileMode.Create overwrites this user's earlier marker, so each user name has a single
        ' marker file.
        Dim fs As New System.IO.FileStream(strFileName & "\" & UserName & ".ro", System.IO.FileMode.Create, System.IO.FileAccess.Write)
        ' The record is stored as XML so that CheckIsInUse can read back its EviBroj.
        Dim xsSer As New System.Xml.Serialization.XmlSerializer(GetType(clsRadOkolis))
        xsSer.Serialize(fs, actRadOkolis)
        fs.Close()
        Return True
    End Function

    ''' <summary>
    ''' Sets each EviBroj to the item's 1-based position, so 4, 7, 9 become 1, 2, 3.
    ''' </summary>
    Public Function Renumber() As Boolean
        Dim Item As clsRadOkolis
        Dim RenIndex As Integer = 0
        For Each Item In Me
            RenIndex += 1
            Item.EviBroj = RenIndex
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reorders actProject.RadOkolisi, not this instance, by NazRadProIliRadProstora, then
    ''' renumbers EviBroj from 1.
    ''' </summary>
    Public Function SortByMark() As Integer
        Dim strhNazRadProIliRadProstora() As String
        Dim hSortOrder() As Integer
        ' ReDim with Count-1 gives zero-length arrays for an empty list, so the loops below do
        ' nothing.
        ReDim strhNazRadProIliRadProstora(actProject.RadOkolisi.Count - 1)
        ReDim hSortOrder(actProject.RadOkolisi.Count - 1)
        Dim IndexRadOkolis As Integer = -1
        Dim actRadOkolis As clsRadOkolis
        Dim iCount As Integer
        For Each actRadOkolis In actProject.RadOkolisi
            IndexRadOkolis += 1
            hSortOrder(IndexRadOkolis) = IndexRadOkolis
            strhNazRadProIliRadProstora(IndexRadOkolis) = actRadOkolis.NazRadProIliRadProstora
        Next
        ' Array.Sort moves hSortOrder in step with the keys, turning it into a map from new
        ' position to old position. For example, names B, A, C give 1, 0, 2.
        Array.Sort(strhNazRadProIliRadProstora, hSortOrder)
        Dim NewRadOkolisi As New clsRadOkolisi
        For IndexRadOkolis = 0 To actProject.RadOkolisi.Count - 1
            NewRadOkolisi.Add(actProject.RadOkolisi.Item(hSortOrder(IndexRadOkolis)))
        Next
        ' The items are copied out before Clear so that the sorted order can be re-added into the
        ' same collection object.
        actProject.RadOkolisi.Clear()
        iCount = 0
        For Each actRadOkolis In NewRadOkolisi
            iCount += 1
            actRadOkolis.EviBroj = iCount
            actProject.RadOkolisi.Add(actRadOkolis)
        Next
    End Function

    ''' <summary>
    ''' Uses the same scheme as SortByMark, keyed on Lokacija.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim strhLokacija() As String
        Dim hSortOrder() As Integer
        ReDim strhLokacija(actProject.RadOkolisi.Count - 1)
        ReDim hSortOrder(actProject.RadOkolisi.Count - 1)
        Dim IndexRadOkolis As Integer = -1
        Dim actRadOkolis As clsRadOkolis
        Dim iCount As Integer
        For Each actRadOkolis In actProject.RadOkolisi
            IndexRadOkolis += 1
            hSortOrder(IndexRadOkolis) = IndexRadOkolis
            strhLokacija(IndexRadOkolis) = actRadOkolis.Lokacija
        Next
        Array.Sort(strhLokacija, hSortOrder)
        Dim NewRadOkolisi As New clsRadOkolisi
        For IndexRadOkolis = 0 To actProject.RadOkolisi.Count - 1
            NewRadOkolisi.Add(actProject.RadOkolisi.Item(hSortOrder(IndexRadOkolis)))
        Next
        actProject.RadOkolisi.Clear()
        iCount = 0
        For Each actRadOkolis In NewRadOkolisi
            iCount += 1
            actRadOkolis.EviBroj = iCount
            actProject.RadOkolisi.Add(actRadOkolis)
        Next
    End Function

    ''' <summary>
    ''' Counts positions while walking actProject.RadOkolisi and removes that position from this
    ''' collection when EviBroj matches. It returns the zero-based position, or -1 when nothing
    ''' matches.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer ' Ukloni oznaèeni rad iz databaze
        Dim iCount As Integer
        iCount = -1
        Dim actRadOkolis As clsRadOkolis
        For Each actRadOkolis In actProject.RadOkolisi
            iCount += 1
            If actRadOkolis.EviBroj = EviBroj Then
                Me.RemoveAt(iCount)
                Return iCount
            End If
        Next actRadOkolis
        Return -1
    End Function

    ''' <summary>
    ''' Gives the new record the lowest positive EviBroj not already taken, inserts it at index
    ''' EviBroj-1, and stores that index in iSelRadOkoItem.
    ''' </summary>
    Public Function AddItem(ByVal value As clsRadOkolis) As Integer ' Dodaj novi rad u database
        Dim recExists As Boolean
        recExists = True
        Dim MaxIndex As Integer
        Dim i As Integer
        MaxIndex = 0
        i = -1
        recExists = True
        ' Each pass tries the next number and rescans the whole list. With existing numbers 1, 2,
        ' 4 the loop stops at 3, so the record goes in at index 2.
        Do While recExists
            MaxIndex += 1
            i = MaxIndex
            recExists = False
            Dim actRadOkolis As clsRadOkolis
            For Each actRadOkolis In Me.List
                If actRadOkolis.EviBroj = i Then recExists = True
            Next actRadOkolis
        Loop
        value.EviBroj = i
        iSelRadOkoItem = MaxIndex - 1
        ' With Count items, some number up to Count+1 is always free, so the insert index never
        ' exceeds Count.
        Me.List.Insert(MaxIndex - 1, value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsRadOkolis
        Get
            Return CType(Me.List(index), clsRadOkolis)
        End Get
        Set(ByVal Value As clsRadOkolis)
            Me.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Appends without touching EviBroj, so the sort methods keep the numbers they set just before
    ''' calling it.
    ''' </summary>
    Public Overridable Function Add(ByVal value As clsRadOkolis) As Integer ' Dodaj novi rad u databazu

        Me.List.Add(value)
    End Function

End Class

<Serializable()> _
Public Class clsRadOkolis
    Public EviBroj As Integer = Nothing ' Evidencioni broj radnog okoliša [integer]
    Public NazRadProIliRadProstora As String = Nothing ' Naziv radne prostorije ili radnog prostora [string]
    Public Lokacija As String = Nothing ' Mjesto gdje je radni okoliš lociran [string]
    Public Adresa As String = Nothing ' Adresa na koju je radni okoliš
    Public DatPocRada As String = Nothing 'Datum poèetka korištenja radne prostorije(radnog prostora)
    Public OrgJedinica As String = Nothing ' Poduzeæe ili orgc. jedinica gdje je radni okoliš lociran [string]
    ''' <summary>
    ''' Each record gets its own empty collection of entries when it is created.
    ''' </summary>
    Public PodOIspitivanju As New clsOkolisIspitivanja
End Class

<Serializable()> _
Public Class clsOkolisIspitivanja
    Inherits System.Collections.CollectionBase

    Public Overridable Function Add(ByVal value As clsOkolisIspitivanje) As Integer ' Dodaj ispitivanje po radnom okolišu

        Me.List.Add(value)
    End Function

    Default Public Overridable Overloads Property Item(ByVal index As Integer) As clsOkolisIspitivanje
        Get
            Return CType(Me.List(index), clsOkolisIspitivanje)
        End Get
        Set(ByVal Value As clsOkolisIspitivanje)
            Me.List(index) = Value
        End Set
    End Property


End Class

<Serializable()> _
Public Class clsOkolisIspitivanje
    ''' <summary>
    ''' The fields up to Zracenje come in pairs: a chkb-prefixed Boolean followed by a String with
    ''' the matching name.
    ''' </summary>
    Public chkbMikParametri As Boolean
    Public MikParametri As String
    Public chkbOsvijetljenost As Boolean
    Public Osvijetljenost As String
    Public chkbBuka As Boolean
    Public Buka As String
    Public chkbAeroZagadenje As Boolean
    Public AeroZagadenje As String
    Public chkbZracenje As Boolean
    Public Zracenje As String
    Public NazOvlUstTrgDruKojeJeObaIspitivanje As String
    Public NazIBrojIsprave As String
    Public Opis1 As String
    Public Ne As Boolean
    Public DatPonIspitivanja As String
    Public OsobaKojaJeUpiPodatke As New clsRadnik
    Public Napomena As String

End Class
