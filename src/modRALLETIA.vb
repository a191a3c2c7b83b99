' Holds the program-wide state shared by all forms, and the routines that save, load and reshape
' the current project. The open project lives in actProject and is written to or read from
' FileName as XML through XmlSerializer. Both saving and loading wait while a FileName & ".sav"
' marker file exists, and saving creates that marker for the length of the write. The actForm
' variables record the editor windows that HideOtherForms closes, and the integer selection
' indexes start at -1. The remaining routines fill combo boxes from actDataBase lists and add,
' reorder and list the organisational units held in actProject.Report.
Partial Module modRALLETIA
    Public mswApp As Object   ' Word.Application () Note: As Object needed for INVISIBLE GETOBJECT version
    ''' <summary>
    ''' This is the path of the project file. The save marker is this same path with ".sav"
    ''' appended.
    ''' </summary>
    Public FileName As String
    Public verIlegal As Boolean
    ''' <summary>
    ''' Each actForm variable below is checked by HideOtherForms. When a variable is set and its
    ''' window's Name differs from the window being kept, that window is closed.
    ''' </summary>
    Public actFormPodOPoslodavcu As frmPodOPoslodavcu
    Public actFormOpciPodORadniku As frmOpciPodORadniku
    Public actFormPodOOspZaRadNaSigNacin As frmPodOOspZaRadNaSigNacin
    Public actFormPodOPosSPosUvjRada As frmPodOPosSPosUvjRada
    Public actFormPodOOstOsposobljavanjima As frmPodOOstOsposobljavanjima
    Public actFormZasSredstva As frmZasSredstva
    Public actFormOvlRadnik As frmOvlRadnik
    Public actFormOvlUstIliTrgDrustvo As frmOvlUstIliTrgDrustvo
    Public actFormEviRadnik As frmEviRadnik
    Public actFormStrIUreSPovOpasnostima As frmStrIUreSPovOpasnostima
    Public actFormOstStrIUredaji As frmOstStrIUredaji
    Public actFormInstalacije As frmInstalacije
    Public actFormEleInstalacija As frmEleInstalacija
    Public actFormGroInstalacija As frmGroInstalacija
    Public actFormPliInstalacija As frmPliInstalacija
    Public actFormStaSusZaDojDetIGasPozara As frmStaSusZaDojDetIGasPozara
    Public actFormProRasvjeta As frmProRasvjeta
    Public actFormStaElektricitet As frmStaElektricitet
    Public actFormVatAparati As frmVatAparati
    Public actFormRadOkolis As frmRadOkolis
    Public actFormOpaTvari As frmOpaTvari
    Public actFormOzljBolPoremecaji As frmOzljBolIPorUTehProcesu
    Public actFormNacVodPosZasNaRadu As frmNacVodPosZasNaRadu
    Public actFormObaOPrivRadilistu As frmObaOPriERadilistu
    Public actFormOrgUnit As frmOrgUnit
    Public actFormSredstva As frmSredstva
    Public actFormDogadaji As frmDogadaji
    Public actFormUpuRA1 As frmUpuRA1
    Public actFormZapOProOsposobljenosti As frmZapOProOsposobljenosti
    Public GIGodina As String
    Public actInfoForm As InfoForm
    Public actInput As String
    Public actDBInput As String
    Public SeaItemDescription As String
    Public SeaItemID As Integer
    Public PrikazItemDescription As String
    Public PrikazItemID As Integer
    Public UpiRadnikID As Integer
    Public UserName As String
    Public PassWord As String
    Public difSaveTime As Double
    Public txtInformation As TextBox

#Region "Public Project Variables"
    ''' <summary>
    ''' LoadProjectData and InitNewRalletia replace this object outright. Any code that still holds
    ''' a reference to the old object will not see the new data.
    ''' </summary>
    Public actProject As New clsRALLETIA
    Public actDataBase As New clsComDataBase
    ''' <summary>
    ''' The program's folder without its trailing separator, found the same way whether the
    ''' path is written with "\" or "/": for "C:\App\x.exe" it is "C:\App".
    ''' </summary>
    Public AppPath As String = IO.Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' AppPath has no trailing separator, so the leading backslash here is required. The result
    ''' ends in a separator, ready for a file name to be appended.
    ''' </summary>
    Public ReportTemplatesPath As String = AppPath & "\Predlosci\"
    ''' <summary>
    ''' The shared database file sits in the user's Documents folder, not beside the program.
    ''' </summary>
    Public ComDataBaseFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\commondb.xml"
    Public xmlTemplate As New System.Xml.XmlDocument
    Public actControls As New Collection
    ''' <summary>
    ''' All the selection indexes below start at -1. InitNewRalletia resets only iOrgUnit back to
    ''' -1.
    ''' </summary>
    Public iOrgUnit As Integer = -1
    Public sOrgUnit As String = ""
    Public iSelItem As Integer = -1
    Public iSelCombo As Integer = -1
    Public iSelGroup As Integer = -1
    Public iSelData As Integer = -1
    Public iStrIUreSPovOpasnostimaItem As Integer = -1
    Public iOstStrIUredajiItem As Integer = -1
    Public iSelInstalacije As Integer = -1
    Public iSelEleInsItem As Integer = -1
    Public iSelGroInsItem As Integer = -1
    Public iSelPliInsItem As Integer = -1
    Public iSelStaSusZaDojDetIGasPozItem As Integer = -1
    Public iSelProRasItem As Integer = -1
    Public iSelStaEleItem As Integer = -1
    Public iSelVatApaItem As Integer = -1
    Public iSelRadOkoItem As Integer = -1
    Public iSelOpaTvaItem As Integer = -1
    Public iSelOzljBolPorItem As Integer = -1
    Public iSelPriGradilista As Integer = -1
    Public iSelDogSmrtOzljeda As Integer = -1
    Public iSelUpuRA1Item As Integer = -1
    Public iSelZapOOspItem As Integer = -1
    Public Progress As Double = 0
    Public ShowExplorer As Boolean = True
    Public oldInput As String = "nema"
    ''' <summary>
    ''' This value is computed once, when the module's fields are first initialised, and is not
    ''' refreshed afterwards.
    ''' </summary>
    Public CurrentDate As String = sbExtract(Now, " ", True)
    Public IsDemo As Boolean = False
    ''' <summary>
    ''' No type is given, so this is an Object holding a Boolean. SaveProjectData clears it and the
    ''' org-unit routines set it.
    ''' </summary>
    Public IsChanged = False
#End Region
#Region "Project Functions"
    ''' <summary>
    ''' Writes actProject to FileName as XML. The ".sav" marker guards the write, and
    ''' LoadProjectData waits on the same marker. Returns False only when the marker is still
    ''' present after 1000 passes. When FileName is Nothing, nothing is written and True is still
    ''' returned. Errors from opening or serialising the file are not caught here and reach the
    ''' caller.
    ''' </summary>
    Function SaveProjectData() As Boolean
        AppIsBusy(Cursors.WaitCursor)

        ' In demo mode every listed collection is cut down to its first two items. The items are
        ' removed from the live actProject, so they are gone from the open project as well as from
        ' the file.
        If IsDemo = True Then
            With actProject
                ' The loop counts down so that each RemoveAt leaves the lower indexes unchanged.
                ' With Count 5 it removes 4, 3 and 2 and keeps 0 and 1. With Count 2 or less the
                ' loop does not run at all.
                For i = actProject.Radnici.Count - 1 To 2 Step -1
                    .Radnici.RemoveAt(i)
                Next i

                For i = actProject.Dogadaji.Count - 1 To 2 Step -1
                    .Dogadaji.RemoveAt(i)
                Next i

                For i = actProject.EleInstalacije.Count - 1 To 2 Step -1
                    .EleInstalacije.RemoveAt(i)
                Next i

                For i = actProject.GroInstalacije.Count - 1 To 2 Step -1
                    .GroInstalacije.RemoveAt(i)
                Next i

                For i = actProject.OstStrIUredaji.Count - 1 To 2 Step -1
                    .OstStrIUredaji.RemoveAt(i)
                Next i

                For i = actProject.OzljBolPoremecaji.Count - 1 To 2 Step -1
                    .OzljBolPoremecaji.RemoveAt(i)
                Next i

                For i = actProject.PliInstalacije.Count - 1 To 2 Step -1
                    .PliInstalacije.RemoveAt(i)
                Next i

                For i = actProject.PriRadilista.Count - 1 To 2 Step -1
                    .PriRadilista.RemoveAt(i)
                Next i

                For i = actProject.ProRasvjete.Count - 1 To 2 Step -1
                    .ProRasvjete.RemoveAt(i)
                Next i

                For i = actProject.RadOkolisi.Count - 1 To 2 Step -1
                    .RadOkolisi.RemoveAt(i)
                Next i

                For i = actProject.StaElektriciteti.Count - 1 To 2 Step -1
                    .StaElektriciteti.RemoveAt(i)
                Next i

                For i = actProject.StaSustaviZaDojDetIGasPozara.Count - 1 To 2 Step -1
                    .StaSustaviZaDojDetIGasPozara.RemoveAt(i)
                Next i

                For i = actProject.StrIUreSPovOpasnostima.Count - 1 To 2 Step -1
                    .StrIUreSPovOpasnostima.RemoveAt(i)
                Next i

                For i = actProject.VatAparati.Count - 1 To 2 Step -1
                    .VatAparati.RemoveAt(i)
                Next i

                For i = actProject.UpuRA1i.Count - 1 To 2 Step -1
                    .UpuRA1i.RemoveAt(i)
                Next i

                For i = actProject.ZapOOspZapisnici.Count - 1 To 2 Step -1
                    .ZapOOspZapisnici.RemoveAt(i)
                Next i
            End With
        End If

        If FileName IsNot Nothing Then
            Dim lCount As Integer = 0
            ' Dir returns "" once the marker is gone. Each pass lets the UI run but does not
            ' sleep, so the 1000-pass limit is a count of passes rather than a fixed time.
            Do While Dir(FileName & ".sav") <> ""
                Application.DoEvents()
                lCount += 1

                If lCount = 1000 Then
                    MsgBox("Baza podataka trenutno nije dostupna!", MsgBoxStyle.Critical)
                    AppIsBusy(Cursors.Default)
                    Return False
                End If
            Loop

            ' An empty marker file is created and closed at once. Its existence alone tells other
            ' savers and loaders to wait.
            Dim lrNewFile As New System.IO.FileStream(FileName & ".sav", IO.FileMode.OpenOrCreate)
            lrNewFile.Close()

            ' FileMode.Create empties any existing project file before serialisation begins.
            Dim myStream As System.IO.FileStream = New System.IO.FileStream(FileName, System.IO.FileMode.Create, IO.FileAccess.Write)
            Try
                Dim xmlSer As New System.Xml.Serialization.XmlSerializer(GetType(clsRALLETIA))

                'Write time when project is saved
                actProject.SaveDateTime = Now.ToString
                xmlSer.Serialize(myStream, actProject)
            Finally
                ' The stream is closed and the marker removed even when Serialize throws. The
                ' exception then still propagates to the caller.
                myStream.Close()
                If Dir(FileName & ".sav") <> "" Then Kill(FileName & ".sav")
            End Try

            ' difSaveTime is the gap in seconds between the file's write time and the SaveDateTime
            ' text just stored. For example, a save at 10:00:00.4 is stored as text without
            ' fractions. If the file is written at 10:00:00.9, the result is about 0.9. If parsing
            ' fails, lDate2 stays Date.MinValue and the difference becomes very large.
            Dim lDate1 As Date = System.IO.File.GetLastWriteTime(FileName)
            Dim lDate2 As Date
            Date.TryParse(actProject.SaveDateTime, lDate2)
            Dim tSpan As TimeSpan = lDate1 - lDate2
            difSaveTime = tSpan.TotalSeconds

            IsChanged = False
            IsChanged = False
            AppIsBusy(Cursors.Default)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads FileName into actProject, waiting while another save holds the ".sav" marker.
    ''' Returns False when the file cannot be read.
    ''' </summary>
    Function LoadProjectData() As Boolean
        ' In Visual Basic, Nothing compares equal to "", so an unset FileName also returns False
        ' here.
        If FileName = "" Then Return False
        Try
            Dim lCount As Integer = 0
            ' This loop waits on the same marker as SaveProjectData but does not create one, so
            ' loads never block each other.
            Do While Dir(FileName & ".sav") <> ""
                Application.DoEvents()
                lCount += 1
                If lCount = 1000 Then
                    MsgBox("Baza podataka trenutno nije dostupna!", MsgBoxStyle.Critical)
                    Return False
                End If
            Loop

            Dim myStream As New System.IO.FileStream(FileName, System.IO.FileMode.Open, IO.FileAccess.Read)
            Try
                ' actProject is replaced only after Deserialize returns, so a file that fails to
                ' parse leaves the current project untouched. SetDataEvents then runs against the
                ' new object.
                actProject = CType(New System.Xml.Serialization.XmlSerializer(GetType(clsRALLETIA)).Deserialize(myStream), clsRALLETIA)
                MainForm.SetDataEvents()
            Finally
                myStream.Close()
            End Try
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "LoadProjectData")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the record held in one user's lock file, written by MarkAsReadOnly. Returns Nothing
    ''' when the file cannot be read, for example while it is still being written.
    ''' </summary>
    Function ReadLockFile(Of T As Class)(ByVal LockPath As String) As T
        Dim fs As System.IO.FileStream = Nothing
        Try
            fs = New System.IO.FileStream(LockPath, System.IO.FileMode.Open, IO.FileAccess.Read)
            Return CType(New System.Xml.Serialization.XmlSerializer(GetType(T)).Deserialize(fs), T)
        Catch
            Return Nothing
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Function

    Function Renumber() As Boolean
        ' A failing Renumber on one collection does not stop the calls on the collections after
        ' it, and True is returned regardless.
        On Error Resume Next

        With actProject
            .Dogadaji.Renumber()
            .EleInstalacije.Renumber()
            .GroInstalacije.Renumber()
            .OpaTvari.Renumber()
            .OstStrIUredaji.Renumber()
            .OzljBolPoremecaji.Renumber()
            .PliInstalacije.Renumber()
            .PriRadilista.Renumber()
            .ProRasvjete.Renumber()
            .Radnici.Renumber()
            .RadOkolisi.Renumber()
            .StaElektriciteti.Renumber()
            .StaSustaviZaDojDetIGasPozara.Renumber()
            .StrIUreSPovOpasnostima.Renumber()
            .VatAparati.Renumber()
            .UpuRA1i.Renumber()
            .ZapOOspZapisnici.Renumber()
        End With

        Return True
    End Function
#End Region
#Region "Fill ComboBoxes"
    Sub InitNewRalletia()

        ' Only the project object and iOrgUnit are reset. The other selection indexes keep their
        ' current values.
        actProject = New clsRALLETIA
        iOrgUnit = -1
    End Sub

    Function FillComboBox_Lokacije(ByVal actComboBox As ComboBox) As Boolean
        With actComboBox
            actComboBox.Items.Clear()
            ' Names are added in database order, so combo item i corresponds to list item i.
            For Each actLokacija As clsLokacija In actDataBase.Lokacije
                .Items.Add(actLokacija.Naziv)
            Next
        End With
        Return True
    End Function

    Function FillComboBox_MjestaAdrese(ByVal actComboBox As ComboBox) As Boolean
        With actComboBox
            actComboBox.Items.Clear()
            For Each actAdresa As clsAdresa In actDataBase.Adrese
                .Items.Add(actAdresa.Naziv)
            Next
        End With
        Return True
    End Function

    Function FillComboBox_OvlUstIliTrgDrustvo(ByVal actComboBox As ComboBox) As Boolean
        Dim itn As Integer = -1

        With actComboBox
            actComboBox.Items.Clear()
            For Each actOUTD As clsOvlUstIliTrgDrustvo In actDataBase.OvlUstITrgDrustva
                ' itn starts at -1 and is raised before use, so numbering is zero-based. An
                ' unnamed third entry shows "Ustanova-2". Every entry gets exactly one item, which
                ' keeps the indexes aligned with the list.
                itn += 1

                If actOUTD.Naziv IsNot Nothing Then
                    .Items.Add(actOUTD.Naziv)
                Else
                    .Items.Add("Ustanova-" & itn.ToString)
                End If
            Next
        End With
        Return True
    End Function

    Function FillComboBox_OvlRadnici(ByVal actComboBox As ComboBox) As Boolean
        Dim PunoIme As String

        With actComboBox
            actComboBox.Items.Clear()
            For Each actOvlRad As clsRadnik In actDataBase.OvlRadnici
                ' Names are shown first name first here, while FillComboBox_EviRadnici puts the
                ' surname first.
                PunoIme = actOvlRad.Ime & " " & actOvlRad.Prezime
                .Items.Add(PunoIme)
            Next
        End With
        Return True
    End Function

    Function FillComboBox_EviRadnici(ByVal actComboBox As ComboBox) As Boolean
        Dim PunoIme As String
        ' Index is a String, so Index += 1 converts it to a number and back to text each time. The
        ' first entry is therefore numbered "1", which makes this list one-based.
        Dim Index As String = 0

        With actComboBox
            actComboBox.Items.Clear()
            For Each actRad As clsRadnik In actDataBase.EviRadnici
                Index += 1
                ' The placeholder is used only when both names are empty. If just one is empty,
                ' the text has a leading or trailing space.
                If actRad.Ime = "" And actRad.Prezime = "" Then
                    PunoIme = "Radnik-" & Index.ToString
                Else
                    PunoIme = actRad.Prezime & " " & actRad.Ime
                End If
                .Items.Add(PunoIme)
            Next
        End With
        Return True
    End Function
#End Region
#Region "Fill All Forms"
    Sub FillActiveFormsData()

        ' Only the employer data window is refreshed here. The other open windows are left as they
        ' are.
        If actFormPodOPoslodavcu IsNot Nothing Then 'Pod. o poslodavcu
            actFormPodOPoslodavcu.FillData()
        End If

    End Sub

    Sub AddOrgUnit(ByVal Name As String)
        With actProject.Report
            Dim actOrgUnit As New clsOrgUnit
            actOrgUnit.Name = Name
            ' The unit is added unconditionally, so calling this twice with the same name stores
            ' two units.
            .Add(actOrgUnit)
            IsChanged = True
        End With
    End Sub

    Sub DodOrgUnit(ByVal Name As String)
        With actProject.Report
            Dim actOrgUnit As New clsOrgUnit
            actOrgUnit.Name = Name

            ' Name is passed as the second argument to AddIfDifferent. IsChanged is set whatever
            ' that call does.
            .AddIfDifferent(actOrgUnit, Name)
            IsChanged = True
        End With
    End Sub

    Sub DodOrgUnit(ByVal Name As String, ByVal Sifra As String)
        With actProject.Report
            Dim actOrgUnit As New clsOrgUnit
            Dim br As Integer
            Dim tStr() As String = ParseLine(Name, "/")
            actOrgUnit.Name = Name
            ' Sifra keeps two characters for each element ParseLine returns for Name split on "/".
            ' With two elements and Sifra "01020304", it keeps "0102".
            actOrgUnit.Sifra = (Mid(Sifra, 1, tStr.Length * 2))
            br = Len(actOrgUnit.Sifra)

            ' The code is then padded with "0" to ten characters, so "0102" becomes "0102000000".
            ' A code that is already ten or more characters long is left as it is.
            For i = br To 9
                actOrgUnit.Sifra = actOrgUnit.Sifra & "0"
            Next

            .AddIfDifferent(actOrgUnit, Name)
            IsChanged = True
        End With
    End Sub

    Sub SortOrgUnits(ByVal fgExplorer As TreeView)
        Dim actReport As New clsReport
        With fgExplorer
            Dim actOrg As clsOrgUnit
            Dim l As Integer
            Dim tName As String

            ' Only the tree's top-level nodes are walked. Each node's Tag is used to look up its
            ' unit.
            For l = 0 To .Nodes.Count - 1
                tName = .Nodes(l).Tag

                actOrg = actProject.Report.getOrgUnit(tName)
                actReport.Add(actOrg)
            Next l
        End With

        ' The report is rebuilt in tree order. Any unit without a matching top-level node is left
        ' out of the new report.
        actProject.Report = actReport
    End Sub

    Function GetOrgUnitName()

        ' With no project or an empty report, the result is a one-element array whose only element
        ' is Nothing, not an empty array. Otherwise it holds the unit names in report order.
        Dim t(0) As String

        If actProject IsNot Nothing Then

            With actProject.Report
                If .Count <> 0 Then
                    ReDim t(.Count - 1)
                    Dim actOrg As New clsOrgUnit
                    Dim k As Integer = 0
                    For Each actOrg In actProject.Report
                        t(k) = actOrg.Name
                        k += 1
                    Next

                End If
            End With
        End If

        Return t

    End Function

#End Region
End Module
