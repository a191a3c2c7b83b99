' Holds clsUpuRA1 records and coordinates editing them through per-user .RA-1 lock files in the
' folder derived from FileName. MarkAsReadOnly writes the chosen record's XML to <UserName>.RA-1.
' CheckIsInUse scans every .RA-1 file there for a given EviBroj. SaveChanges reloads the project,
' stores the record in actProject.UpuRA1i, saves it and then deletes the caller's lock. AddItem,
' Renumber and SortByName keep EviBroj a 1-based sequence.
Option Compare Text

<Serializable()> Public Class clsUpuRA1i
    Inherits System.Collections.CollectionBase
    Public Event ActiveDataChanged(ByVal iSelUpuRA1Item As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelUpuRA1Item As Integer)
        RaiseEvent ActiveDataChanged(iSelUpuRA1Item)
    End Sub

    ''' <summary>
    ''' Index is matched against EviBroj in the lock files, not against a list position. Any error
    ''' jumps to err_Renamed and yields False, as does an Index below 1.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        On Error GoTo err_Renamed

        If Index - 1 > Count Or Index - 1 < 0 Then
            CheckIsInUse = False
            Exit Function
        End If

        Dim sProjectPath As String

        sProjectPath = sbExtract(FileName, "\", True)
        Dim info As New IO.DirectoryInfo(sProjectPath)
        Dim fileInfo() As IO.FileInfo = info.GetFiles("*.RA-1")

        Dim oUpuRA1 As clsUpuRA1

        ' Returns True on the first lock with that EviBroj, including the caller's own; a folder
        ' without .RA-1 files gives False.
        For Each f As IO.FileInfo In fileInfo
            ' A .RA-1 file that does not deserialize as clsUpuRA1 is skipped.
            oUpuRA1 = ReadLockFile(Of clsUpuRA1)(f.FullName)

            If oUpuRA1 IsNot Nothing AndAlso oUpuRA1.EviBroj = Index Then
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
    ''' Index must be 1..Count, and the record is taken from this instance before LoadProjectData
    ''' runs. If actProject.UpuRA1i holds fewer than Index records, it is appended through AddItem,
    ''' which may assign a different EviBroj (a list numbered 1, 2 and Index 4 gives 3); otherwise
    ''' it overwrites position Index - 1.
    ''' </summary>
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            SaveChanges = False
            Exit Function
        End If

        Dim Proj_UpuRA1 As clsUpuRA1
        Dim sProjectPath As String

        Proj_UpuRA1 = Me.Item(Index - 1)

        If LoadProjectData() Then
            If actProject.UpuRA1i.Count < Index Then
                actProject.UpuRA1i.AddItem(Proj_UpuRA1)
            Else
                actProject.UpuRA1i(Index - 1) = Proj_UpuRA1
            End If

            ' On a failed save the lock file is left in place and False is returned; Dir returning
            ' an empty string means there is no lock to delete.
            If Not SaveProjectData() Then
                SaveChanges = False
                Exit Function
            Else
                sProjectPath = sbExtract(FileName, "\", True)

                If Dir(sProjectPath & "\" & UserName & ".RA-1", FileAttribute.Normal) <> "" Then
                    Kill(sProjectPath & "\" & UserName & ".RA-1")
                End If

            End If
            SaveChanges = True
        Else
            SaveChanges = False
        End If


    End Function

    ''' <summary>
    ''' One lock per user: FileMode.Create overwrites any earlier &lt;UserName&gt;.RA-1, so marking
    ''' a second record drops the lock on the first. Exceptions from the file or the serializer
    ''' reach the caller.
    ''' </summary>
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= Count Or Index - 1 < 0 Then
            MarkAsReadOnly = False
            Exit Function
        End If

        Dim Proj_UpuRA1 As clsUpuRA1

        Proj_UpuRA1 = Me.Item(Index - 1)

        Dim sProjectPath As String

        sProjectPath = sbExtract(FileName, "\", True)

        Dim oFilestream As New IO.FileStream(sProjectPath & "\" & UserName & ".RA-1", IO.FileMode.Create, IO.FileAccess.Write)
        Dim oXS As Xml.Serialization.XmlSerializer = _
            New Xml.Serialization.XmlSerializer(GetType(clsUpuRA1))

        oXS.Serialize(oFilestream, Proj_UpuRA1)

        oFilestream.Close()

        MarkAsReadOnly = True
    End Function
    ''' <summary>
    ''' Renumbers this collection 1..n in its current order, closing gaps left by RemoveItem.
    ''' </summary>
    Public Function Renumber() As Boolean
        Dim iCount As Integer = 0

        For Each oClsUpuRA1 As clsUpuRA1 In Me
            iCount += 1
            oClsUpuRA1.EviBroj = iCount
        Next
        Renumber = True
    End Function

    ''' <summary>
    ''' Searches actProject.UpuRA1i for the position but removes that position from this instance,
    ''' so both must be the same collection. The immediate Return stops the For Each over the
    ''' changed list, and -1 means no match.
    ''' </summary>
    Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
        Dim i As Integer = -1
        For Each oClsUpuRA1 As clsUpuRA1 In actProject.UpuRA1i
            i += 1
            If oClsUpuRA1.EviBroj = EviBroj Then
                RemoveAt(i)
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Sorts actProject.UpuRA1i by PreIIme via Array.Sort(keys, items), then clears and refills the
    ''' same collection with EviBroj 1..n. For PreIIme values C, A, B the index array becomes 1, 2,
    ''' 0, so the record at 1 gets EviBroj 1. The default comparer is used, Nothing sorts first, and
    ''' equal names may swap.
    ''' </summary>
    Public Function SortByName() As Integer
        Dim sNames() As String = New String(actProject.UpuRA1i.Count - 1) {}
        Dim index() As Integer = New Integer(actProject.UpuRA1i.Count - 1) {}
        Dim i As Integer = -1

        For Each oClsZapisnikPodatakaOPoslovima As clsUpuRA1 In actProject.UpuRA1i
            i += 1
            index(i) = i
            sNames(i) = oClsZapisnikPodatakaOPoslovima.PreIIme
        Next

        Array.Sort(sNames, index)

        Dim oZapisnikPodatakaOPoslovimai As New clsUpuRA1i

        For i = 0 To actProject.UpuRA1i.Count - 1
            oZapisnikPodatakaOPoslovimai.Add(actProject.UpuRA1i(index(i)))
        Next

        actProject.UpuRA1i.Clear()

        i = 0
        For Each oClsZapisnikPodatakaOPoslovima As clsUpuRA1 In oZapisnikPodatakaOPoslovimai
            i += 1
            oClsZapisnikPodatakaOPoslovima.EviBroj = i
            actProject.UpuRA1i.Add(oClsZapisnikPodatakaOPoslovima)
        Next
    End Function

    ''' <summary>
    ''' Takes the smallest positive EviBroj missing from this collection and inserts the record at
    ''' that number minus one: with 2, 3 present, 1 is free, so the record gets EviBroj 1 at index
    ''' 0. X - 1 is at most Count, so Insert stays in range; the position is also stored in
    ''' iSelUpuRA1Item.
    ''' </summary>
    Public Function AddItem(ByVal value As clsUpuRA1) As Integer
        Dim bInsert As Boolean = True
        Dim X As Integer = 0
        Dim Y As Integer = -1
        bInsert = True
        Do While bInsert
            X += 1
            Y = X
            bInsert = False
            For Each oUpuRA1 As clsUpuRA1 In Me.List
                If oUpuRA1.EviBroj = Y Then
                    bInsert = True
                End If
            Next
        Loop

        value.EviBroj = Y
        iSelUpuRA1Item = X - 1

        Me.List.Insert(X - 1, value)
    End Function
    ''' <summary>
    ''' Appends without assigning EviBroj; SortByName relies on that after numbering records itself.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal value As clsUpuRA1) As Integer
        Me.List.Add(value)
    End Function
    Default Public Overridable Overloads Property Item(ByVal index As Integer) As clsUpuRA1
        Get
            Return CType(Me.List.Item(index), clsUpuRA1)
        End Get
        Set(ByVal Value As clsUpuRA1)
            Me.List.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Its public fields are what XmlSerializer writes to a .RA-1 lock; EviBroj is the sequence number
''' the collection maintains.
''' </summary>
<Serializable()> Public Class clsUpuRA1
    Public OrgJedinica As String
    Public EviBroj As Integer
    Public Broj As String
    Public Datum As String

    Public PreIIme As String
    Public ImeOcaMajke As String
    Public BrojOsoIskaznice As String
    Public JMBG As String
    Public DatIMjeRodenja As String
    Public Zanimanje As String
    Public SkoSprema As String


    Public PosZaKojeSeUtvZdrSposobnost As String
    Public PosSuPreClanku As String
    Public PosSuPreClanku_2 As String
    Public Tocka As String
    Public UkuRadStaz As String
    Public RadStazNaPosZaKojeSeUtvZdrSposobnost As String
    Public PosSuPreClanku1 As Boolean
    Public PosSuPreClanku2 As Boolean
    Public PosSuPreClanku3 As Boolean
    Public Prethodni As Boolean
    Public Periodski As Boolean
    Public Izvanredni As Boolean
    Public PosZdrPreJeUcinjen As String

    Public PreClanku As String
    Public Tocki As String
    Public PraOPosSPosUvjRadaSOcjZdrSposobnosti As String
    Public PraOPosSPosUvjRadaSOcjZdrSposobnostiA As String

    Public KraOpisPoslova As String

    Public StrAlaAparati As String
    Public PreRada As String

    Public UZatvorenom As Boolean
    Public NaOtvorenom As Boolean
    Public NaVisini As Boolean
    Public UJami As Boolean
    Public UVodi As Boolean
    Public PodVodom As Boolean
    Public UMokrom As Boolean
    Public USmjenama As Boolean
    Public NocRad As Boolean
    Public TerRad As Boolean
    Public RadiSam As Boolean
    Public RadiSGrupom As Boolean
    Public RadiSaStrankama As Boolean
    Public RadiNaTraci As Boolean
    Public BrziTemRada As Boolean
    Public RitOdreden As Boolean
    Public Monotonija As Boolean

    Public RadStojeci As Boolean
    Public UceSagibanje As Boolean
    Public Podvlacenje As Boolean
    Public RadSjedeci As Boolean
    Public ZakTrupa As Boolean
    Public Balansiranje As Boolean
    Public UPokretu As Boolean
    Public Klecanje As Boolean
    Public UspLjestvama As Boolean
    Public Kombinirano As Boolean
    Public Cucanje As Boolean
    Public UspStepenicama As Boolean
    Public DizTereta As Boolean
    Public KGDizTereta As String
    Public PreTereta As Boolean
    Public KGPreTereta As String
    Public GurTereta As Boolean
    Public KGGurTereta As String

    Public VidNaDaljinu As Boolean
    Public VidNaBlizinu As Boolean
    Public RasBoja As Boolean
    Public DobSluh As Boolean
    Public JasGovor As Boolean
    Public VisTemperatura As Boolean
    Public VisVlaznost As Boolean
    Public PovAtmTlak As Boolean
    Public NisTemperatura As Boolean
    Public VibPoda As Boolean
    Public VibStrIliAlata As Boolean
    Public Prasina As Boolean
    Public Buka As Boolean
    Public PovIzlOzljedama As Boolean
    Public NeiZracenja As Boolean
    Public IonZracenja As Boolean
    Public KemTvari As String
    Public BioStetnosti As String
End Class
