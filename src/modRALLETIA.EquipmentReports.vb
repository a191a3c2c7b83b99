' Builds Word reports by driving a visible Word instance over COM. Each public Create routine
' starts Word, adds a document from an "-a" template for the first section, and for each later
' section runs the FormDocument macro with a follow-on template before filling it. Section values
' come from actProject's Data functions as string arrays, which FillReportData sends into the
' current document through the FillData macro. Every routine then runs the DelParagraphs and
' FinalizeReplacement macros once. The Word instance is kept in the shared mswApp field, which
' FillReportData reads, so a Create routine must assign it before any filling happens.
Partial Module modRALLETIA

#Region "Izvjestaji"

    Public Sub CreateSUA(ByVal actStroj As clsOstStrIUredaj)
        ' Any runtime error in Word or in the data calls jumps to Err_hand, and the Word instance
        ' and any partly filled document stay open.
        On Error GoTo Err_hand

        Dim actSUA As clsOstStrIUreIspitivanje
        Dim actCnt As Integer
        Dim bTemplate As Boolean

        ' With no test list there is nothing to report, so the sub returns before Word is started
        ' or the cursor is changed.
        If actStroj.PodOIspitivanju Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        ' bTemplate marks the first pass. Only then is a new document created from SU-a.dot, and
        ' later passes ask FormDocument to add a SU-b.dot section instead.
        bTemplate = True

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            For actCnt = 0 To actStroj.PodOIspitivanju.Count - 1

                If bTemplate Then

                    .Documents.Add(ReportTemplatesPath & "SU-a.dot")
                    ' SUAData gets the zero-based index, so the first test is passed 0 and the
                    ' third is passed 2.
                    FillReportData(actProject.SUAData(actStroj, actCnt))
                    bTemplate = False

                Else

                    mswApp.Run("FormDocument", ReportTemplatesPath, "SU-b.dot", False)

                    FillReportData(actProject.SUAData(actStroj, actCnt))

                End If

            Next

            ' These two macros run once, after the last section is filled, so every inserted
            ' section is in place when they run.
            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")
        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

' An error shows its message once, resets the cursor and stops the report.
Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    Public Sub CreateSU(ByVal actStrojevi As clsOstStrIUredaji)
        On Error GoTo Err_hand

        Dim actS As clsOstStrIUredaj
        Dim actCnt As Integer
        Dim bTemplate As Boolean

        If actStrojevi Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        bTemplate = True

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            actCnt = 0
            For Each actS In actStrojevi
                ' The counter is raised before use, so SUData receives a one-based position: the
                ' first machine gets 1 and the fourth gets 4.
                actCnt += 1
                If bTemplate Then

                    .Documents.Add(ReportTemplatesPath & "SU-a.dot")
                    FillReportData(actProject.SUData(actS, actCnt))
                    bTemplate = False

                Else

                    mswApp.Run("FormDocument", ReportTemplatesPath, "SU-b.dot", False)

                    FillReportData(actProject.SUData(actS, actCnt))

                End If

            Next

            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")
        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    Public Sub CreateSUPO(ByVal actStroj As clsStrojIUreSPovOpasnostima)
        On Error GoTo Err_hand

        Dim actSUPO As clsStrIUreSPovOpaIspitivanje
        Dim actCnt As Integer
        Dim bTemplate As Boolean

        AppIsBusy(Cursors.WaitCursor)

        bTemplate = True

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            actCnt = 0
            actCnt += 1

            ' The report always has three parts. The SUPO-a header is filled from the machine,
            ' then one SUPO-b section per test, with none when the list is Nothing or empty, then
            ' the SUPO-c closing section from the machine again.
            .Documents.Add(ReportTemplatesPath & "SUPO-a.dot")
            FillReportData(actProject.SUPOData_a(actStroj))
            bTemplate = False

            If Not actStroj.PodOIspitivanju Is Nothing Then
                For Each actSUPO In actStroj.PodOIspitivanju

                    mswApp.Run("FormDocument", ReportTemplatesPath, "SUPO-b.dot", False)

                    FillReportData(actProject.SUPOData_b(actSUPO))

                Next

            End If

            ' The closing section is added even when no tests were listed.
            mswApp.Run("FormDocument", ReportTemplatesPath, "SUPO-c.dot", False)

            FillReportData(actProject.SUPOData_c(actStroj))

            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")

        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    Public Sub CreateTP(ByVal actOzljBolPoremecaji As clsOzljBolPoremecaji)
        On Error GoTo Err_hand

        Dim actOBP As clsOzljBolPoremecaj
        Dim bTemplate As Boolean

        If actOzljBolPoremecaji Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        bTemplate = True

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            For Each actOBP In actOzljBolPoremecaji

                If bTemplate Then

                    .Documents.Add(ReportTemplatesPath & "TP-a.dot")
                    ' The first item fills the new TP-a document, and each later item fills the
                    ' TP-b section added just before it.
                    FillReportData(actProject.TPData(actOBP))
                    bTemplate = False

                Else

                    mswApp.Run("FormDocument", ReportTemplatesPath, "TP-b.dot", False)

                    FillReportData(actProject.TPData(actOBP))

                End If

            Next

            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")
        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    Public Sub CreateOT(ByVal actOpaTvari As clsOpaTvari)
        On Error GoTo Err_hand

        Dim actOT As clsOpaTvar
        Dim actCnt As Integer
        Dim bTemplate As Boolean

        If actOpaTvari Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        bTemplate = True

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            actCnt = 0
            For Each actOT In actOpaTvari

                ' This counts one-based before use, as in CreateSU, so the second substance gets
                ' 2.
                actCnt += 1
                If bTemplate Then

                    .Documents.Add(ReportTemplatesPath & "OT-a.dot")
                    FillReportData(actProject.OTData(actOT, actCnt))
                    bTemplate = False

                Else

                    mswApp.Run("FormDocument", ReportTemplatesPath, "OT-b.dot", False)

                    FillReportData(actProject.OTData(actOT, actCnt))

                End If

            Next

            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")
        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    ''' <summary>
    ''' Sends each string of txtData to the FillData macro in array order, one or more calls per
    ''' string.
    ''' </summary>
    Private Sub FillReportData(ByVal txtData() As String)
        Dim actTxt As String
        Dim actCnt As Integer
        Dim actSeg As String
        Dim actSegNo As Integer

        For Each actTxt In txtData

            actCnt = sbIsComplex(actTxt, "&")

            ' A result above zero makes the loop below run actCnt + 1 times, for segments 0 to
            ' actCnt. Otherwise the string is sent whole.
            If actCnt > 0 Then

                For actSegNo = 0 To actCnt
                    ' Segment actSegNo is taken between the positions actSegNo and actSegNo + 1
                    ' passed to sbExtract. With actCnt = 2 the calls are (0,1), (1,2) and (2,3),
                    ' which gives three FillData calls.
                    actSeg = sbExtract(actTxt, "&", actSegNo, actSegNo + 1)

                    If actSegNo = 0 Then
                        ' Only the first segment goes with the marker "???". Later segments go
                        ' with an empty first argument, so one data string can feed several
                        ' consecutive fills.
                        mswApp.Run("FillData", "???", actSeg)
                    Else
                        mswApp.Run("FillData", "", actSeg)
                    End If

                Next

            Else
                mswApp.Run("FillData", "???", actTxt)

            End If

        Next

    End Sub

    'Dogadaj s ozljedenim radnicima
    Public Sub CreateDO(ByVal actDogadaj As clsDogSmrtOzljeda)
        On Error GoTo Err_hand

        Dim actPogRad As clsPogRadnik
        Dim actOzlRad As clsOzljRadnik
        Dim bTemplate As Boolean

        AppIsBusy(Cursors.WaitCursor)

        mswApp = CreateObject("Word.Application")

        With mswApp
            .Visible = True

            ' The event report starts from OIR-a.dot, filled with DOaData, before any per-person
            ' sections.
            .Documents.Add(ReportTemplatesPath & "OIR-a.dot")
            FillReportData(actProject.DOaData(actDogadaj))

            bTemplate = True

            'Popunjavanje sekcija za sve ozljedjene radnike i za sve prisustvovale osobe
            For Each actOzlRad In actDogadaj.OzljRadnici
                ' The first injured worker gets an OIR-a-1.dot section and each further one gets
                ' OIR-a-2.dot. An empty OzljRadnici adds neither.
                If bTemplate Then
                    mswApp.Run("FormDocument", ReportTemplatesPath, "OIR-a-1.dot", False)
                    bTemplate = False
                Else
                    mswApp.Run("FormDocument", ReportTemplatesPath, "OIR-a-2.dot", False)
                End If

                FillReportData(actProject.DObData(actOzlRad))

            Next

            ' bTemplate is reset so the attending-persons list gets its own first-section
            ' template.
            bTemplate = True

            For Each actPogRad In actDogadaj.PogRadnici
                ' The first attending person uses OIR-b.dot, and later ones reuse OIR-a-2.dot, the
                ' injured workers' follow-on template, filled with DOb1Data.
                If bTemplate Then
                    mswApp.Run("FormDocument", ReportTemplatesPath, "OIR-b.dot", False)
                    bTemplate = False
                Else
                    mswApp.Run("FormDocument", ReportTemplatesPath, "OIR-a-2.dot", False)
                End If

                FillReportData(actProject.DOb1Data(actPogRad))
            Next

            ' The closing OIR-c section is always added, even when both person lists are empty.
            mswApp.Run("FormDocument", ReportTemplatesPath, "OIR-c.dot", False)

            FillReportData(actProject.DOcData(actDogadaj))

            .Run("DelParagraphs", "DelParagraph")

            .Run("FinalizeReplacement")


        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

Err_hand:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region
End Module
