Partial Module modRALLETIA

    Public Sub CreateOR()
        ' An error shows its message once, resets the cursor and stops the report.
        On Error GoTo Err_Renamed
        ' The wait cursor is reset on both the normal exit and the error path, so any new exit
        ' point must also restore it.
        AppIsBusy(Cursors.WaitCursor)
        ' mswApp is started through CreateObject, so its members are resolved at run time. A macro
        ' name that Word cannot find makes Run raise an error, which jumps to the handler.
        mswApp = CreateObject("Word.Application")
        With mswApp
            .Visible = True
            .Documents.Add((ReportTemplatesPath & "OR.dot"))
            Dim actRadnik As clsRadnik
            ' nocopy stays true until the first qualifying entry of a pass and is reset before
            ' each later pass. For example, three entries with a non-empty field give OR-a.dot
            ' once and then OR-a1.dot twice.
            Dim nocopy As Boolean = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    ' An entry whose field is an empty string adds nothing. If no entry qualifies,
                    ' no OR-a template is run at all.
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-a.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-a1.dot", False)
                        End If
                        ' Each fill follows the template run for the same entry, so every
                        ' qualifying entry gets exactly one template run and one fill.
                        FillReportData(actProject.ORa(actRadnik))
                    End If
                End With
            Next

            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-b.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-b1.dot", False)
                        End If
                        FillReportData(actProject.ORb(actRadnik))
                    End If
                End With
            Next

            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-c.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-c1.dot", False)
                        End If
                        FillReportData(actProject.ORc(actRadnik))
                    End If
                End With
            Next

            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen4 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-d.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-d1.dot", False)
                        End If
                        FillReportData(actProject.ORd(actRadnik))
                    End If
                End With
            Next

            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    ' This pass tests a collection instead of a string. Both Nothing and an empty
                    ' collection are skipped, and the Nothing check comes first so Count is never
                    ' read on Nothing.
                    If .PodOStrOsposobljavanju IsNot Nothing Then
                        If .PodOStrOsposobljavanju.Count > 0 Then
                            If nocopy = True Then
                                mswApp.Run("FormDocument", ReportTemplatesPath, "OR-g.dot", False)
                                nocopy = False
                            Else
                                mswApp.Run("FormDocument", ReportTemplatesPath, "OR-g1.dot", False)
                            End If
                            FillReportData(actProject.ORg(actRadnik))
                        End If
                    End If
                End With
            Next
            ' OR-e
            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen6 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-e.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-e1.dot", False)
                        End If
                        FillReportData(actProject.ORe(actRadnik))
                    End If
                End With
            Next

            ' OR-f
            nocopy = True
            For Each actRadnik In actProject.Radnici
                With actRadnik
                    If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen7 <> "" Then
                        If nocopy = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-f.dot", False)
                            nocopy = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-f1.dot", False)
                        End If
                        FillReportData(actProject.ORf(actRadnik))
                    End If
                End With
            Next


            ' These macros run once, after all seven passes, and DelParagraphs receives the
            ' argument DelParagraph.
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")
        End With
        AppIsBusy(Cursors.Default)
        Exit Sub
Err_Renamed:
        ' The handler neither closes the document nor quits Word, so the partly built document
        ' stays open and visible.
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub


End Module
