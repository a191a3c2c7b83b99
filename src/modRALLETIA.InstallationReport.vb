' Builds an inspection report in Word for the selected item of the active project. CreateINA
' starts Word and opens a document from the IN.dot template. It then uses the ending of actInput
' to pick one of six installation collections and the selected-index variable that goes with it.
' For each inspection (Ispitivanja) of the selected item, it runs the Word macro FormDocument to
' append a template section and passes that inspection's data to FillReportData. After every
' section is appended, it runs the DelParagraphs and FinalizeReplacement macros once on the
' finished document.
Partial Module modRALLETIA

    Public Sub CreateINA()
        ' An error shows its message once, resets the cursor and stops the report.
        On Error GoTo ERR_CreateINA

        ' Status is True until the first section is appended, and it decides whether a section
        ' uses the -a or the -b template.
        Dim Status As Boolean
        Status = True

        ' Word is driven by late binding, so every later Run call executes a macro by name in this
        ' instance. If Word cannot be created, control jumps to the error handler.
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True
        ' ReportTemplatesPath is joined directly to the file name, so it has to end with a path
        ' separator. The FormDocument calls below receive the same folder.
        mswApp.Documents.Add(ReportTemplatesPath & "IN.dot")

        Dim oProject As clsRALLETIA
        ' oProject and actProject refer to the same project object, so the FillReportData calls,
        ' which go through actProject, read the same collections these With blocks check.
        oProject = actProject

        ' Like with a leading * matches any actInput that ends in the given suffix, and the first
        ' matching branch wins. When no branch matches, no section is appended, but the finalizing
        ' macros below still run.
        If actInput Like "*EleInstalacija" Then
            With oProject
                If Not (.EleInstalacije Is Nothing) Then
                    ' The selected index is zero-based, so -1 or any value at or past Count skips
                    ' the report body. The outer If keeps Count from being read on a collection
                    ' that is Nothing.
                    If iSelEleInsItem > -1 And iSelEleInsItem < .EleInstalacije.Count Then
                        With .EleInstalacije(iSelEleInsItem)
                            Dim Ind2 As Integer
                            Ind2 = 0
                            If Not (.Ispitivanja Is Nothing) Then
                                ' The upper bound is computed once when the loop starts. With
                                ' three inspections, Ind2 takes 0, 1 and 2: index 0 appends
                                ' EI-a.dot and indexes 1 and 2 append EI-b.dot. An empty
                                ' collection gives 0 To -1 and appends nothing.
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        ' Each inspection follows the same order: append the
                                        ' section, then fill it with EIData for the same item and
                                        ' index.
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "EI-a.dot", False)
                                        FillReportData(actProject.EIData(actProject.EleInstalacije(iSelEleInsItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "EI-b.dot", False)
                                        FillReportData(actProject.EIData(actProject.EleInstalacije(iSelEleInsItem), Ind2))
                                    End If
                                Next Ind2
                                ' Puts Status back to its starting value, so a later loop would
                                ' again open with its -a template.
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        ElseIf actInput Like "*GroInstalacija" Then
            With oProject
                If Not (.GroInstalacije Is Nothing) Then
                    ' This branch follows the same pattern as the EleInstalacija branch, with
                    ' GI-a.dot for the first inspection, GI-b.dot for the rest, and data from
                    ' GIData.
                    If iSelGroInsItem > -1 And iSelGroInsItem < .GroInstalacije.Count Then
                        With .GroInstalacije(iSelGroInsItem)
                            Dim Ind2 As Integer
                            Ind2 = 0
                            If Not (.Ispitivanja Is Nothing) Then
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "GI-a.dot", False)
                                        FillReportData(actProject.GIData(actProject.GroInstalacije(iSelGroInsItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "GI-b.dot", False)
                                        FillReportData(actProject.GIData(actProject.GroInstalacije(iSelGroInsItem), Ind2))
                                    End If
                                Next Ind2
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        ElseIf actInput Like "*PliInstalacija" Then
            With oProject
                If Not (.PliInstalacije Is Nothing) Then
                    ' This branch follows the same pattern, with PI-a.dot, PI-b.dot and PIData.
                    If iSelPliInsItem > -1 And iSelPliInsItem < .PliInstalacije.Count Then
                        With .PliInstalacije(iSelPliInsItem)
                            Dim Ind2 As Integer
                            Ind2 = 0
                            If Not (.Ispitivanja Is Nothing) Then
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "PI-a.dot", False)
                                        FillReportData(actProject.PIData(actProject.PliInstalacije(iSelPliInsItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "PI-b.dot", False)
                                        FillReportData(actProject.PIData(actProject.PliInstalacije(iSelPliInsItem), Ind2))
                                    End If
                                Next Ind2
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        ElseIf actInput Like "*StaSusZaDojDetIGasPozara" Then
            With oProject
                If Not (.StaSustaviZaDojDetIGasPozara Is Nothing) Then
                    ' The templates here are SSDGP-a.dot and SSDGP-b.dot, while the data comes
                    ' from SSDDGPData. The two names differ, so keep that in mind when renaming
                    ' either.
                    If iSelStaSusZaDojDetIGasPozItem > -1 And iSelStaSusZaDojDetIGasPozItem < .StaSustaviZaDojDetIGasPozara.Count Then
                        With .StaSustaviZaDojDetIGasPozara(iSelStaSusZaDojDetIGasPozItem)
                            Dim Ind2 As Integer
                            Ind2 = 0
                            If Not (.Ispitivanja Is Nothing) Then
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "SSDGP-a.dot", False)
                                        FillReportData(actProject.SSDDGPData(actProject.StaSustaviZaDojDetIGasPozara(iSelStaSusZaDojDetIGasPozItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "SSDGP-b.dot", False)
                                        FillReportData(actProject.SSDDGPData(actProject.StaSustaviZaDojDetIGasPozara(iSelStaSusZaDojDetIGasPozItem), Ind2))
                                    End If
                                Next Ind2
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        ElseIf actInput Like "*ProRasvjeta" Then
            With oProject
                If Not (.ProRasvjete Is Nothing) Then
                    If iSelProRasItem > -1 And iSelProRasItem < .ProRasvjete.Count Then
                        With .ProRasvjete(iSelProRasItem)
                            Dim Ind2 As Integer
                            ' Ind2 is reset inside this check rather than before it, which behaves
                            ' the same because the For statement sets Ind2 anyway.
                            If Not (.Ispitivanja Is Nothing) Then
                                Ind2 = 0
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "PR-a.dot", False)
                                        FillReportData(actProject.PRData(actProject.ProRasvjete(iSelProRasItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "PR-b.dot", False)
                                        FillReportData(actProject.PRData(actProject.ProRasvjete(iSelProRasItem), Ind2))
                                    End If
                                Next Ind2
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        ElseIf actInput Like "*StaElektricitet" Then
            With oProject
                If Not (.StaElektriciteti Is Nothing) Then
                    ' This last branch follows the same pattern, with SE-a.dot, SE-b.dot and
                    ' SEData.
                    If iSelStaEleItem > -1 And iSelStaEleItem < .StaElektriciteti.Count Then
                        With .StaElektriciteti(iSelStaEleItem)
                            Dim Ind2 As Integer
                            Ind2 = 0
                            If Not (.Ispitivanja Is Nothing) Then
                                For Ind2 = 0 To .Ispitivanja.Count - 1
                                    If Status = True Then
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "SE-a.dot", False)
                                        FillReportData(actProject.SEData(actProject.StaElektriciteti(iSelStaEleItem), Ind2))
                                        Status = False
                                    Else
                                        mswApp.Run("FormDocument", ReportTemplatesPath, "SE-b.dot", False)
                                        FillReportData(actProject.SEData(actProject.StaElektriciteti(iSelStaEleItem), Ind2))
                                    End If
                                Next Ind2
                                Status = True
                            End If
                        End With
                    End If
                End If
            End With
        End If

        ' This only drops the local reference; actProject still holds the project.
        oProject = Nothing

        ' The cleanup macros run once, after every section has been appended. DelParagraphs
        ' receives the string DelParagraph as its argument.
        mswApp.Run("DelParagraphs", "DelParagraph")
        mswApp.Run("FinalizeReplacement")


        ' Restores the default cursor on the normal path; the error handler resets it itself.
        AppIsBusy(Cursors.Default)
        ' Exit Sub stops the normal path from falling into the error handler below.
        Exit Sub

ERR_CreateINA:
        ' Word stays open with whatever sections were appended before the error, because mswApp is
        ' neither closed nor released here.
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

End Module
