' Builds Word reports for a worker, an injury or illness record, or a machine by driving Word
' through late-bound COM. A routine either starts a new Word instance and adds a template
' document, or reuses the shared mswApp and has the Word macro FormDocument append the template.
' The data built by actProject for that template is then passed to FillReportData. For each item
' of a child collection, a further template section is appended and filled the same way. Every
' routine ends by running the DelParagraphs and FinalizeReplacement macros, and all of them share
' the wait-cursor handling and an error path that shows the message and restores the cursor.
Imports System.Windows.Forms

Partial Module modRALLETIA

    '! ******************************* visual basic global definitions ***********************
    '! ***************************************************************************************

    '! ******************************* globalne deklaracije ***********************************
    '! ****************************************************************************************


    'Created: 30.10.2006
    'Last modification: 30.10.2006
    Public Sub CreateEK1(ByVal actRadnik As clsRadnik, ByVal newApplication As Boolean)

        ' An error shows its message once, resets the cursor and stops the report.
        On Error GoTo err_

        ' A missing worker ends the routine before the cursor changes or Word is touched.
        If actRadnik Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        ' mswApp is module state shared by these routines, so without newApplication a report is
        ' built in the Word instance already running, and a new instance is created only when
        ' asked or when none exists yet.
        If newApplication Or mswApp Is Nothing Then mswApp = CreateObject("Word.Application")

        Dim actOsposobljavanje As clsOsposobljavanje
        Dim actPOOsposobljavanje As clsOsposobljavanje
        Dim firstITem As Boolean

        With mswApp

            ' A new instance gets a visible document from EK1-a; otherwise FormDocument, which
            ' must exist as a macro in Word, receives the path, the template and True for the
            ' header part, while the item sections below pass False.
            If newApplication Then
                .Visible = True
                .Documents.Add(ReportTemplatesPath & "EK1-a.dot")
            Else
                .Run("FormDocument", ReportTemplatesPath, "EK1-a.dot", True)
            End If

            ' Each section is filled right after it is placed, so fill order follows section
            ' order.
            FillReportData(actProject.EK1aData(actRadnik))

            'PPZ-a
            firstITem = True
            With actRadnik
                ' A Nothing collection is replaced by an empty one and stored back on the worker,
                ' which keeps the loop and the Count check valid and leaves the new object on
                ' actRadnik.
                If .PodOOsposobljenosti Is Nothing Then .PodOOsposobljenosti = New clsOsposobljavanja
                For Each actOsposobljavanje In .PodOOsposobljenosti
                    ' With three entries, EK1-b is appended for the first and EK1-b1 for the
                    ' second and third, each followed by its own fill.
                    If firstITem Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-b.dot", False)
                        firstITem = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-b1.dot", False)
                    End If
                    FillReportData(actProject.EK1bData(actOsposobljavanje))
                Next

                ' With no entries the EK1-b section is still appended, though nothing is filled
                ' into it.
                If .PodOOsposobljenosti.Count = 0 Then _
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-b.dot", False)

                'Posebni poslovi i zanimanja
                firstITem = True
                ' The second collection follows the same pattern with EK1-c for the first entry,
                ' EK1-c1 for later ones, and EK1-c alone when empty.
                If .PodOProZnanja Is Nothing Then .PodOProZnanja = New clsOsposobljavanja
                For Each actPOOsposobljavanje In .PodOProZnanja
                    If firstITem Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-c.dot", False)
                        firstITem = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-c1.dot", False)
                    End If
                    FillReportData(actProject.EK1cData(actPOOsposobljavanje))
                Next

                If .PodOProZnanja.Count = 0 Then _
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK1-c.dot", False)

            End With

            ' Both macros run once, after every section has been appended and filled; their names
            ' must match the macros available in Word.
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")

        End With

        ' Reached only on success; the err_ path below resets the cursor on failure.
        AppIsBusy(Cursors.Default)

        Exit Sub

err_:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    'Created: 30.10.2006
    'Last modification: 30.10.2006
    Public Sub CreateEK2(ByVal actRadnik As clsRadnik, ByVal newApplication As Boolean)

        On Error GoTo err_

        If actRadnik Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        ' Same reuse rule as in CreateEK1: a new Word instance only when asked or when mswApp is
        ' still Nothing.
        If newApplication Or mswApp Is Nothing Then mswApp = CreateObject("Word.Application")

        Dim actZdrSposobnost As clsZdrSposobnost
        Dim firstITem As Boolean


        With mswApp

            If newApplication Then
                .Visible = True
                .Documents.Add(ReportTemplatesPath & "EK2-a.dot")
            Else
                .Run("FormDocument", ReportTemplatesPath, "EK2-a.dot", True)
            End If
            FillReportData(actProject.EK2aData(actRadnik))

            firstITem = True
            With actRadnik
                ' A Nothing health collection is replaced by an empty one on the worker, as in
                ' CreateEK1.
                If .ZdrSposobnosti Is Nothing Then .ZdrSposobnosti = New clsZdrSposobnosti
                For Each actZdrSposobnost In .ZdrSposobnosti

                    ' The first entry gets EK2-b and later entries get EK2-b1, each filled right
                    ' after it is appended.
                    If firstITem Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK2-b.dot", False)
                        firstITem = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK2-b1.dot", False)
                    End If
                    FillReportData(actProject.EK2bData(actZdrSposobnost))
                Next

                ' An empty collection still yields one unfilled EK2-b section.
                If .ZdrSposobnosti.Count = 0 Then _
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK2-b.dot", False)
            End With
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")

        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

err_:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    'Created: 30.10.2006
    'Last modification: 30.10.2006
    Public Sub CreateOZS(ByVal actRadnik As clsRadnik)

        On Error GoTo err_

        If actRadnik Is Nothing Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        ' This report always starts a new visible Word instance and replaces mswApp, with no
        ' option to reuse the running one.
        mswApp = CreateObject("Word.Application")

        Dim actOZS As clsOsoZasSredstvo
        Dim firstITem As Boolean

        With mswApp

            .Visible = True
            .Documents.Add(ReportTemplatesPath & "OZS-a.dot")
            FillReportData(actProject.OZSaData(actRadnik))

            firstITem = True
            With actRadnik
                If .PodOsoZasSredstva Is Nothing Then .PodOsoZasSredstva = New clsOsoZasSredstva
                For Each actOZS In .PodOsoZasSredstva

                    ' The first item is filled into the OZS-a document with no section added, so
                    ' OZS-b is appended only from the second item on: with three items OZS-b is
                    ' appended twice, and with none nothing is appended.
                    If firstITem Then
                        firstITem = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OZS-b.dot", False)
                    End If
                    FillReportData(actProject.OZSbData(actOZS))
                Next
            End With

            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")

        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

err_:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    'Created: 31.10.2006
    'Last modification: 31.10.2006
    Public Sub CreateEK3(ByVal actOzljBolPoremecaj As clsOzljBolPoremecaj, ByVal newApplication As Boolean)

        On Error GoTo err_

        If actOzljBolPoremecaj Is Nothing Then Exit Sub

        ' An empty PreIIme also ends the routine, so the report is made only when that field has
        ' text.
        If actOzljBolPoremecaj.PreIIme = "" Then Exit Sub

        AppIsBusy(Cursors.WaitCursor)

        If newApplication Or mswApp Is Nothing Then mswApp = CreateObject("Word.Application")

        With mswApp

            If newApplication Then
                .Visible = True
                .Documents.Add(ReportTemplatesPath & "EK3.dot")
            Else
                .Run("FormDocument", ReportTemplatesPath, "EK3.dot", True)
            End If
            ' This report has a single section and no item loop before the final macros.
            FillReportData(actProject.EK3aData(actOzljBolPoremecaj))
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")

        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

err_:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

    'Created: 31.10.2006
    'Last modification: 31.10.2006
    Public Sub CreateEK4(ByVal actStroj As clsStrojIUreSPovOpasnostima, ByVal newApplication As Boolean)

        On Error GoTo err_

        AppIsBusy(Cursors.WaitCursor)

        ' Same reuse rule for mswApp as in the other reports.
        If newApplication Or mswApp Is Nothing Then mswApp = CreateObject("Word.Application")

        Dim actStrIUreSPovOpaIspitivanje As clsStrIUreSPovOpaIspitivanje
        Dim firstITem As Boolean

        With mswApp

            If newApplication Then
                .Visible = True
                .Documents.Add(ReportTemplatesPath & "EK4-a.dot")
            Else
                .Run("FormDocument", ReportTemplatesPath, "EK4-a.dot", True)
            End If
            FillReportData(actProject.EK4aData(actStroj))

            ' podaci o ispitivanju
            firstITem = True
            With actStroj
                ' A Nothing test collection is replaced by an empty one stored on actStroj.
                If .PodOIspitivanju Is Nothing Then .PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
                For Each actStrIUreSPovOpaIspitivanje In .PodOIspitivanju
                    ' EK4-b is used for the first test and EK4-b1 for each later one, each filled
                    ' right after it is appended.
                    If firstITem Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK4-b.dot", False)
                        firstITem = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK4-b1.dot", False)
                    End If
                    FillReportData(actProject.EK4bData(actStrIUreSPovOpaIspitivanje))
                Next

                ' With no tests, one unfilled EK4-b section is still appended.
                If .PodOIspitivanju.Count = 0 Then _
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK4-b.dot", False)

            End With

            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")

        End With

        AppIsBusy(Cursors.Default)

        Exit Sub

err_:
        ' On failure the message is shown and the cursor reset, but Word and any partly built
        ' document stay as they are.
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub


End Module
