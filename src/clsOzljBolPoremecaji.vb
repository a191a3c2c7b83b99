' Holds a list of numbered records and coordinates editing them through lock files kept in the
' folder of FileName. MarkAsReadOnly writes the selected record as XML to UserName.obiputp.
' CheckIsInUse scans every .obiputp file there for a record with the given number. SaveChanges
' reloads the project data, writes the record into actProject.OzljBolPoremecaji, saves, and then
' deletes this user's lock file. Numbering follows the same scheme as the other collections, and
' Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

<Serializable()>
Public Class clsOzljBolPoremecaji
    Inherits CollectionBase
    Event ActiveDataChanged(ByVal iSelOzljBolPorItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelOzljBolPorItem As Integer)
        RaiseEvent ActiveDataChanged(iSelOzljBolPorItem)
    End Sub
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        On Error GoTo errH
        ' Index is 1-based, and a value below 1 returns False without touching the disk.
        If Index - 1 > Me.Count Or Index - 1 < 0 Then Return False
        Dim DirName As String = sbExtract(FileName, "\", True)
        Dim DirInfoX As New System.IO.DirectoryInfo(DirName)
        Dim fi As System.IO.FileInfo
        ' Each file is expected to hold one record written by MarkAsReadOnly. A Nothing result
        ' from ReadLockFile is skipped.
        Dim fiArr As System.IO.FileInfo() = DirInfoX.GetFiles("*.obiputp")
        Dim rsds As clsOzljBolPoremecaj

        For Each fi In fiArr
            rsds = ReadLockFile(Of clsOzljBolPoremecaj)(fi.FullName)
            ' Compares the locked record's EviBroj with Index, not its position, so a lock on
            ' record number 3 reports index 3 as in use.
            If rsds IsNot Nothing AndAlso rsds.EviBroj = Index Then
                Return True
            End If
        Next
        Return False

' Any error jumps here, and the function returns False. A missing folder therefore reads as
' "not in use"; an unreadable lock file is skipped.
errH:

    End Function
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False
        ' The record is taken from this collection before the project data is reloaded, and it is
        ' then written into actProject.OzljBolPoremecaji.
        Dim sValue As clsOzljBolPoremecaj = Me(Index - 1)
        If Not LoadProjectData() Then Return False

        ' If the project list is shorter than Index, the record goes through AddItem, which gives
        ' it the smallest free EviBroj and inserts it at that number's position. Otherwise it
        ' replaces the entry at Index - 1.
        If actProject.OzljBolPoremecaji.Count < Index Then
            actProject.OzljBolPoremecaji.AddItem(sValue)

        Else
            actProject.OzljBolPoremecaji(Index - 1) = sValue

        End If
        ' The lock file is deleted only after a successful save. Any earlier False return leaves
        ' this user's lock in place, so CheckIsInUse still reports the record.
        If Not SaveProjectData() Then Return False
        Dim DirName As String = sbExtract(FileName, "\", True)
        If Dir(DirName & "\" & UserName & ".obiputp") <> "" Then Kill(DirName & "\" & UserName & ".obiputp")
        Return True
    End Function
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        ' Uses the same 1-based bounds as SaveChanges.
        If Index - 1 >= Me.Count Or Index - 1 < 0 Then Return False

        Dim rsds As clsOzljBolPoremecaj = Me(Index - 1)
        Dim FileX As String = sbExtract(FileName, "\", True)

        ' FileMode.Create overwrites an existing file, so each user has at most one lock file, and
        ' it holds the record marked last.
        Dim rs As New System.IO.FileStream(FileX & _
            "\" & UserName & ".obiputp", System.IO.FileMode.Create, System.IO.FileAccess.Write)

        Dim XML As New System.Xml.Serialization.XmlSerializer(GetType(clsOzljBolPoremecaj))
        XML.Serialize(rs, rsds)
        rs.Close()
        Return True
    End Function
    Public Function Renumber() As Boolean
        Dim cs As clsOzljBolPoremecaj
        Dim cIndex As Integer = 0

        For Each cs In Me
            cIndex += 1
            cs.EviBroj = cIndex
        Next

        Return True
    End Function
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim cs As clsOzljBolPoremecaj
        Dim Index As Integer = -1

        ' Positions are counted over actProject.OzljBolPoremecaji, and the removal happens at the
        ' same position in this collection. The loop ends at the first match, or else returns -1.
        For Each cs In actProject.OzljBolPoremecaji

            Index += 1
            If cs.EviBroj = EviBroj Then
                Me.RemoveAt(Index)

                Return Index
            End If

        Next

        Return -1
    End Function
    Public Function AddItem(ByVal value As clsOzljBolPoremecaj) As Integer
        Dim j As clsOzljBolPoremecaj

        Dim rslt As Integer

        Dim found1 As Boolean = True
        Dim myIndex As Integer = -1
        Dim cIndex As Integer = 0

        found1 = True
        ' Picks the smallest positive number no item uses. With 1 and 3 present, the record gets 2
        ' and is inserted at index 1.
        Do Until Not found1
            cIndex += 1
            myIndex = cIndex

            found1 = False
            For Each j In List
                If j.EviBroj = myIndex Then found1 = True

            Next

        Loop
        value.EviBroj = myIndex
        ' Stores the 0-based position of the new record in iSelOzljBolPorItem.
        iSelOzljBolPorItem = cIndex - 1

        Me.List.Insert(cIndex - 1, value)

        Return rslt
    End Function
    Public Overloads Overridable Function Add(ByVal value As clsOzljBolPoremecaj) As Integer
        ' Appends without assigning EviBroj. With no Return statement, the function yields
        ' Integer's default of 0.
        List.Add(value)
    End Function
    Default Public Overridable Property Item(ByVal index As Integer) As clsOzljBolPoremecaj
        Get
            ' Unlike the other collections, a negative index is not turned into Nothing and throws
            ' from the underlying list.
            Item = DirectCast(List(index), clsOzljBolPoremecaj)
        End Get
        Set(ByVal Value As clsOzljBolPoremecaj)
            List(index) = Value
        End Set
    End Property

End Class

<Serializable()>
Public Class clsOzljBolPoremecaj
    Public OrgJedinica As String
    ''' <summary>
    ''' Compared with Index in CheckIsInUse and assigned by AddItem and Renumber.
    ''' </summary>
    Public EviBroj As Integer
    Public PreIIme As String
    Public Muski As Boolean
    Public Zenski As Boolean
    Public DatRodenja As String
    Public StvEviBroj As String
    Public MjeRodenja As String
    Public PreIAdresa As String
    Public Zanimanje As String
    Public SkoSprema As String
    Public StrObrazovanje As String
    Public RadStaz As String
    Public DjeOrganizacije As String
    Public MjeRada As String
    Public RadVriRadUSatima As String
    ''' <summary>
    ''' Each numbered question stores two booleans and a string, and nothing in this class keeps the
    ''' two booleans exclusive.
    ''' </summary>
    Public Da1, Ne1 As Boolean
    Public DaNe1 As String
    Public Da2, Ne2 As Boolean
    Public DaNe2 As String
    Public Da3, Ne3 As Boolean
    Public DaNe3 As String
    Public PosKojiJeRadObaKadaJeOzlijeden As String
    Public KolJeSatiRadRadKadaSeOzlijedio As String
    Public Da4, Ne4 As Boolean
    Public DaNe4 As String
    Public Da5, Ne5 As Boolean
    Public DaNe5 As String
    Public DatDanUTjeIDobaDanaKadaJeRadOzljeden As String
    Public MjeObaPosOdnRadZadataka As Boolean
    Public PutuDoMjeRadaIObratno As Boolean
    Public SluPutu As Boolean
    Public DruMjestu As Boolean
    Public txtDruMjestu As String
    Public KolJeUkuOsoOzl As String
    Public KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove As String
    Public KolJeOsoTezeOzlijedeno As String
    Public KolJeOsoLakOzlijedeno As String
    Public PriOzljede As String
    Public OzlDioTijela As String
    Public IzvOzljede As String
    Public NacNasOzljede As String
    Public UzrOzljede As String
    Public TraNesRadZaRad As String
    Public Datum1 As String
    Public Mjesto1 As String
    Public PreIImeRadKojiJeUpiPodUEvidenciju1 As String
    Public NazNadZdrUstIDatKadaJeUstDaJeRadObolio As String
    'KOD OBOLIJEVANJA
    Public NazProBolPreZakOListiProBolesti As String
    Public Da6, Ne6 As Boolean
    Public DaNe6 As String
    Public NazSteAgeUzrBolesti As String
    Public Da7, Ne7 As Boolean
    Public DaNe7 As String
    Public Da8, Ne8 As Boolean
    Public DaNe8 As String
    Public ProMjeRada As Boolean
    Public UpuNaOporavak As Boolean
    Public SkrRadVrijeme As Boolean
    Public Lijecenje As Boolean
    Public Drugo As Boolean
    Public txtDrugo As String
    Public VriProNaMjeGdjeJeUstProBolest As String
    Public Da9, Ne9 As Boolean
    Public DaNe9 As String
    Public Da10, Ne10 As Boolean
    Public DaNe10 As String
    Public Da11, Ne11 As Boolean
    Public DaNe11 As String
    Public SteAgeKojiSuBiliIznGraProVriPro As String
    Public Da12, Ne12 As Boolean
    Public DaNe12 As String
    Public TraNesRadZaRadProBolesti As String
    Public Datum2 As String
    Public Mjesto2 As String
    Public PreIImeRadKojiJeUpiPodUEvidenciju2 As String
    'KOD PROFESIONALNIH BOLESTI
    Public VrsBolesti As String
    Public DatPorUTehProcesu As String
    Public OpisDogadaja As String
    Public Uzrok As String
    Public Posljedice As String
    Public PodMjere As String
End Class
