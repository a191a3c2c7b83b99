' Keeps clsVatAparat records in a list and moves single records between it, the project's
' VatAparati list and per-user .va files. MarkAsReadOnly writes the record at a 1-based Index to a
' .va file named after UserName. CheckIsInUse scans every .va file in that directory for a
' matching EviBroj. SaveChanges stores the record in actProject and then deletes the user's .va
' file. AddItem hands out the lowest free EviBroj, and Renumber and the sort methods reassign
' EviBroj 1..n to follow list order.
Option Compare Text
Option Explicit On

Imports System.IO
Imports System.Xml.Serialization

<Serializable()> Public Class clsVatAparati
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelVatApaItem As Integer)
    ''' <summary>
    ''' Visual Basic only lets the declaring class use RaiseEvent, so outside code raises
    ''' ActiveDataChanged through this wrapper, which passes the argument on unchanged.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelVatApaItem As Integer)
        RaiseEvent ActiveDataChanged(iSelVatApaItem)
    End Sub

    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' Any runtime error, such as an unreadable directory, jumps to Err_Renamed, and the
        ' function ends returning False, the Boolean default.
        On Error GoTo Err_Renamed
        If Index - 1 > Me.Count Or Index - 1 < 0 Then Return False
        Dim fiProjectFile As FileInfo
        'provjera postojanja bilo kojeg projekta kojemu je VatApa bio vlasnik
        Dim actDir As String = modStrings.sbExtract(FileName, "\", True)
        Dim di As New DirectoryInfo(actDir)
        Dim diArr As FileInfo() = di.GetFiles("*.va")
        'deserijalizacija
        Dim actdata As clsVatAparat
        For Each fiProjectFile In diArr
            'deserijalizacija
            actdata = ReadLockFile(Of clsVatAparat)(fiProjectFile.FullName)
            ' Every user's .va file counts. The stored EviBroj is compared with Index itself, and
            ' a file read as Nothing is skipped.
            If actdata IsNot Nothing AndAlso actdata.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
Err_Renamed:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        ' The record goes into actProject.VatAparati. When that list holds fewer than Index items
        ' it goes through AddItem, which assigns the lowest free EviBroj; otherwise it replaces
        ' the entry at Index - 1. The method returns False if loading or saving the project data
        ' fails.
        Dim actData As clsVatAparat = Me.Item(Index - 1)
        'ucitavanje projektnih podataka
        If LoadProjectData() = False Then Return False
        'ako je nova stavka - dodaj je 
        If actProject.VatAparati.Count < Index Then
            'dodavanje a VatApa liste u projektu
            actProject.VatAparati.AddItem(actData)
        Else
            'ako je postojeća - promijeni je
            actProject.VatAparati.Item(Index - 1) = actData
        End If
        'spremanje projektnih podataka
        If SaveProjectData() = False Then Return False
        'brisanje mogucih neistih datoteka
        Dim SendToPath As String = modStrings.sbExtract(FileName, "\", True)
        ' This is reached only after SaveProjectData succeeds, so the user's file from
        ' MarkAsReadOnly is removed only once the change is stored.
        If Dir(SendToPath & "\" & UserName & ".va", FileAttribute.Normal) <> "" Then
            'ako postoji sva je prilika da je datoteka neistih podataka
            Kill(SendToPath & "\" & UserName & ".va")
        End If
        Return True

    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        ' FileMode.Create overwrites the user's earlier .va file, so each user holds at most one
        ' record file at a time.
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        Dim actData As clsVatAparat = Me.Item(Index - 1)
        'serijaliziranje podataka na putanju
        Dim SendToPath As String = modStrings.sbExtract(FileName, "\", True)
        Dim stWriter As New FileStream(SendToPath & "\" & UserName & ".va", FileMode.Create, FileAccess.Write)
        'specijalizacija serijalizatora
        Dim xsSerializer As New XmlSerializer(GetType(clsVatAparat))
        'serijalizacija
        xsSerializer.Serialize(stWriter, actData)
        stWriter.Close()
        Return True
    End Function

    Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsVatAparati
        Dim actDataItem As clsVatAparat
        Dim returnvatapa As New clsVatAparati
        ' The asterisks make Like match anywhere in the field, so "ab" becomes "*ab*" and, under
        ' Option Compare Text, matches "XAB1". The search covers actProject.VatAparati, and ElseIf
        ' adds each record at most once.
        KeyWord = "*" & KeyWord & "*"
        KeyWord = EscapeUnclosedBracket(KeyWord)
        For Each actDataItem In actProject.VatAparati
            If actDataItem.Oznaka Like KeyWord Then
                returnvatapa.Add(actDataItem)
            ElseIf actDataItem.Proizvodac Like KeyWord Then
                returnvatapa.Add(actDataItem)
            ElseIf actDataItem.Smjestaj Like KeyWord Then
                returnvatapa.Add(actDataItem)
            End If
        Next
        Return returnvatapa
    End Function

    Public Function Renumber() As Boolean
        Dim actDataItem As clsVatAparat
        Dim i As Integer = 0
        ' Numbers the records 1, 2, 3 ... in their current order, closing any gaps.
        For Each actDataItem In Me
            i = i + 1
            actDataItem.EviBroj = i
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reorders actProject.VatAparati by Oznaka and renumbers EviBroj in the new order, whichever
    ''' instance it is called on.
    ''' </summary>
    Public Function SortByMark() As Integer
        Dim actDataItem As clsVatAparat
        Dim i As Integer
        'kreiranje primarnog i sortiranog niza
        Dim pArr(actProject.VatAparati.Count - 1) As String
        Dim sArr(actProject.VatAparati.Count - 1) As Integer
        i = -1
        For Each actDataItem In actProject.VatAparati
            i = i + 1
            sArr(i) = i 'indeks
            pArr(i) = actDataItem.Oznaka 'subjekt sortiranja
        Next
        ' Array.Sort reorders sArr in step with the keys, so sArr lists the original positions in
        ' key order: marks B, A, C give sArr 1, 0, 2. It uses the default string comparer, not
        ' Option Compare Text, and puts Nothing marks first.
        Array.Sort(pArr, sArr)
        'kopiranje svih stavki u privremenu listu
        Dim actList As New clsVatAparati
        For i = 0 To actProject.VatAparati.Count - 1
            actList.Add(actProject.VatAparati.Item(sArr(i)))
        Next
        'praznjenje originalne liste
        actProject.VatAparati.Clear()
        'kopiranje u sortiranom poretku
        i = 0
        For Each actDataItem In actList
            i = i + 1
            actDataItem.EviBroj = i
            actProject.VatAparati.Add(actDataItem)
        Next
    End Function

    ''' <summary>
    ''' Same steps as SortByMark, keyed on Smjestaj.
    ''' </summary>
    Public Function SortByLocation() As Integer
        Dim actDataItem As clsVatAparat
        Dim i As Integer
        'kreiranje primarnog i sortiranog niza
        Dim pArr(actProject.VatAparati.Count - 1) As String
        Dim sArr(actProject.VatAparati.Count - 1) As Integer
        i = -1
        For Each actDataItem In actProject.VatAparati
            i = i + 1
            sArr(i) = i 'indeks
            pArr(i) = actDataItem.Smjestaj  'subjekt sortiranja
        Next
        Array.Sort(pArr, sArr)
        'kopiranje svih stavki u privremenu listu
        Dim actList As New clsVatAparati
        For i = 0 To actProject.VatAparati.Count - 1
            actList.Add(actProject.VatAparati.Item(sArr(i)))
        Next
        'praznjenje originalne liste
        actProject.VatAparati.Clear()
        'kopiranje u sortiranom poretku
        i = 0
        For Each actDataItem In actList
            i = i + 1
            actDataItem.EviBroj = i
            actProject.VatAparati.Add(actDataItem)
        Next
    End Function

    ''' <summary>
    ''' Finds the position of the record with this EviBroj in actProject.VatAparati and removes that
    ''' position from this collection. It returns the position, or -1 when no record has that
    ''' number.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim iItem As Integer = -1
        Dim actItem As clsVatAparat
        For Each actItem In actProject.VatAparati
            iItem = iItem + 1
            'ako je pronašao
            If actItem.EviBroj = EviBroj Then
                Me.RemoveAt(iItem)
                Return iItem
            End If
        Next
        Return -1
    End Function

    'dodaje stavku i vraca indeks
    Public Function AddItem(ByVal value As clsVatAparat) As Integer
        'trazenje slobodne indeks pozicije
        Dim bZauzeta As Boolean = True, i As Integer = 0, iPos As Integer = -1, actItem As clsVatAparat
        bZauzeta = True
        ' Tries 1, 2, 3 ... until no record holds the number. With 1, 2 and 4 taken it picks 3.
        Do While bZauzeta
            i = i + 1
            iPos = i
            bZauzeta = False
            'provjera postoji li zapisana ta pozicija u listi
            For Each actItem In List
                If actItem.EviBroj = iPos Then bZauzeta = True
            Next
        Loop
        'indeks pronaden, sada se Još sortira
        value.EviBroj = iPos
        iSelVatApaItem = i - 1
        ' The free number is at most Count + 1, so i - 1 never lies past the end of the list;
        ' number 3 goes to position 2.
        List.Insert(i - 1, value)
    End Function


    ''' <summary>
    ''' Appends as is, keeping the record's EviBroj.
    ''' </summary>
    Public Shadows Function Add(ByVal value As clsVatAparat) As Integer
        List.Add(value)
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As clsVatAparat

        Get
            Return CType(List.Item(index), clsVatAparat)
        End Get
        Set(ByVal value As clsVatAparat)
            List.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Public fields so XmlSerializer writes and reads them; Provjere starts as a new clsProvjere.
''' </summary>
<Serializable()> Public Class clsVatAparat
    Public EviBroj As Integer
    Public Oznaka As String
    Public Tip As String
    Public Proizvodac As String
    Public TvoBroj As String
    Public InvBroj As String
    Public Smjestaj As String
    Public Provjere As New clsProvjere
    Public GodProizvodnje As String
    Public OrgJedinica As String
End Class
