' Builds a Word report for one worker by driving Word through late-bound automation held in the
' shared mswApp object. It opens a document from OR.dot and, for each section whose source data on
' the worker is present, runs the template's FormDocument macro with that section's template file.
' Right after each one it passes the matching actProject result for the worker to FillReportData.
' Sections are added in the fixed order a, b, c, d, g, e, f. Once every section is in place, the
' DelParagraphs and FinalizeReplacement macros finish the document.
Partial Module modRALLETIA

    Public Sub CreateOR_b(ByVal actRadnik As clsRadnik)

        ' Any failure jumps to Err_ and skips the remaining sections, including Word failing to
        ' start. Word stays open with whatever was already built.
        On Error GoTo Err_

        ' Both exit paths reset the cursor: the normal end and the error handler.
        AppIsBusy(Cursors.WaitCursor)

        ' This needs Word to be installed; if it is not, CreateObject raises and the error handler
        ' takes over.
        mswApp = CreateObject("Word.Application")
        With mswApp
            ' Word is shown before the sections are built. The document is left open, and it is
            ' not saved or closed.
            .Visible = True
            ' The folder and file name are joined directly, so ReportTemplatesPath must end with a
            ' path separator.
            .Documents.Add(ReportTemplatesPath & "OR.dot")
            Dim BooleanZurka As Boolean = True
            With actRadnik
                ' An empty string here skips both the section template and its data.
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-a.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-a1.dot", False)
                    End If
                    FillReportData(actProject.ORa(actRadnik))

                End If
            End With
            BooleanZurka = True
            With actRadnik
                ' The numbered fields do not follow the letter order: field 2 drives section a and
                ' field 1 drives section b.
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-b.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-b1.dot", False)
                    End If
                    FillReportData(actProject.ORb(actRadnik))
                End If
            End With
            BooleanZurka = True
            With actRadnik
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-c.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-c1.dot", False)
                    End If
                    FillReportData(actProject.ORc(actRadnik))
                End If
            End With
            BooleanZurka = True
            With actRadnik
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen4 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-d.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-d1.dot", False)
                    End If
                    FillReportData(actProject.ORd(actRadnik))
                End If
            End With
            BooleanZurka = True
            With actRadnik

                ' The Nothing test must come first, because reading Count on Nothing would raise
                ' and abort the report. An empty collection also skips section g.
                If Not .PodOStrOsposobljavanju Is Nothing Then
                    If .PodOStrOsposobljavanju.Count > 0 Then
                        If BooleanZurka = True Then
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-g.dot", False)
                            BooleanZurka = False
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "OR-g1.dot", False)
                        End If
                        FillReportData(actProject.ORg(actRadnik))
                    End If
                End If
            End With
            BooleanZurka = True
            With actRadnik
                ' Sections e and f depend on fields 6 and 7.
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen6 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-e.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-e1.dot", False)
                    End If
                    FillReportData(actProject.ORe(actRadnik))
                End If
            End With
            BooleanZurka = True
            With actRadnik
                If .NazIspNaOsnKojeJeVidDaJeRadOsposobljen7 <> "" Then
                    If BooleanZurka = True Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-f.dot", False)
                        BooleanZurka = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "OR-f1.dot", False)
                    End If
                    FillReportData(actProject.ORf(actRadnik))
                End If
            End With
            ' These macros run only after every section has been added, so they act on the
            ' complete document.
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")
        End With

        AppIsBusy(Cursors.Default)

        ' This stops the normal path from falling through into the error handler.
        Exit Sub

' An error shows its message once, resets the cursor and stops the report.
Err_:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

End Module
