' Keeps clsZapOOsp records and moves single records between this list, actProject.ZapOOspZapisnici
' and per-user .zopozrnsn files. MarkAsReadOnly writes the record at a 1-based Index to a file
' named after UserName. CheckIsInUse searches every such file in the directory for a matching
' EviBroj. SaveChanges stores the record in the project and then deletes the user's file. AddItem
' assigns the lowest free EviBroj, and Renumber resets the numbers to list order.
Option Compare Text
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

'************************************************************************************
'Clas Name: clsZapOOspZapisnici
'Subclasses: <none>
'Purpose:
'       class for handling multiple instances of clsZapOOsp class
'
'************************************************************************************

<Serializable()> Public Class clsZapOOspZapisnici
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelZapOOspItem As Integer)
    ''' <summary>
    ''' Exists because only this class may use RaiseEvent for ActiveDataChanged.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelZapOOspItem As Integer)
        RaiseEvent ActiveDataChanged(iSelZapOOspItem)
    End Sub

    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        ' Any error during the directory scan ends the function with False, the Boolean default.
        On Error GoTo Err_Renamed
        If Index - 1 > Me.Count Or Index - 1 < 0 Then Return False
        Dim fiProjectFile As FileInfo
        'provjera postojanja bilo kojeg projekta kojemu je ZapOOsp bio vlasnik
        Dim actDir As String = modStrings.sbExtract(FileName, "\", True)
        Dim di As New DirectoryInfo(actDir)
        Dim diArr As FileInfo() = di.GetFiles("*.zopozrnsn")
        'deserijalizacija
        Dim actdata As clsZapOOsp
        For Each fiProjectFile In diArr
            'deserijalizacija
            actdata = ReadLockFile(Of clsZapOOsp)(fiProjectFile.FullName)
            ' A match on EviBroj in any user's file, including the caller's, returns True; a file
            ' read as Nothing is skipped.
            If actdata IsNot Nothing AndAlso actdata.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
Err_Renamed:
    End Function

    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        ' Index must lie between 1 and Count. If the project list has fewer than Index records,
        ' the record is added through AddItem and gets a new EviBroj; otherwise it replaces
        ' position Index - 1. A failed load or save returns False.
        Dim actData As clsZapOOsp = Me.Item(Index - 1)
        'ucitavanje projektnih podataka
        If LoadProjectData() = False Then Return False
        'ako je nova stavka - dodaj je 
        If actProject.ZapOOspZapisnici.Count < Index Then
            'dodavanje a ZapOOsp liste u projektu
            actProject.ZapOOspZapisnici.AddItem(actData)
        Else
            'ako je postojeća - promijeni je
            actProject.ZapOOspZapisnici.Item(Index - 1) = actData
        End If
        'spremanje projektnih podataka
        If SaveProjectData() = False Then Return False
        'brisanje mogucih neistih datoteka
        Dim SendToPath As String = modStrings.sbExtract(FileName, "\", True)
        ' Runs only after the project is saved, removing the file that MarkAsReadOnly wrote.
        If Dir(SendToPath & "\" & UserName & ".zopozrnsn", FileAttribute.Normal) <> "" Then
            'ako postoji sva je prilika da je datoteka neistih podataka
            Kill(SendToPath & "\" & UserName & ".zopozrnsn")
        End If
        Return True

    End Function

    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        Dim actData As clsZapOOsp = Me.Item(Index - 1)

        'serijaliziranje podataka na putanju
        Dim SendToPath As String = modStrings.sbExtract(FileName, "\", True)
        ' FileMode.Create replaces any earlier file for this user, so one file per user holds the
        ' record being edited.
        Dim stWriter As New FileStream(SendToPath & "\" & UserName & ".zopozrnsn", FileMode.Create, FileAccess.Write)
        'specijalizacija serijalizatora
        Dim xsSerializer As New XmlSerializer(GetType(clsZapOOsp))
        'serijalizacija
        xsSerializer.Serialize(stWriter, actData)
        stWriter.Close()
        Return True
    End Function

    Public Function Renumber() As Boolean
        Dim actDataItem As clsZapOOsp
        Dim i As Integer = 0
        ' Assigns 1, 2, 3 ... in list order.
        For Each actDataItem In Me
            i = i + 1
            actDataItem.EviBroj = i
        Next
        Return True
    End Function

    ''' <summary>
    ''' Looks up the position by EviBroj in actProject.ZapOOspZapisnici and removes that position
    ''' from this collection. It returns the position, or -1 when nothing matches.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim iItem As Integer = -1
        Dim actItem As clsZapOOsp
        For Each actItem In actProject.ZapOOspZapisnici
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
    Public Function AddItem(ByVal value As clsZapOOsp) As Integer
        'trazenje slobodne indeks pozicije
        Dim bZauzeta As Boolean = True, i As Integer = 0, iPos As Integer = -1, actItem As clsZapOOsp
        bZauzeta = True
        ' Tries 1, 2, 3 ... until no record holds the number; with 1, 2 and 4 taken it stops at 3.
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
        iSelZapOOspItem = i - 1
        ' Count records can fill at most Count of the numbers 1..Count + 1, so position i - 1 is
        ' always a valid insert point. It is also stored in iSelZapOOspItem and returned.
        List.Insert(i - 1, value)
        Return i - 1
    End Function

    ''' <summary>
    ''' Appends without assigning an EviBroj.
    ''' </summary>
    Public Shadows Function Add(ByVal value As clsZapOOsp) As Integer
        List.Add(value)
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As clsZapOOsp

        Get
            Return CType(List.Item(index), clsZapOOsp)
        End Get
        Set(ByVal value As clsZapOOsp)
            List.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' One record, written by XmlSerializer through its public fields. Its clsRadnik and clsRadnici
''' fields start as new objects, not Nothing.
''' </summary>
<Serializable()> Public Class clsZapOOsp
    Public OrgJedinica As String
    Public EviBroj As Integer
    Public Ime As String
    Public Prezime As String
    Public OceIme As String
    Public NazRadMjePoslova As String
    Public Je As Boolean
    Public Nije As Boolean
    Public StrZasNaRadu As New clsRadnik
    Public Ovlastenici As New clsRadnici
    Public chkbOpaOdNeoOprISreRada As Boolean ' checkbox da
    Public chkbMehOpaPriTraIOdPada As Boolean ' checkbox da
    Public chkbOpaOdEleStruje As Boolean ' checkbox da
    Public chkbOpaOdPraTeParaIPlinova As Boolean ' checkbox da
    Public chkbOpaPriRukOpaRadTvarima As Boolean ' checkbox da
    Public chkbOpaOdBukeIIliVibracija As Boolean ' checkbox da
    Public chkbOpaOdNeoMikUvjeta As Boolean ' checkbox da
    Public chkbOpaOdNepRasBliIOdsjaja As Boolean ' checkbox da
    Public chkbOpaOdSteZracenja As Boolean ' checkbox da
    Public chkbOpaOdPozIEksplozije As Boolean ' checkbox da
    Public chkbBioOpaRizZaraze As Boolean ' checkbox da
    Public chkbTezTjeRadIRadUNefPolTijela As Boolean ' checkbox da
    Public SadPitanja As String
    Public Da As Boolean 'option da
    Public Ne As Boolean 'option ne
    Public DatObaTeoProvjere As String
    Public TeoProObaJe As New clsRadnik
    Public Funkcija As String
    Public Da1 As Boolean 'option da grid[6][1]
    Public Ne1 As Boolean 'option ne grid[6][2]
    Public Neprimjenjivo1 As Boolean 'option neprimjenjivo grid[6][3]
    Public Da2 As Boolean
    Public Ne2 As Boolean
    Public Neprimjenjivo2 As Boolean
    Public Da3 As Boolean
    Public Ne3 As Boolean
    Public Neprimjenjivo3 As Boolean
    Public Da4 As Boolean
    Public Ne4 As Boolean
    Public Neprimjenjivo4 As Boolean
    Public Da5 As Boolean
    Public Ne5 As Boolean
    Public Neprimjenjivo5 As Boolean
    Public Da6 As Boolean
    Public Ne6 As Boolean
    Public Neprimjenjivo6 As Boolean
    Public Da7 As Boolean
    Public Ne7 As Boolean
    Public Neprimjenjivo7 As Boolean
    Public Da8 As Boolean
    Public Ne8 As Boolean
    Public Neprimjenjivo8 As Boolean
    Public DatObaPraProvjere As String
    Public PraProObaJeNepRukovoditelj As New clsRadnik
    Public StrZasNaRaduOvlZaOsposobljavanje As New clsRadnik
End Class
