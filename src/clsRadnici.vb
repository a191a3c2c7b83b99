' Keeps the clsRadnik worker records and the operations on them: numbering, keyword search,
' sorting, removal, adding by name, and editing under a per-user .rad file. Many methods act on
' the shared actProject.Radnici list rather than on the instance. Editing follows an order:
' MarkAsReadOnly writes the worker to UserName.rad, CheckIsInUse scans all .rad files for a worker
' number, and SaveChanges stores the worker in the project, saves and deletes that file. Option
' Compare Text makes every = and Like string test here case-insensitive.
Option Compare Text
Imports System.IO
Imports System.Xml.Serialization
Imports System.Math
<Serializable()> _
    Public Class clsRadnici
    Inherits CollectionBase


    Public Event ActiveDataChanged(ByVal iSelItem As Integer)
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub
    ''' <summary>
    ''' Returns True when any .rad file in the data folder holds a worker with this EviBroj. Any
    ''' error jumps to EH and returns False. A .rad file that cannot be read is skipped.
    ''' </summary>
    Public Function CheckIsInUse(ByVal Index As Integer) As Boolean
        On Error GoTo EH
        ' Index is 1-based, as in SaveChanges; a value below 1 leaves through Exit Function, which
        ' returns the default False.
        If Index - 1 > List.Count Or Index - 1 < 0 Then
            Exit Function
        End If
        ' This is the same folder MarkAsReadOnly writes to, so the lock file of every user is
        ' scanned.
        Dim tmpDir As String = sbExtract(Ralletia.FileName, "\", True)
        Dim directory As DirectoryInfo
        directory = New DirectoryInfo(tmpDir)
        Dim fiArr As FileInfo() = directory.GetFiles("*.rad")
        Dim tmpRadnik As clsRadnik
        Dim file As FileInfo
        For Each file In fiArr
            tmpRadnik = ReadLockFile(Of clsRadnik)(file.FullName)
            If tmpRadnik IsNot Nothing AndAlso tmpRadnik.EviBroj = Index Then
                Return True
            End If
        Next
        Return False
EH:
    End Function
    ''' <summary>
    ''' Copies the worker at 1-based Index into actProject and saves it. It returns False without
    ''' touching the lock file if LoadProjectData or SaveProjectData fails.
    ''' </summary>
    Public Function SaveChanges(ByVal Index As Integer) As Boolean
        If Index - 1 >= List.Count Or Index - 1 < 0 Then
            Return False
        End If
        Dim clsTmp As clsRadnik
        clsTmp = List.Item(Index - 1)
        If Not LoadProjectData() Then Return False
        ' With fewer than Index workers in the project the worker is appended through AddItem,
        ' which may give it a new EviBroj; otherwise position Index-1 is overwritten. Example:
        ' Index 5 with 4 workers appends.
        If actProject.Radnici.Count < Index Then
            actProject.Radnici.AddItem(clsTmp)
        Else
            actProject.Radnici.Item(Index - 1) = clsTmp
        End If
        If SaveProjectData() = False Then
            Return False
        End If

        Dim tmpDir As String = sbExtract(Ralletia.FileName, "\", True)
        ' The lock file is deleted only after a successful save, so a failed save leaves the
        ' worker reported as in use.
        If Not Dir(tmpDir & "\" & Ralletia.UserName & ".rad") = "" Then
            Kill(tmpDir & "\" & Ralletia.UserName & ".rad")
        End If

        Return True
    End Function
    Public Function MarkAsReadOnly(ByVal Index As Integer) As Boolean
        If Index - 1 >= List.Count Or Index - 1 < 0 Then
            Return False
        End If
        Dim clsTmp As clsRadnik
        clsTmp = List.Item(Index - 1)
        Dim tmpDir As String = sbExtract(Ralletia.FileName, "\", True)
        ' FileMode.Create overwrites an earlier file of the same user, so each user name has at
        ' most one marked worker.
        Dim fileStream As FileStream = New FileStream(tmpDir & "\" & Ralletia.UserName & ".rad", FileMode.Create, FileAccess.Write)
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(GetType(clsRadnik))
        serializer.Serialize(fileStream, clsTmp)
        fileStream.Close()
        Return True
    End Function
Public Function ReturnByKeyWord(ByVal KeyWord As String) As clsRadnici
    Dim clsTmpRadnici As New clsRadnici
    ' The surrounding * makes Like look for the keyword anywhere in the text; with Option Compare
    ' Text, "kov" matches Prezime "Kovač".
    KeyWord = "*" & KeyWord & "*"
    KeyWord = EscapeUnclosedBracket(KeyWord)
    ' ElseIf adds each worker once even when several fields match. The result holds the same
    ' clsRadnik objects as actProject, so edits through it change the project.
    For Each clsTmp As clsRadnik In actProject.Radnici
        If clsTmp.Prezime Like KeyWord Then
            clsTmpRadnici.Add(clsTmp)
        ElseIf clsTmp.Ime Like KeyWord Then
            clsTmpRadnici.Add(clsTmp)
        ElseIf clsTmp.StvEviBroj Like KeyWord Then
            clsTmpRadnici.Add(clsTmp)
        End If
    Next
    Return clsTmpRadnici
End Function
''' <summary>
''' Numbers this list's workers 1, 2, 3… in their current order, closing gaps left by removals.
''' </summary>
Public Function Renumber() As Boolean
    Dim iNewIndex As Integer = 0
    For Each clsTmp As clsRadnik In Me
        iNewIndex += 1
        clsTmp.EviBroj = iNewIndex
    Next
    Return True
End Function
Public Function SortByOrgUnit() As Integer
    ' Array.Sort(keys, items) moves intArr in step with strArr, so afterwards intArr(i) is the
    ' original position of the i-th worker in order. Example: OrgJedinica "B","A" gives intArr
    ' 1,0.
    Dim strArr(actProject.Radnici.Count - 1) As String
    Dim intArr(actProject.Radnici.Count - 1) As Integer
    Dim i As Integer = -1
    For Each tmpRadnik As clsRadnik In actProject.Radnici
        i += 1
        intArr(i) = i
        strArr(i) = tmpRadnik.OrgJedinica
    Next
    Array.Sort(strArr, intArr)
    Dim tmpRadnici As New clsRadnici
    For i = 0 To actProject.Radnici.Count - 1 Step 1
    tmpRadnici.Add(actProject.Radnici(intArr(i)))
Next

    ' The project list is refilled from the sorted copy, and EviBroj is renumbered from 1 so
    ' numbers follow the new order.
    actProject.Radnici.Clear()

    i = 0
    For Each tmpRadnik As clsRadnik In tmpRadnici
        i += 1
        tmpRadnik.EviBroj = i
        actProject.Radnici.Add(tmpRadnik)
    Next
End Function
Public Function SortByName() As Integer
    ' Same scheme as SortByOrgUnit with key "Prezime Ime", so equal surnames are ordered by first
    ' name.
    Dim strArr(actProject.Radnici.Count - 1) As String
    Dim intArr(actProject.Radnici.Count - 1) As Integer
    Dim i As Integer = -1
    For Each tmpRadnik As clsRadnik In actProject.Radnici
        i += 1
        intArr(i) = i
        strArr(i) = tmpRadnik.Prezime & " " & tmpRadnik.Ime
    Next
    Array.Sort(strArr, intArr)
    Dim tmpRadnici As New clsRadnici
    For i = 0 To actProject.Radnici.Count - 1 Step 1
    tmpRadnici.Add(actProject.Radnici(intArr(i)))
Next

    actProject.Radnici.Clear()

    i = 0
    For Each tmpRadnik As clsRadnik In tmpRadnici
        i += 1
        tmpRadnik.EviBroj = i
        actProject.Radnici.Add(tmpRadnik)
    Next
End Function
''' <summary>
''' Finds the EviBroj in actProject.Radnici and, after a Yes answer, removes position i from this
''' instance and returns it. It returns -1 when nothing matches or the user declines. Returning
''' right after RemoveAt leaves the For Each before it sees the changed list.
''' </summary>
Public Function RemoveItem(ByVal EviBroj As Integer) As Integer
    Dim i As Integer = -1
    For Each tmpRadnik As clsRadnik In actProject.Radnici
        i += 1
        If tmpRadnik.EviBroj = EviBroj Then
            Dim iPitMsgBox As Object = MsgBox("Da li želite obrisati odabranog radnika?", (MsgBoxStyle.YesNo Or MsgBoxStyle.Question))
            Select Case iPitMsgBox
                Case vbYes
                    RemoveAt(i)
                    Return i
            End Select
        End If
    Next
    Return -1
End Function
''' <summary>
''' Gives value the lowest positive EviBroj not used in this list and inserts it at position
''' EviBroj-1. Example: 1, 2 and 4 in use gives 3, inserted at index 2. With n workers some number
''' up to n+1 is free, so the position never exceeds Count.
''' </summary>
Public Function AddItem(ByVal value As clsRadnik) As Integer
    Dim tmpBol As Boolean = True
    Dim Index As Integer = 0
    Dim tmpIndex As Integer = -1
    tmpBol = True
    While tmpBol
        Index += 1
        tmpIndex = Index
        tmpBol = False
        For Each tmpRadnik As clsRadnik In MyBase.List
            If tmpRadnik.EviBroj = tmpIndex Then
                tmpBol = True
            End If
        Next
    End While
    value.EviBroj = tmpIndex
    MyBase.List.Insert(Index - 1, value)
End Function
''' <summary>
''' Matches on Ime and Prezime taken from tmpImeIPrezime by sbExtract. On a match the existing
''' worker takes OrgJedinica, StvEviBroj, NazRadMjesta, StrSprema and Zanimanje from value, and
''' value is not added. Otherwise value is appended with its own EviBroj.
''' </summary>
Public Function AddIfDifferentRalvenix(ByVal value As clsRadnik, ByVal tmpImeIPrezime As String) As Integer
    Dim tmpRadnik As New clsRadnik
    Dim tmpBol As Boolean = True
    tmpRadnik.Ime = sbExtract(tmpImeIPrezime, " ", True)
    tmpRadnik.Prezime = sbExtract(tmpImeIPrezime, " ", False)
    If Me.Count > 0 Then
        tmpBol = True
        ' The body runs once: a match jumps past the append, and no match leaves tmpBol False.
        While tmpBol
            tmpBol = False
            For Each tmpItem As clsRadnik In MyBase.List
                If tmpItem.Ime = sbExtract(tmpImeIPrezime, " ", True) And _
                tmpItem.Prezime = sbExtract(tmpImeIPrezime, " ", False) Then
                    tmpBol = True
                    With value
                        tmpItem.OrgJedinica = .OrgJedinica
                        tmpItem.StvEviBroj = .StvEviBroj
                        tmpItem.NazRadMjesta = .NazRadMjesta
                        tmpItem.StrSprema = .StrSprema
                        tmpItem.Zanimanje = .Zanimanje

                    End With
                    GoTo END_While
                End If
            Next
        End While
    End If
    MyBase.List.Add(value)
END_While:
End Function
''' <summary>
''' Same name match as AddIfDifferentRalvenix, but an existing worker is left unchanged and value is
''' dropped.
''' </summary>
Public Function AddIfDifferent(ByVal value As clsRadnik, ByVal tmpImeIPrezime As String) As Integer
    Dim tmpRadnik As New clsRadnik
    Dim tmpBol As Boolean = True
    tmpRadnik.Ime = sbExtract(tmpImeIPrezime, " ", True)
    tmpRadnik.Prezime = sbExtract(tmpImeIPrezime, " ", False)
    If Me.Count > 0 Then
        tmpBol = True
        While tmpBol
            tmpBol = False
            For Each tmpItem As clsRadnik In MyBase.List
                If tmpItem.Ime = sbExtract(tmpImeIPrezime, " ", True) And _
                tmpItem.Prezime = sbExtract(tmpImeIPrezime, " ", False) Then
                    tmpBol = True
                    GoTo END_While
                End If
            Next
        End While
    End If
    tmpRadnik.Ime = sbExtract(tmpImeIPrezime, " ", True)
    tmpRadnik.Prezime = sbExtract(tmpImeIPrezime, " ", False)
    MyBase.List.Add(value)
END_While:
End Function
Public Overridable Function Add(ByVal value As clsRadnik) As Integer
    MyBase.List.Add(value)
End Function

Default Public Overridable Property Item(ByVal index As Integer) As clsRadnik
    Get
        ' A negative index yields Nothing, but an index at or past Count still throws from the
        ' underlying list.
        If index < 0 Then Return Nothing
        Return CType(MyBase.List(index), clsRadnik)
    End Get
    Set(ByVal Value As clsRadnik)
        MyBase.List(index) = Value
    End Set
End Property

''' <summary>
''' For the worker whose "Prezime Ime" equals MainForm.cmbDescriptions.Text, adds a fixed label per
''' filled certificate name in slots 1, 2, 3, 4, 6 and 7. Non-empty training descriptions are listed
''' between slots 4 and 6. A Nothing field counts as empty, since VB compares Nothing as "".
''' </summary>
Public Function FillListoBox_ProOsposobljavanja(ByVal actListBox As ListBox) As Boolean
    With actListBox
        Dim iIndex As Integer = -1
        actListBox.Items.Clear()
        For Each item As clsRadnik In actProject.Radnici
            iIndex += 1
            If item.Prezime & " " & item.Ime = MainForm.cmbDescriptions.Text Then
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 <> "" Then
                    actListBox.Items.Add("Pružanje prve pomoći")
                End If
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 <> "" Then
                    actListBox.Items.Add("Provedba preventivnih mjera zaštite od požara, gašenje...")
                End If
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 <> "" Then
                    actListBox.Items.Add("Ovlaštenik za zaštitu na radu")
                End If
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen4 <> "" Then
                    actListBox.Items.Add("Povjerenik za zaštitu na radu")
                End If
                If Not item.PodOStrOsposobljavanju Is Nothing Then
                    For Each strOsp As clsStrOsposobljavanje In item.PodOStrOsposobljavanju
                        If MainForm.cmbDescriptions.Text = item.Prezime & " " & item.Ime Then
                            If strOsp.Opis <> "" Then
                                actListBox.Items.Add("Stručno osposobljavanje - " & strOsp.Opis)
                            End If
                        End If
                    Next
                End If
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen6 <> "" Then
                    actListBox.Items.Add("Za provođenje evakuacije i spašavanja")
                End If
                If item.NazIspNaOsnKojeJeVidDaJeRadOsposobljen7 <> "" Then
                    actListBox.Items.Add("Za utvrđivanje alkoholiziranosti radnika na radu")
                End If
            End If
        Next
        Return True
    End With
End Function
End Class
<Serializable()> _
Public Class clsRadnik

    ''' <summary>
    ''' OrgJedinica and StvEviBroj start as "", so sorting and Like searches see empty text rather
    ''' than Nothing.
    ''' </summary>
    Public OrgJedinica As String = ""
    ''' <summary>
    ''' Assigned by AddItem and rewritten by Renumber and both sorts; CheckIsInUse and RemoveItem
    ''' find workers by it.
    ''' </summary>
    Public EviBroj As Integer
    Public StvEviBroj As String = ""
    Public Ime As String
    Public Prezime As String
    Public ImeOca As String
    Public OIB As String
    Public DatRodjenja As String
    Public MjeRodjenja As String
    Public Zanimanje As String
    Public StrSprema As String
    Public DatZasRadOdnosa As String
    Public DatPreRadOdnosa As String
    Public NazRadMjesta As String
    Public Posao As String
    Public EK1 As String
    Public EK2 As String
    Public Funkcija As String
    ''' <summary>
    ''' Nested collections stay Nothing until set; only PodOsoZasSredstva is created with the
    ''' worker.
    ''' </summary>
    Public PodOOsposobljenosti As clsOsposobljavanja
    Public PodOProZnanja As clsOsposobljavanja
    Public PodOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja As String
    Public NazSadPoKomeJeObaOspRadIIzvObuka As String
    Public PosJeSPosUvjRadaPrema As String = "čl. 3. tč. Pravilnika o poslovima s posebnim uvjetima rada."
    Public PodOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden As String
    Public DatKadaJeRadPocObaPosSPosUvjRada As String
    Public DobZivota As String
    Public Spol As String
    Public StrSposobnost As String
    Public ZdrStanje As String
    Public PsiSposobnost As String
    Public ZdrSposobnosti As clsZdrSposobnosti

    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 As String
    Public IspJeIzdao1 As String
    Public BrojIsprave1 As String
    Public DatIzdIsprave1 As String
    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 As String
    Public IspJeIzdao2 As String
    Public BrojIsprave2 As String
    Public DatIzdIsprave2 As String

    Public Neposredni As Boolean
    Public PosIliOvlastenik As Boolean

    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 As String
    Public IspJeIzdao3 As String
    Public BrojIsprave3 As String
    Public DatIzdIsprave3 As String
    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen4 As String
    Public IspJeIzdao4 As String
    Public BrojIsprave4 As String
    Public DatIzdIsprave4 As String
    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen6 As String
    Public IspJeIzdao6 As String
    Public BrojIsprave6 As String
    Public DatIzdIsprave6 As String
    Public NazIspNaOsnKojeJeVidDaJeRadOsposobljen7 As String
    Public IspJeIzdao7 As String
    Public BrojIsprave7 As String
    Public DatIzdIsprave7 As String

    Public PodOStrOsposobljavanju As clsStrOsposobljavanja
    Public PodOsoZasSredstva As New clsOsoZasSredstva

End Class
