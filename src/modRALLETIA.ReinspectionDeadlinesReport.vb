' Builds a report in Word. It starts Word through COM, creates a document from the R.dot template,
' then walks each populated list on the active project; for every item it runs the FormDocument
' macro and passes that item's data to FillReportData. Each list uses an "-a" template for its
' first item and a "-b" template for the rest, so one shared flag is set back to True after every
' list. The VatAparati list is walked three times, with three data builders and three template
' pairs. After all lists, two closing macros run, and the cursor is set back to Cursors.Default
' whether the run ends normally or through the error handler.
Partial Module modRALLETIA
#Region " Microsoft WORD "

#End Region


    ''' <summary>
    ''' Runs start to finish against a live Word instance. FormDocument, DelParagraphs and
    ''' FinalizeReplacement must be callable through Application.Run in that instance. If any of
    ''' them is missing, the call raises an error and control jumps to errH.
    ''' </summary>
    Public Sub CreateR()
        ' An error shows its message once, resets the cursor and stops the report.
        On Error GoTo errH
        ' True means the next item is the first of its list, so it gets the "-a" template. It
        ' starts True so the first populated list opens with its "-a" template.
        Dim prvi As Boolean = True
        ' Each loop variable is typed for its list. If an element can't convert to that type, For
        ' Each raises an error, which jumps to errH and leaves the report partly built.
        Dim pRadnik As clsRadnik
        Dim ipRadnik As Integer
        Dim pStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
        Dim ipStrojIUreSPovOpasnostima As Integer
        Dim pOstStrIUredaj As clsOstStrIUredaj
        Dim ipOstStrIUredaj As Integer
        Dim pEleInstalacija As clsEleInstalacija
        Dim ipEleInstalacija As Integer
        Dim pGroInstalacija As clsGroInstalacija
        Dim ipGroInstalacija As Integer
        Dim pPliInstalacija As clsPliInstalacija
        Dim ipPliInstalacija As Integer
        Dim pStaSusZaDojDetIGasPozara As clsStaSusZaDojDetIGasPozara
        Dim ipStaSusZaDojDetIGasPozara As Integer
        Dim pProRasvjeta As clsProRasvjeta
        Dim ipProRasvjeta As Integer
        Dim pStaElektricitet As clsStaElektricitet
        Dim ipStaElektricitet As Integer
        Dim pVatAparatRP As clsVatAparat
        Dim ipVatAparatRP As Integer
        Dim pVatAparatPP As clsVatAparat
        Dim ipVatAparatPP As Integer
        Dim pVatAparatKP As clsVatAparat
        Dim ipVatAparatKP As Integer
        Dim pRadOkolis As clsRadOkolis
        Dim ipRadOkolis As Integer

        ' Late binding gives a new Word instance held in the module-level mswApp. Nothing here
        ' closes or quits it, so Word stays open for the user after the sub returns.
        mswApp = CreateObject("Word.Application")

        mswApp.Visible = True
        ' The template name is appended to ReportTemplatesPath with no separator added, so the
        ' path must already end with one. The same folder is also passed to every FormDocument
        ' call below.
        mswApp.Documents.Add(ReportTemplatesPath & "R.dot")

        ' The order of the blocks inside this With fixes the order of the sections in the
        ' document. Reordering them reorders the report.
        With actProject
            ' A list that is Nothing is skipped entirely. An empty list runs no iterations and
            ' leaves prvi True, so the next list still starts with its "-a" template.
            If .Radnici IsNot Nothing Then
                ipRadnik = 0
                For Each pRadnik In .Radnici
                    ipRadnik = ipRadnik + 1
                    If prvi Then
                        ' FormDocument gets the template folder, the template file name and False.
                        ' FillReportData then receives the row data built for the same item, so
                        ' for each item these two calls must stay in this order.
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-Radnici-a.dot", False)
                        FillReportData(actProject.RRadniciData(pRadnik))
                        prvi = False
                    Else
                        ' Every item after the first uses the "-b" template. Three Radnici produce
                        ' the sequence R-Radnici-a, R-Radnici-b, R-Radnici-b.
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-Radnici-b.dot", False)
                        FillReportData(actProject.RRadniciData(pRadnik))
                    End If
                Next
                ' Resetting the flag here makes the next list open with its "-a" template. Without
                ' the reset, the first item of the next list would get a "-b" template.
                prvi = True
            End If

            ' Follows the same first/rest pattern as the Radnici block, with its own template pair
            ' and data builder.
            If .StrIUreSPovOpasnostima IsNot Nothing Then
                ipStrojIUreSPovOpasnostima = 0
                For Each pStrojIUreSPovOpasnostima In .StrIUreSPovOpasnostima
                    ipStrojIUreSPovOpasnostima = ipStrojIUreSPovOpasnostima + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StrIUreSPovOpasnostima-a.dot", False)
                        FillReportData(actProject.RStrIUreSPovOpasnostimaData(pStrojIUreSPovOpasnostima))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StrIUreSPovOpasnostima-b.dot", False)
                        FillReportData(actProject.RStrIUreSPovOpasnostimaData(pStrojIUreSPovOpasnostima))
                    End If
                Next
                prvi = True
            End If

            If .OstStrIUredaji IsNot Nothing Then
                ipOstStrIUredaj = 0
                For Each pOstStrIUredaj In .OstStrIUredaji
                    ipOstStrIUredaj = ipOstStrIUredaj + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-OstStrIUredaji-a.dot", False)
                        FillReportData(actProject.ROstStrIUredajiData(pOstStrIUredaj))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-OstStrIUredaji-b.dot", False)
                        FillReportData(actProject.ROstStrIUredajiData(pOstStrIUredaj))
                    End If
                Next
                prvi = True
            End If

            If .EleInstalacije IsNot Nothing Then
                ipEleInstalacija = 0
                For Each pEleInstalacija In .EleInstalacije
                    ipEleInstalacija = ipEleInstalacija + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-EleInstalacije-a.dot", False)
                        FillReportData(actProject.REleInstalacijeData(pEleInstalacija))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-EleInstalacije-b.dot", False)
                        FillReportData(actProject.REleInstalacijeData(pEleInstalacija))
                    End If
                Next
                prvi = True
            End If

            If .GroInstalacije IsNot Nothing Then
                ipGroInstalacija = 0
                For Each pGroInstalacija In .GroInstalacije
                    ipGroInstalacija = ipGroInstalacija + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-GroInstalacije-a.dot", False)
                        FillReportData(actProject.RGroInstalacijeData(pGroInstalacija))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-GroInstalacije-b.dot", False)
                        FillReportData(actProject.RGroInstalacijeData(pGroInstalacija))
                    End If
                Next
                prvi = True
            End If

            If .PliInstalacije IsNot Nothing Then
                ipPliInstalacija = 0
                For Each pPliInstalacija In .PliInstalacije
                    ipPliInstalacija = ipPliInstalacija + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-PliInstalacije-a.dot", False)
                        FillReportData(actProject.RPliInstalacijeData(pPliInstalacija))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-PliInstalacije-b.dot", False)
                        FillReportData(actProject.RPliInstalacijeData(pPliInstalacija))
                    End If
                Next
                prvi = True
            End If

            If .StaSustaviZaDojDetIGasPozara IsNot Nothing Then
                ipStaSusZaDojDetIGasPozara = 0
                For Each pStaSusZaDojDetIGasPozara In .StaSustaviZaDojDetIGasPozara
                    ipStaSusZaDojDetIGasPozara = ipStaSusZaDojDetIGasPozara + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StaSusZaDojDetIGasPozara-a.dot", False)
                        FillReportData(actProject.RStaSusZaDojDetIGasPozaraData(pStaSusZaDojDetIGasPozara))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StaSusZaDojDetIGasPozara-b.dot", False)
                        FillReportData(actProject.RStaSusZaDojDetIGasPozaraData(pStaSusZaDojDetIGasPozara))
                    End If
                Next
                prvi = True
            End If

            If .ProRasvjete IsNot Nothing Then
                ipProRasvjeta = 0
                For Each pProRasvjeta In .ProRasvjete
                    ipProRasvjeta = ipProRasvjeta + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-ProRasvjete-a.dot", False)
                        FillReportData(actProject.RProRasvjetaData(pProRasvjeta))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-ProRasvjete-b.dot", False)
                        FillReportData(actProject.RProRasvjetaData(pProRasvjeta))
                    End If
                Next
                prvi = True
            End If

            If .StaElektriciteti IsNot Nothing Then
                ipStaElektricitet = 0
                For Each pStaElektricitet In .StaElektriciteti
                    ipStaElektricitet = ipStaElektricitet + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StaElektriciteti-a.dot", False)
                        FillReportData(actProject.RStaElektricitetData(pStaElektricitet))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-StaElektriciteti-b.dot", False)
                        FillReportData(actProject.RStaElektricitetData(pStaElektricitet))
                    End If
                Next
                prvi = True
            End If

            ' This pass, and the two after it, walk the same VatAparati collection. Each pass uses
            ' a different data builder (RP, PP, KP) and its own template pair (VatAparati1, 2, 3).
            ' With two items the document receives 1-a, 1-b, 2-a, 2-b, 3-a, 3-b.
            If .VatAparati IsNot Nothing Then
                ipVatAparatRP = 0
                For Each pVatAparatRP In .VatAparati
                    ipVatAparatRP = ipVatAparatRP + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati1-a.dot", False)
                        FillReportData(actProject.RVatAparatRPData(pVatAparatRP))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati1-b.dot", False)
                        FillReportData(actProject.RVatAparatRPData(pVatAparatRP))
                    End If
                Next
                prvi = True
            End If

            ' Repeats the Nothing check on the same collection, so all three VatAparati passes
            ' run, or none of them does.
            If .VatAparati IsNot Nothing Then
                ipVatAparatPP = 0
                For Each pVatAparatPP In .VatAparati
                    ipVatAparatPP = ipVatAparatPP + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati2-a.dot", False)
                        FillReportData(actProject.RVatAparatPPData(pVatAparatPP))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati2-b.dot", False)
                        FillReportData(actProject.RVatAparatPPData(pVatAparatPP))
                    End If
                Next
                prvi = True
            End If

            ' This third pass differs from the other two only in its template pair and in calling
            ' RVatAparatKPData.
            If .VatAparati IsNot Nothing Then
                ipVatAparatKP = 0
                For Each pVatAparatKP In .VatAparati
                    ipVatAparatKP = ipVatAparatKP + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati3-a.dot", False)

                        FillReportData(actProject.RVatAparatKPData(pVatAparatKP))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-VatAparati3-b.dot", False)
                        FillReportData(actProject.RVatAparatKPData(pVatAparatKP))
                    End If
                Next
                prvi = True
            End If

            ' This is the last section written to the document. The prvi reset after it has no
            ' effect on any later list, because no list follows.
            If .RadOkolisi IsNot Nothing Then
                ipRadOkolis = 0
                For Each pRadOkolis In .RadOkolisi
                    ipRadOkolis = ipRadOkolis + 1
                    If prvi Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-RadOkolisi-a.dot", False)
                        FillReportData(actProject.RRadOkolisData(pRadOkolis))
                        prvi = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "R-RadOkolisi-b.dot", False)
                        FillReportData(actProject.RRadOkolisData(pRadOkolis))
                    End If
                Next
                prvi = True
            End If

        End With

        ' The closing macros run only after every section is written. DelParagraphs gets the
        ' argument "DelParagraph". An error anywhere earlier jumps past both closing calls, so the
        ' document stays unfinalized in the visible Word window.
        mswApp.Run("DelParagraphs", "DelParagraph")
        ' Last macro call.
        mswApp.Run("FinalizeReplacement")

        ' Restores the normal cursor. After an error the handler resets it instead.
        AppIsBusy(Cursors.Default)

        ' Leaving here stops the normal path from falling through into the handler. Otherwise a
        ' finished report would still show the handler's message box.
        Exit Sub
' Errors from the COM calls, the data builders and FillReportData all land here. Word keeps
' whatever was inserted up to that point.
errH:
        ' Err.Description comes from the error that sent control here. The report stops after it.
        MsgBox(Err.Description)
        ' The Word instance is not closed after an error, so the partial document stays open for
        ' the user.
        AppIsBusy(Cursors.Default)
    End Sub


End Module
