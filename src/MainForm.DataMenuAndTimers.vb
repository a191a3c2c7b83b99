' Handles the Data menu and three timers that share the open project (actProject), the common
' database (actDataBase), the project file path (FileName) and the dirty flag (IsChanged). Sort
' commands reorder one or more project collections, mark the project changed and rebuild the item
' lists through FillItemsCombo. Search and list commands pass a collection to a new MDI child
' form. Import commands choose a text file with OpenFileDialog and load its lines into
' actDataBase. timMain saves changes, timAutoReload reloads the project when the file on disk has
' moved on, and timAutoSave writes a backup copy. Option Compare Text makes every string
' comparison and Like test here ignore case, so "izvor" matches "Izvor".
Option Compare Text

Imports System
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the shared OpenFileDialog for a .zer or .zac file and returns its path, "" on Cancel,
    ''' or Nothing when no name came back. FilterIndex is 1-based, so 3 preselects the all-files
    ''' filter. With no declared return type the function returns Object. In VB a Nothing string
    ''' equals "", so a caller's `&lt;&gt; ""` test treats both failure results alike. DoEvents lets
    ''' pending window messages run before the modal dialog opens.
    ''' </summary>
    Private Function ImportOrgStrDialog()
        '//--------------------------------------------------------
        '// This function handles Import Organisation Structure
        '//--------------------------------------------------------
        Application.DoEvents()
        Dim Result As Object
        With OpenFileDialog
            .Title = "Učitaj organizacijsku strukturu..."
            .Filter = "BELRIREX Evidencija zaštite na radu (*.zer)|*.zer|BELRIREX PROCOM (*.zac)|*.zac|Sve datoteke (*.*)|*.*"
            .FilterIndex = 3
            .FileName = ""
            .DefaultExt = "*.*"

            Result = .ShowDialog
            ' vbCancel and DialogResult.Cancel are both 2, so this branch catches the Cancel
            ' button. Reset returns the shared dialog's properties to their defaults before the
            ' next use.
            Select Case Result
                Case vbCancel
                    .Reset()
                    Return ("")
            End Select

            '// Nije Cancel, analiziraj .FileName

            If .FileName <> "" Then
                ' Keeps the chosen path in InitialDirectory. The dialog is not Reset on this path,
                ' so it carries this value into its next use.
                .InitialDirectory = .FileName
                Return (.FileName)
            Else
                .Reset()
                Return Nothing
            End If
        End With
    End Function

    Private Sub miDataSorPoImenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSorPoImenu.Click

        ' Sorting changes the project's worker collection. IsChanged therefore marks the project
        ' for the autosave in timMain_Tick and for the save prompt in BeforeClose.
        actProject.Radnici.SortByName()
        ' oldInput is reset before FillItemsCombo, as in the other sort handlers, so the lists are
        ' built again in the new order.
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSorPoOrgJedinici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSorPoOrgJedinici.Click

        oldInput = "nema"
        actProject.Radnici.SortByOrgUnit()
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataRadTrazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataRadTrazi.Click

        ' InputBox returns "" when the user cancels, and that "" still goes to ReturnByKeyWord as
        ' the keyword.
        Dim KeyWord As String = InputBox("Upiši ime, prezime ili evidencijski broj radnika.")

        Dim objects As New clsRadnici

        ' The empty collection created above is replaced by whatever ReturnByKeyWord returns.
        objects = actProject.Radnici.ReturnByKeyWord(KeyWord)

        Dim frmS As New frmSearch

        ' As an MDI child, the results form opens inside this main window.
        frmS.MdiParent = Me
        frmS.FillDataGridView(objects)
        frmS.Show()
    End Sub

    Private Sub miDataRadPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataRadPrikazi.Click

        Dim objects As New clsRadnici

        ' The variable now refers to the project's own worker collection, and the new instance
        ' created just above is dropped. The list form is therefore filled from the live data.
        objects = actProject.Radnici

        Dim frmUp As New frmPriUpisanih
        frmUp.MdiParent = Me
        frmUp.FillDataGridView(objects)
        frmUp.Show()
    End Sub

    Private Sub miDataSreRadaSorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaSorPoNazivu.Click

        ' Sorts all eight equipment and installation collections by mark, then refreshes the lists
        ' the same way as the single-collection handlers below.
        actProject.OstStrIUredaji.SortByMark()
        actProject.StrIUreSPovOpasnostima.SortByMark()
        actProject.VatAparati.SortByMark()
        actProject.EleInstalacije.SortByMark()
        actProject.PliInstalacije.SortByMark()
        actProject.GroInstalacije.SortByMark()
        actProject.ProRasvjete.SortByMark()
        actProject.StaSustaviZaDojDetIGasPozara.SortByMark()

        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaSorPoSmjestaju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaSorPoSmjestaju.Click

        ' Sorts the same eight collections by location.
        actProject.OstStrIUredaji.SortByLocation()
        actProject.StrIUreSPovOpasnostima.SortByLocation()
        actProject.VatAparati.SortByLocation()
        actProject.EleInstalacije.SortByLocation()
        actProject.PliInstalacije.SortByLocation()
        actProject.GroInstalacije.SortByLocation()
        actProject.ProRasvjete.SortByLocation()
        actProject.StaSustaviZaDojDetIGasPozara.SortByLocation()

        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaVatApaSorPoOznaci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaVatApaSorPoOznaci.Click

        ' Sorts only the fire extinguishers. The all-in-one handlers above also cover this
        ' collection.
        actProject.VatAparati.SortByMark()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaVatApaSorPoSmjestaju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaVatApaSorPoSmjestaju.Click

        actProject.VatAparati.SortByLocation()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miSreRadaStrIUreSPoveOpaSorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSreRadaStrIUreSPoveOpaSorPoNazivu.Click

        actProject.StrIUreSPovOpasnostima.SortByMark()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miSreRadaStrIUreSPoveOpaSorPoSmjestaju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSreRadaStrIUreSPoveOpaSorPoSmjestaju.Click

        actProject.StrIUreSPovOpasnostima.SortByLocation()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaOstStrIUreSorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaOstStrIUreSorPoNazivu.Click

        actProject.OstStrIUredaji.SortByMark()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaOstStrIUreSorPoSmjestaju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaOstStrIUreSorPoSmjestaju.Click

        actProject.OstStrIUredaji.SortByLocation()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaInsSorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaInsSorPoNazivu.Click

        ' Sorts the five installation collections by mark. The machines and extinguishers keep
        ' their order.
        actProject.EleInstalacije.SortByMark()
        actProject.PliInstalacije.SortByMark()
        actProject.GroInstalacije.SortByMark()
        actProject.ProRasvjete.SortByMark()
        actProject.StaSustaviZaDojDetIGasPozara.SortByMark()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataSreRadaInsSorPoSmjestaju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataSreRadaInsSorPoSmjestaju.Click

        ' Sorts the same five installation collections by location.
        actProject.EleInstalacije.SortByLocation()
        actProject.PliInstalacije.SortByLocation()
        actProject.GroInstalacije.SortByLocation()
        actProject.ProRasvjete.SortByLocation()
        actProject.StaSustaviZaDojDetIGasPozara.SortByLocation()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataInsTrazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataInsTrazi.Click

        Dim KeyWord As String = InputBox("Upiši naziv objekta/prostor u kojem se instalacija nalazi")

        ' All six result holders start as empty collections, and at most one is replaced below.
        ' FillDataGridView5 therefore always receives six non-null collections, and five or all
        ' six of them are empty.
        Dim Eobjects As New clsEleInstalacije
        Dim Gobjects As New clsGroInstalacije
        Dim Pobjects As New clsPliInstalacije
        Dim StaSusZaDoj As New clsStaSustaviZaDojDetIGasPozara
        Dim ProRasObjects As New clsProRasvjete
        Dim StaElObjects As New clsStaElektriciteti

        ' Chooses the collection from the ending of actInput. For example, an actInput ending in
        ' "eleinstalacija" matches the second branch because case is ignored. An actInput that
        ' matches no branch leaves every collection empty.
        If actInput Like "*PliInstalacija" Then

            Pobjects = actProject.PliInstalacije.ReturnByKeyWord(KeyWord)

        ElseIf actInput Like "*EleInstalacija" Then

            Eobjects = actProject.EleInstalacije.ReturnByKeyWord(KeyWord)

        ElseIf actInput Like "*GroInstalacija" Then

            Gobjects = actProject.GroInstalacije.ReturnByKeyWord(KeyWord)

        ElseIf actInput Like "*StaElektricitet" Then

            StaElObjects = actProject.StaElektriciteti.ReturnByKeyWord(KeyWord)

        ElseIf actInput Like "*ProRasvjeta" Then

            ProRasObjects = actProject.ProRasvjete.ReturnByKeyWord(KeyWord)

        ElseIf actInput Like "*StaSusZaDojDetIGasPozara" Then

            StaSusZaDoj = actProject.StaSustaviZaDojDetIGasPozara.ReturnByKeyWord(KeyWord)

        End If

        Dim frmS As New frmSearch

        frmS.MdiParent = Me
        frmS.FillDataGridView5(Eobjects, Gobjects, Pobjects, StaSusZaDoj, ProRasObjects, StaElObjects)
        frmS.Show()
    End Sub

    Private Sub miDataOstStrTrazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOstStrTrazi.Click

        Dim KeyWord As String = InputBox("Upiši naziv, proizvođača, smještaj ili evidencijski broj stroja/uređaja.")

        Dim objects As New clsOstStrIUredaji

        ' The keyword is matched only within the other machines and devices collection, and
        ' FillDataGridView4 lays out that type.
        objects = actProject.OstStrIUredaji.ReturnByKeyWord(KeyWord)

        Dim frmS As New frmSearch

        frmS.MdiParent = Me
        frmS.FillDataGridView4(objects)
        frmS.Show()
    End Sub

    Private Sub miDataStrTrazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataStrTrazi.Click


        Dim KeyWord As String = InputBox("Upiši naziv, proizvođača, smještaj ili evidencijski broj stroja/uređaja.")

        Dim objects As New clsStrIUreSPovOpasnostima

        ' Searches the collection of machines and devices with increased hazards, shown through
        ' FillDataGridView2.
        objects = actProject.StrIUreSPovOpasnostima.ReturnByKeyWord(KeyWord)

        Dim frmS As New frmSearch

        frmS.MdiParent = Me
        frmS.FillDataGridView2(objects)
        frmS.Show()
    End Sub

    Private Sub miDataVatApaTrazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataVatApaTrazi.Click

        Dim KeyWord As String = InputBox("Upiši oznaku, proizvođača ili smještaj vatrogasnog aparata.")

        Dim objects As New clsVatAparati

        ' Searches the fire extinguishers, shown through FillDataGridView3.
        objects = actProject.VatAparati.ReturnByKeyWord(KeyWord)

        Dim frmS As New frmSearch

        frmS.MdiParent = Me
        frmS.FillDataGridView3(objects)
        frmS.Show()
    End Sub

    Private Sub miDataStrPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataStrPrikazi.Click

        Dim objects As New clsStrIUreSPovOpasnostima

        ' As in the worker list, the form gets the project's own collection rather than the empty
        ' one created above.
        objects = actProject.StrIUreSPovOpasnostima

        Dim frmUp As New frmPriUpisanih
        frmUp.MdiParent = Me
        frmUp.FillDataGridView2(objects)
        frmUp.Show()
    End Sub

    Private Sub miDataVatApaPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataVatApaPrikazi.Click

        Dim objects As New clsVatAparati

        ' As in the worker list, the form gets the project's own extinguisher collection rather
        ' than the empty one created above.
        objects = actProject.VatAparati

        Dim frmUp As New frmPriUpisanih
        frmUp.MdiParent = Me
        frmUp.FillDataGridView3(objects)
        frmUp.Show()
    End Sub

    Private Sub miDataRadOkoSorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataRadOkoSorPoNazivu.Click

        ' Sorts the work environments by mark. Like every sort here, it marks the project changed
        ' so the new order is saved.
        actProject.RadOkolisi.SortByMark()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataRadOkoSorPoLokaciji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataRadOkoSorPoLokaciji.Click

        ' Sorts the work environments by location.
        actProject.RadOkolisi.SortByLocation()
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataUpuRA1SorPoNazivu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataUpuRA1SorPoNazivu.Click

        '// sort "uputa za rad"

        actProject.UpuRA1i.SortByName()
        ' Sorts the work instructions by name, then rebuilds the lists the same way as the other
        ' sort handlers.
        oldInput = "nema"
        IsChanged = True
        FillItemsCombo()
    End Sub

    Private Sub miDataOzljUciIzvor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOzljUciIzvor.Click

        ' Each of the five injury import items passes its own category tag, and ReadOzljede uses
        ' the tag to choose which list of actDataBase to replace. On Cancel the selected name is
        ' "" and nothing is read.
        Dim selFile As String = ImportDataOzljede()

        If selFile <> "" Then ReadOzljede(selFile, "Izvor")
    End Sub

    Private Sub miDataOzljUciNacNastanka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOzljUciNacNastanka.Click

        Dim selFile As String = ImportDataOzljede()
        If selFile <> "" Then ReadOzljede(selFile, "Nacin")
    End Sub

    Private Sub miDataOzljUciUzroke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOzljUciUzroke.Click

        Dim selFile As String = ImportDataOzljede()
        If selFile <> "" Then ReadOzljede(selFile, "Uzrok")
    End Sub

    Private Sub miDataOzljUciPriOzljede_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOzljUciPriOzljede.Click

        Dim selFile As String = ImportDataOzljede()
        If selFile <> "" Then ReadOzljede(selFile, "Priroda")
    End Sub

    Private Sub miDataOzljUciOzljDioTijela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDataOzljUciOzljDioTijela.Click

        Dim selFile As String = ImportDataOzljede()
        If selFile <> "" Then ReadOzljede(selFile, "DioTijela")
    End Sub

    ''' <summary>
    ''' Works like ImportOrgStrDialog but offers only the all-files filter. It returns "" on Cancel,
    ''' the path when a file is chosen, or Nothing.
    ''' </summary>
    Private Function ImportDataOzljede()
        '//--------------------------------------------------------
        '// This function handles Import Data Ozljede
        '//--------------------------------------------------------
        Application.DoEvents()
        Dim Result As Object
        With OpenFileDialog
            .Title = "Učitaj podatke o ozljedama..."
            .Filter = "Sve datoteke(*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .DefaultExt = "txt"

            Result = .ShowDialog
            Select Case Result
                Case vbCancel
                    .Reset()
                    Return ("")
            End Select

            '// Nije Cancel, analiziraj .FileName

            If .FileName <> "" Then
                .InitialDirectory = .FileName
                Return (.FileName)
            Else
                .Reset()
                Return Nothing
            End If
        End With
    End Function

    ''' <summary>
    ''' Rebuilds one injury code list in actDataBase from a text file. Each line is split by
    ''' ParseLine on "*". The first part becomes the ID and the second the description, and any
    ''' further parts are ignored. Lines that give fewer than two parts are skipped. With On Error
    ''' GoTo, any runtime error jumps to ParseLineError, and Resume Next continues after the
    ''' statement that failed.
    ''' </summary>
    Sub ReadOzljede(ByVal fileName As String, ByVal Oznaka As String)
        On Error GoTo ParseLineError
        Dim line As String = ""
        Dim readFlag As String
        Dim SR As IO.StreamReader
        Dim Ozljeda As clsOzljeda
        Dim parts() As String = Nothing

        SR = New IO.StreamReader(fileName)
        ' readFlag is only ever set to this value, so every pass of the loop reads a new line.
        readFlag = "Read new line"

        ' The chosen list is replaced by an empty one before any line is read, so an import
        ' replaces the list and never merges into it. A tag other than the five cases leaves all
        ' lists untouched and adds nothing.
        Select Case Oznaka
            Case "Izvor"
                actDataBase.IzvorOzljede = New clsOzljede
            Case "Nacin"
                actDataBase.NacinOzljede = New clsOzljede
            Case "Uzrok"
                actDataBase.UzrokOzljede = New clsOzljede
            Case "Priroda"
                actDataBase.PrirodaOzljede = New clsOzljede
            Case "DioTijela"
                actDataBase.DioTijelaOzljede = New clsOzljede
        End Select


        Do
            If readFlag = "Read new line" Then
                ' A read that fails, or a file that did not open, leaves Nothing and ends the loop.
                line = Nothing
                line = SR.ReadLine
            End If
            If Not line Is Nothing Then
                parts = ParseLine(line, "*")
                ' For example, a line that ParseLine splits into "12" and "Pad" gives OzljedaID
                ' "12" and Opis "Pad". A line with no "*" usually gives a single part and is
                ' dropped.
                If parts.Length > 1 Then
                    Ozljeda = New clsOzljeda
                    Ozljeda.OzljedaID = parts(0)
                    Ozljeda.Opis = parts(1)
                    Select Case Oznaka
                        Case "Izvor"
                            actDataBase.IzvorOzljede.AddItem(Ozljeda)
                        Case "Nacin"
                            actDataBase.NacinOzljede.AddItem(Ozljeda)
                        Case "Uzrok"
                            actDataBase.UzrokOzljede.AddItem(Ozljeda)
                        Case "Priroda"
                            actDataBase.PrirodaOzljede.AddItem(Ozljeda)
                        Case "DioTijela"
                            actDataBase.DioTijelaOzljede.AddItem(Ozljeda)
                    End Select
                End If

                readFlag = "Read new line"
            End If
        Loop While line IsNot Nothing

        SR.Close()
        ' Only an injury form that is open needs its combo rebuilt, so the refresh is skipped when
        ' actFormOzljBolPoremecaji is Nothing.
        If actFormOzljBolPoremecaji IsNot Nothing Then
            actFormOzljBolPoremecaji.FillDogadajiCombo()
        End If

        Exit Sub

' Resume Next continues after the failing statement. For example, a failed AddItem goes on to set
' readFlag and read the next line.
ParseLineError:
        Resume Next
    End Sub

    Private Sub miDataOpaISteUcitaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' As in the injury imports, an empty or Nothing path skips the read.
        Dim selFile As String = ImportDataOpaIStetnosti()
        If selFile <> "" Then ReadOpaIStetnosti(selFile)
    End Sub

    ''' <summary>
    ''' Works like ImportDataOzljede, with a title for hazards and harmful factors.
    ''' </summary>
    Private Function ImportDataOpaIStetnosti()
        '//--------------------------------------------------------
        '// This function handles Import Data Opasnosti I Stetnosti
        '//--------------------------------------------------------
        Application.DoEvents()
        Dim Result As Object
        With OpenFileDialog
            .Title = "Učitaj podatke o opasnostima i štetnostima..."
            .Filter = "Sve datoteke(*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .DefaultExt = "txt"

            Result = .ShowDialog
            Select Case Result
                Case vbCancel
                    .Reset()
                    Return ("")
            End Select

            '// Nije Cancel, analiziraj .FileName

            If .FileName <> "" Then
                .InitialDirectory = .FileName
                Return (.FileName)
            Else
                .Reset()
                Return Nothing
            End If
        End With
    End Function

    ''' <summary>
    ''' Passes every line of the file, unparsed, to AddToDatabase of the hazards collection in
    ''' actDataBase. Nothing is cleared here first, unlike ReadOzljede. Empty lines are passed too,
    ''' because only Nothing ends the loop. Errors resume at the next statement, as in ReadOzljede.
    ''' </summary>
    Sub ReadOpaIStetnosti(ByVal fileName As String)
        On Error GoTo ParseLineError

        Dim line As String = ""
        Dim readFlag As String
        Dim SR As IO.StreamReader
        Dim parts() As String = Nothing

        SR = New IO.StreamReader(fileName)
        readFlag = "Read new line"

        Do
            If readFlag = "Read new line" Then
                ' A read that fails, or a file that did not open, leaves Nothing and ends the loop.
                line = Nothing
                line = SR.ReadLine
            End If
            If Not line Is Nothing Then
                actDataBase.PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden.AddToDatabase(line)
                readFlag = "Read new line"
            End If
        Loop While line IsNot Nothing

        SR.Close()

        Exit Sub

ParseLineError:
        Resume Next
    End Sub

    ''' <summary>
    ''' BeforeClose runs before the reset, so the common database is saved and the user is offered a
    ''' save before the old project is discarded; Cancel there keeps the old project.
    ''' </summary>
    Private Sub NewProject()

        If BeforeClose("NewProject") Then Exit Sub
        ' Every editor closes, as none is the main window: they show the old project's records.
        HideOtherForms(Me)
        ' SetDataEvents follows InitNewRalletia, just as it follows the reload in
        ' timAutoReload_Tick, each time actProject is replaced.
        InitNewRalletia()
        SetDataEvents()
        InitControls()
        ' FillExplorer rebuilds the unit tree from the new, empty project.
        FillExplorer()

        Me.Text = "BELRIREX RALLETIA - Evidencija zaštite na radu"
    End Sub

    ''' <summary>
    ''' timAutoReload is switched off only across the save, so an auto-reload cannot replace
    ''' actProject in the middle of it; switched off and on at every tick, its 1.5-second countdown
    ''' would start again each second and never run out (switching on a running timer leaves it
    ''' be). On an error the jump to ErrorInfo skips the re-enable lines.
    ''' </summary>
    Private Sub timMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timMain.Tick

        On Error GoTo ErrorInfo

        Application.DoEvents()

        ' timMain stays off for the whole tick, so a slow save cannot overlap the next tick. If an
        ' error occurs it is left off, because the jump to ErrorInfo skips the line that turns it
        ' back on.
        timMain.Enabled = False

        ' A save needs unsaved changes, a counter above zero and a file name. Because the counter
        ' only rises, a start value of 0 holds off the first save for one tick. VB's And evaluates
        ' both sides, which is harmless here.
        If IsChanged = True And iAutoSave > 0 Then
            If FileName IsNot Nothing Then
                timAutoReload.Enabled = False
                ' The save button stays red until a later tick finds IsChanged False and resets it
                ' to the form's colour.
                tbbSave.BackColor = Color.Red
                SaveProjectData()
                timAutoReload.Enabled = True
            End If
        Else
            tbbSave.BackColor = Me.BackColor
        End If

        iAutoSave += 1

        ' The counter goes back to 1 before it can reach the Integer limit of 2147483647, so it
        ' stays positive and the > 0 test keeps passing.
        If iAutoSave > 2147483637 Then iAutoSave = 1

        timMain.Enabled = True
        timAutoReload.Enabled = True
        Exit Sub

ErrorInfo:
        txtInfo.AppendText(Err.Description & vbCrLf)
    End Sub

    ''' <summary>
    ''' Reloads the project from FileName when the file's last write time and the SaveDateTime
    ''' stored in actProject differ by more than difSaveTime + 3 seconds. For example, with
    ''' difSaveTime 2, times of 10:00:10 on disk and 10:00:04 in memory differ by 6, which is more
    ''' than 5, so the project reloads. A difSaveTime of 0 turns the reload off. If SaveDateTime
    ''' does not parse, TryParse leaves DateTime.MinValue, so the gap is huge and the project
    ''' reloads.
    ''' </summary>
    Private Sub timAutoReload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAutoReload.Tick

        On Error GoTo ErrorInfo

        Dim fsSource As FileStream
        Dim xsSource As XmlSerializer
        Dim fs As FileStream
        Dim i As Integer
        Dim fileDateDisk As DateTime
        Dim fileDateInMemory As DateTime
        Dim time As TimeSpan

        Application.DoEvents()

        ' Both timers are switched off, so the autosave cannot write the file while it is being
        ' read.
        timAutoReload.Enabled = False
        timMain.Enabled = False

        If Not FileName Is Nothing And iAutoLoad > 0 Then

            fileDateDisk = File.GetLastWriteTime(FileName)
            Date.TryParse(actProject.SaveDateTime, fileDateInMemory)

            If difSaveTime <> 0 Then
                time = fileDateDisk - fileDateInMemory
                If Math.Abs(time.TotalSeconds) > difSaveTime + 3 Then

                    i = 0

                    ' A file named FileName plus ".sav" acts as a busy marker. Dir returns "" when
                    ' no such file exists. The loop polls with DoEvents, and after 1000 polls it
                    ' reports that the database is unavailable, turns both timers back on and
                    ' gives up for this tick.
                    Do While Dir(FileName & ".sav") <> ""
                        Application.DoEvents()
                        i = i + 1
                        If i = 1000 Then
                            MsgBox("Baza podataka trenutno nije dostupna!", MsgBoxStyle.Critical)
                            i = 0
                            timAutoReload.Enabled = True
                            timMain.Enabled = True
                            Exit Sub
                        End If
                    Loop
                    fs = New FileStream(FileName & ".sav", FileMode.OpenOrCreate)
                    fs.Close()

                    fsSource = New FileStream(FileName, FileMode.Open, FileAccess.Read)
                    xsSource = New XmlSerializer(GetType(clsRALLETIA))
                    ' The deserialised clsRALLETIA replaces actProject as a whole, so everything
                    ' then shown and saved comes from the file.
                    actProject = CType(xsSource.Deserialize(fsSource), clsRALLETIA)
                    SetDataEvents()
                    fsSource.Close()

                    If Dir(FileName & ".sav") <> "" Then Kill(FileName & ".sav")
                    ' The window shows the reloaded records: the unit tree and the open section's lists.
                    oldInput = "nema"
                    FillExplorer()
                    FillItemsCombo()
                End If
            End If

        End If

        iAutoLoad += 1

        If iAutoLoad > 2147483637 Then iAutoLoad = 1

        timAutoReload.Enabled = True
        timMain.Enabled = True
        Exit Sub

' On an error timMain, switched off above, is not switched back on here. A marker this tick made
' is removed.
ErrorInfo:
        If fsSource IsNot Nothing Then fsSource.Close()
        If fs IsNot Nothing AndAlso Dir(FileName & ".sav") <> "" Then Kill(FileName & ".sav")
        txtInfo.AppendText(Err.Description & "timAutoReload_Tick")
        ' timAutoReload is also left off after an error, so neither timer restarts here.
        timAutoReload.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes a backup of the whole project as XML to FileName followed by ".bak." and the user
    ''' name, so each user keeps a separate backup file. FileMode.Create overwrites the previous
    ''' backup. The backup is written only when a file name is set, the counter is above zero and
    ''' the project has at least one worker. The Nothing test is nested in its own If, because VB's
    ''' And would also evaluate Count on a Nothing collection.
    ''' </summary>
    Private Sub timAutoSave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAutoSave.Tick

        On Error GoTo ErrorInfo

        timAutoSave.Enabled = False

        Application.DoEvents()

        Dim fs As FileStream
        Dim xs As XmlSerializer

        If Not FileName Is Nothing And iAutoSaveBak > 0 Then

            If Not actProject.Radnici Is Nothing Then
                If actProject.Radnici.Count > 0 Then

                    AppIsBusy(Cursors.WaitCursor)
                    fs = New FileStream(FileName & ".bak." & UserName, FileMode.Create, FileAccess.Write)
                    xs = New XmlSerializer(GetType(clsRALLETIA))
                    xs.Serialize(fs, actProject)
                    fs.Close()
                    AppIsBusy(Cursors.Default)

                End If
            End If

        End If

        iAutoSaveBak += 1

        ' The counter wraps to 1 in the same way as iAutoSave in timMain_Tick.
        If iAutoSaveBak > 2147483637 Then iAutoSaveBak = 1

        ' After an error the jump skips this line, so backups stop until timAutoSave is switched
        ' on again.
        timAutoSave.Enabled = True
        Exit Sub

ErrorInfo:
        txtInfo.AppendText(Err.Description & vbCrLf)

    End Sub

    ''' <summary>
    ''' Returns True when closing should be cancelled (the user chose Cancel, left the save dialog
    ''' without a name, or the save failed), and False when closing may go ahead.
    ''' </summary>
    Public Function BeforeClose(ByVal sender) As Object

        ' Saves the common database before the user is asked anything and outside the Try. It is
        ' therefore written even when the user then cancels, and FileMode.Create replaces the
        ' whole file.
        Dim fs As FileStream = New FileStream(ComDataBaseFileName, FileMode.Create, FileAccess.Write)
        Dim xs As XmlSerializer = New XmlSerializer(GetType(clsComDataBase))
        xs.Serialize(fs, actDataBase)

        fs.Close()

        Dim dirFileName As String
        Dim Result As Object

        Try

            dirFileName = sbExtract(FileName, "\", True)
            ' Deletes the user's .inp file, found from sbExtract's result joined with the user
            ' name, if it exists.
            If Dir(dirFileName & "\" & UserName & ".inp") <> "" Then Kill(dirFileName & "\" & UserName & ".inp")

            If IsChanged = True Then

                Result = MsgBox("Da li želite pohraniti promjene " & FileName & "?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)

                Select Case Result
                    Case MsgBoxResult.Yes
                        ' With no file name, SaveReportDialog asks for one. An empty answer
                        ' returns True, which cancels the close. Since FileName = "" is also True
                        ' for Nothing, an unnamed project takes this path. For a named project
                        ' such as p.zer the loop is skipped and SaveReport writes it straight
                        ' away.
                        Do While FileName = ""
                            If FileName = "" Then FileName = SaveReportDialog()
                            If FileName = "" Then Return True
                        Loop
                        SaveReport()
                    ' No falls through to Return False, so the close goes ahead and the changes
                    ' are dropped.
                    Case MsgBoxResult.No
                    Case MsgBoxResult.Cancel
                        Return True
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(
                "Došlo je do greške prilikom pohranjivanja datoteke" & sbExtract(FileName, "\", False) & vbCrLf & ex.Message,
                "Save Error",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )
            ' The project was not saved, so it is kept.
            Return True
        End Try

        Return False

    End Function

End Class
