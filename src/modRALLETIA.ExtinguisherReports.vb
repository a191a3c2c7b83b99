' Builds printable reports in Microsoft Word through late-bound automation, filling Word templates
' with rows that actProject supplies. Every report sub follows the same order. It shows a wait
' cursor with AppIsBusy and asks for two comma-separated values. It opens a new document from an
' "-a" template for the first item and appends a "-b" section through the template macro
' FormDocument for each later item. It then appends "VA-c.dot" filled with the two typed values
' and runs the DelParagraphs and FinalizeReplacement macros. Three subs report the checks of the
' apparatus selected by iSelVatApaItem, filtered by a flag, and two report every apparatus in
' actProject.VatAparati.
Option Strict Off
Option Explicit On
Partial Module modRALLETIA

    ''' <summary>
    ''' Reports the checks of the selected apparatus whose TriMjeseca flag is True, one VA1 section
    ''' per check, with rows from VARPaData.
    ''' </summary>
    Public Sub CreateVARPa()
        On Error GoTo ErrProcedure

        Dim actVA As clsVatAparat
        Dim strVodUpisnika As String
        Dim strVodServisa As String
        Dim First As Boolean
        ' First decides whether an item starts a new document from the "-a" template or is
        ' appended with FormDocument. It turns False after the first reported item, so every later
        ' item is appended.
        First = True
        Call AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        ' The default answer is today's date, a comma and actDataBase.VodUpisnika, matching the
        ' form the prompt asks for. Cancel returns an empty string, and the run still continues
        ' with that empty text.
        Dim strUl As String = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", , CStr(Now.Date.Date) & ", " & actDataBase.VodUpisnika)
        Application.DoEvents()
        ' Both values come from splitting strUl at the comma with sbExtract, and the True/False
        ' argument picks the part. They are used only in the closing VA-c section.
        strVodUpisnika = sbExtract(strUl, ",", True)
        strVodServisa = sbExtract(strUl, ",", False)

        ' If nothing is selected (-1) or the index is past the end of the list, Word is never
        ' started and the sub only resets the cursor.
        If iSelVatApaItem > -1 And iSelVatApaItem < actProject.VatAparati.Count Then
            actVA = actProject.VatAparati(iSelVatApaItem)
            ' An apparatus with no Provjere collection likewise produces no document.
            If Not (actVA.Provjere Is Nothing) Then
                'start work in Word
                mswApp = CreateObject("Word.Application")
                mswApp.Visible = True
                Dim actProvjera As clsProvjera
                Dim arrReportData() As String
                For Each actProvjera In actVA.Provjere
                    ' Checks without the TriMjeseca flag are skipped and do not affect First.
                    If actProvjera.TriMjeseca = True Then
                        ' Example: with three matching checks, the first opens VA1-a.dot as a new
                        ' document, and the second and third each append VA1-b.dot. The report
                        ' then has one "a" section and two "b" sections before the closing part.
                        If First = True Then
                            mswApp.Documents.Add(ReportTemplatesPath & "VA1-a.dot")
                            First = False
                            arrReportData = actProject.VARPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        Else
                            ' FormDocument is run as a macro inside Word, with the template
                            ' folder, the template file name and False.
                            mswApp.Run("FormDocument", ReportTemplatesPath, "VA1-b.dot", False)
                            arrReportData = actProject.VARPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        End If
                    End If
                Next actProvjera

                ' The closing section is appended only after all item sections, so it always ends
                ' the document.
                mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)
                ' ReDim discards the last item's data and leaves exactly two slots, indexes 0 and
                ' 1, for the closing values.
                ReDim arrReportData(1)
                arrReportData(0) = strVodUpisnika
                arrReportData(1) = strVodServisa

                Call FillReportData(arrReportData)

                ' Both macros run after the last FillReportData call, so they act on the whole
                ' assembled document.
                mswApp.Run("DelParagraphs", "DelParagraph")
                mswApp.Run("FinalizeReplacement")
                'endWord
            End If
        End If

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        Exit Sub
' An error shows its message once, resets the cursor and stops the report.
ErrProcedure:
        ' Word may already be open and partly filled at this point; the handler leaves it as it
        ' is.
        MsgBox(Err.Description)
        AppIsBusy(System.Windows.Forms.Cursors.Default)
    End Sub

    ''' <summary>
    ''' Reports every apparatus in the project, one VA2 section each with rows from VAPPData. It has
    ''' no selection check and does not look at individual checks.
    ''' </summary>
    Public Sub CreateVAPP()
        On Error GoTo ErrProcedure

        Dim actVA As clsVatAparat
        Dim strVodUpisnika As String
        Dim strVodServisa As String
        Dim First As Boolean
        First = True
        Call AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        Dim strUl As String = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", , CStr(Now.Date.Date) & ", " & actDataBase.VodUpisnika)
        Application.DoEvents()
        strVodUpisnika = sbExtract(strUl, ",", True)
        strVodServisa = sbExtract(strUl, ",", False)

        'start work in Word
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True
        Dim arrReportData() As String
        ' With an empty VatAparati the loop adds no document and First stays True.
        For Each actVA In actProject.VatAparati
            If First = True Then
                mswApp.Documents.Add(ReportTemplatesPath & "VA2-a.dot")
                First = False
                arrReportData = actProject.VAPPData(actVA)
                Call FillReportData(arrReportData)
            Else
                mswApp.Run("FormDocument", ReportTemplatesPath, "VA2-b.dot", False)
                arrReportData = actProject.VAPPData(actVA)
                Call FillReportData(arrReportData)
            End If
        Next actVA

        mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)
        ReDim arrReportData(1)
        arrReportData(0) = strVodUpisnika
        arrReportData(1) = strVodServisa

        Call FillReportData(arrReportData)

        mswApp.Run("DelParagraphs", "DelParagraph")
        mswApp.Run("FinalizeReplacement")
        'endWord

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        Exit Sub
ErrProcedure:
        MsgBox(Err.Description)
        AppIsBusy(System.Windows.Forms.Cursors.Default)
    End Sub

    ''' <summary>
    ''' Follows CreateVARPa's flow but keeps checks whose DvaMjeseci flag is True, and uses the VA2
    ''' templates with VAPPaData. It therefore shares its section templates with CreateVAPP.
    ''' </summary>
    Public Sub CreateVAPPa()
        On Error GoTo ErrProcedure

        Dim actVA As clsVatAparat
        Dim strVodUpisnika As String
        Dim strVodServisa As String
        Dim First As Boolean
        First = True
        Call AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        Dim strUl As String = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", , CStr(Now.Date.Date) & ", " & actDataBase.VodUpisnika)
        Application.DoEvents()
        strVodUpisnika = sbExtract(strUl, ",", True)
        strVodServisa = sbExtract(strUl, ",", False)

        If iSelVatApaItem > -1 And iSelVatApaItem < actProject.VatAparati.Count Then
            actVA = actProject.VatAparati(iSelVatApaItem)
            If Not (actVA.Provjere Is Nothing) Then
                'start work in Word
                mswApp = CreateObject("Word.Application")
                mswApp.Visible = True
                Dim actProvjera As clsProvjera
                Dim arrReportData() As String
                For Each actProvjera In actVA.Provjere
                    ' Only checks with the DvaMjeseci flag are written; all others are skipped.
                    If actProvjera.DvaMjeseci = True Then
                        If First = True Then
                            mswApp.Documents.Add(ReportTemplatesPath & "VA2-a.dot")
                            First = False
                            arrReportData = actProject.VAPPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "VA2-b.dot", False)
                            arrReportData = actProject.VAPPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        End If
                    End If
                Next actProvjera

                mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)
                ReDim arrReportData(1)
                arrReportData(0) = strVodUpisnika
                arrReportData(1) = strVodServisa

                Call FillReportData(arrReportData)

                mswApp.Run("DelParagraphs", "DelParagraph")
                mswApp.Run("FinalizeReplacement")
                'endWord
            End If
        End If

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        Exit Sub
ErrProcedure:
        MsgBox(Err.Description)
        AppIsBusy(System.Windows.Forms.Cursors.Default)
    End Sub

    ''' <summary>
    ''' Follows CreateVAPP's flow over every apparatus, but uses the VA3 templates and rows from
    ''' VAKPData.
    ''' </summary>
    Public Sub CreateVAKP()
        On Error GoTo ErrProcedure

        Dim actVA As clsVatAparat
        Dim strVodUpisnika As String
        Dim strVodServisa As String
        Dim First As Boolean
        First = True
        Call AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        Dim strUl As String = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", , CStr(Now.Date.Date) & ", " & actDataBase.VodUpisnika)
        Application.DoEvents()
        strVodUpisnika = sbExtract(strUl, ",", True)
        strVodServisa = sbExtract(strUl, ",", False)

        'start work in Word
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True
        Dim arrReportData() As String
        For Each actVA In actProject.VatAparati
            If First = True Then
                ' The first apparatus in VatAparati always gets the VA3-a section; the order of
                ' the report follows the collection order.
                mswApp.Documents.Add(ReportTemplatesPath & "VA3-a.dot")
                First = False
                arrReportData = actProject.VAKPData(actVA)
                Call FillReportData(arrReportData)
            Else
                mswApp.Run("FormDocument", ReportTemplatesPath, "VA3-b.dot", False)
                arrReportData = actProject.VAKPData(actVA)
                Call FillReportData(arrReportData)
            End If
        Next actVA

        mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)
        ReDim arrReportData(1)
        arrReportData(0) = strVodUpisnika
        arrReportData(1) = strVodServisa

        Call FillReportData(arrReportData)

        mswApp.Run("DelParagraphs", "DelParagraph")
        mswApp.Run("FinalizeReplacement")
        'endWord

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        Exit Sub
ErrProcedure:
        MsgBox(Err.Description)
        AppIsBusy(System.Windows.Forms.Cursors.Default)
    End Sub

    ''' <summary>
    ''' Follows CreateVARPa's flow for the selected apparatus, but filters on the PetGodina flag and
    ''' uses the VA3 templates with VAKPaData.
    ''' </summary>
    Public Sub CreateVAKPa()
        On Error GoTo ErrProcedure

        Dim actVA As clsVatAparat
        Dim strVodUpisnika As String
        Dim strVodServisa As String
        Dim First As Boolean
        First = True
        Call AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        Dim strUl As String = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", , CStr(Now.Date.Date) & ", " & actDataBase.VodUpisnika)
        Application.DoEvents()
        strVodUpisnika = sbExtract(strUl, ",", True)
        strVodServisa = sbExtract(strUl, ",", False)

        If iSelVatApaItem > -1 And iSelVatApaItem < actProject.VatAparati.Count Then
            actVA = actProject.VatAparati(iSelVatApaItem)
            If Not (actVA.Provjere Is Nothing) Then
                'start work in Word
                mswApp = CreateObject("Word.Application")
                mswApp.Visible = True
                Dim actProvjera As clsProvjera
                Dim arrReportData() As String
                For Each actProvjera In actVA.Provjere
                    ' A check whose PetGodina is False adds no section.
                    If actProvjera.PetGodina = True Then
                        If First = True Then
                            mswApp.Documents.Add(ReportTemplatesPath & "VA3-a.dot")
                            First = False
                            arrReportData = actProject.VAKPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        Else
                            mswApp.Run("FormDocument", ReportTemplatesPath, "VA3-b.dot", False)
                            arrReportData = actProject.VAKPaData(actVA, actProvjera)
                            Call FillReportData(arrReportData)
                        End If
                    End If
                Next actProvjera

                mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)
                ReDim arrReportData(1)
                arrReportData(0) = strVodUpisnika
                arrReportData(1) = strVodServisa

                Call FillReportData(arrReportData)

                mswApp.Run("DelParagraphs", "DelParagraph")
                mswApp.Run("FinalizeReplacement")
                'endWord
            End If
        End If

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        Exit Sub
ErrProcedure:
        MsgBox(Err.Description)
        AppIsBusy(System.Windows.Forms.Cursors.Default)
    End Sub

    ''' <summary>
    ''' Gives every element of actControls the given cursor. The parameter is untyped, so the cursor
    ''' value is passed through late-bound, which Option Strict Off allows.
    ''' </summary>
    Public Sub AppIsBusy(ByVal actCursor)
        ' Resume Next lets the loop continue past any element whose Cursor property cannot be set.
        On Error Resume Next
        ' Pending window messages are processed first, so the form can repaint (for example, after
        ' the InputBox closes) before the cursor changes.
        System.Windows.Forms.Application.DoEvents()
        Dim actWnd
        For Each actWnd In actControls
            actWnd.Cursor = actCursor
        Next actWnd
    End Sub

End Module
