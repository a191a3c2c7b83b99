Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Reflection

Partial Module modRALLETIA

#Region "    Global Variables declaration"

    'Global objekat programa Ralletia ...

    'Global objekat Baze podataka Ralletia ...

    'Osnovni path za templejte ...

    'Index selectovanog vatrenog uredjaja u kolekciji ...

#End Region

#Region "  Sub CreatePR(...) "

    'Punjenje dokumenta Preporucene radiliste ...

    Public Sub CreatePR(actRadiliste As clsPriRadiliste)

        On Error GoTo errExit

        Dim actRadnik As clsRadnik
        Dim bPrviRadnik As Boolean

        ' The wait cursor stays until the reset at the end, or in the error handler after an error.
        AppIsBusy(Cursors.WaitCursor)

        'Create new instance of MS Word application ...
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        'Create new document form template ...
        'UPDocument
        mswApp.Documents.Add(ReportTemplatesPath & "OPR-a.dot")

        'Put data in document ...
        FillReportData(actProject.PRaData(actRadiliste))

        ' The first authorized person gets OPR-b and every further one OPR-b-1. With no
        ' Ovlastenici neither is added, and OPR-c follows OPR-a directly.
        bPrviRadnik = True

        For Each actRadnik In actRadiliste.Ovlastenici

            If bPrviRadnik = True Then
                'Create new document form template ...
                mswApp.Run("FormDocument", ReportTemplatesPath, "OPR-b.dot", False)
                bPrviRadnik = False
            Else
                'Create new document form template ...
                mswApp.Run("FormDocument", ReportTemplatesPath, "OPR-b-1.dot", False)
            End If

            'Put data in document ...
            FillReportData(actProject.PRbData(actRadnik))

        Next

        'Create new document form template ...
        mswApp.Run("FormDocument", ReportTemplatesPath, "OPR-c.dot", False)

        'Delete not used bookmarks ...
        mswApp.Run("DelParagraphs", "DelParagraph")

        'Delete not used content ...
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region

#Region "Unos i upis kretanja"

#Region "  Sub CreateRA1(ByVal actUpuRA1 As clsUpuRA1) "
    ' RA1
    Public Sub CreateRA1(actUpuRA1 As clsUpuRA1)

        On Error GoTo errExit

        AppIsBusy(Cursors.WaitCursor)

        'Create new instance of MS Word application ...
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        'Create new document form template ...
        'UPDocument
        mswApp.Documents.Add(ReportTemplatesPath & "RA1.dot")

        'Put data in document ...
        FillReportData(actProject.RA1Data(actUpuRA1))

        'Delete not used bookmarks ...
        mswApp.Run("DelParagraphs", "DelParagraph")

        'Delete not used content ...
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub
#End Region

#Region "  Sub CreateRA1_2(ByVal actUpuRA1 As clsUpuRA1) "

    ' CreateRA1-a_2

    Public Sub CreateRA1_2(actUpuRA1 As clsUpuRA1)

        On Error GoTo errExit

        AppIsBusy(Cursors.WaitCursor)

        'Create new instance of MS Word application ...
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        'Create new document form template ...
        'UPDocument
        mswApp.Documents.Add(ReportTemplatesPath & "RA1-a_2.dot")

        'Put data in document ...
        FillReportData(actProject.RA1Data_2(actUpuRA1))

        'Delete not used bookmarks ...
        mswApp.Run("DelParagraphs", "DelParagraph")

        'Delete not used content ...
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region
#End Region

#Region "   Zapsnici o osposobljenosti ruagtelja"

#Region " Sub CreateZapOProOsposoblje... "

    Public Sub CreateZapOProOsposobljenosti(actZapOOsp As clsZapOOsp)

        On Error GoTo errExit

        AppIsBusy(Cursors.WaitCursor)

        'Create new instance of MS Word application ...
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        'Create new document form template ...
        'UPDocument
        mswApp.Documents.Add(ReportTemplatesPath & "ZO-a.dot")

        'Put data in document ...
        FillReportData(actProject.ZOaData(actZapOOsp))

        ' ZO-b and its data are added only when at least one hazard checkbox is set. ZO-b1 and the
        ' sections after it are always added.
        If actZapOOsp.chkbOpaOdNeoOprISreRada Or
            actZapOOsp.chkbMehOpaPriTraIOdPada Or
            actZapOOsp.chkbOpaOdEleStruje Or
            actZapOOsp.chkbOpaOdPraTeParaIPlinova Or
            actZapOOsp.chkbOpaPriRukOpaRadTvarima Or
            actZapOOsp.chkbOpaOdBukeIIliVibracija Or
            actZapOOsp.chkbOpaOdNeoMikUvjeta Or
            actZapOOsp.chkbOpaOdNepRasBliIOdsjaja Or
            actZapOOsp.chkbOpaOdSteZracenja Or
            actZapOOsp.chkbOpaOdPozIEksplozije Or
            actZapOOsp.chkbBioOpaRizZaraze Or
            actZapOOsp.chkbTezTjeRadIRadUNefPolTijela Then

            'Create new document form template ...
            'UPDocument
            mswApp.Run("FormDocument", ReportTemplatesPath, "ZO-b.dot", False)

            'Put data in document ...
            FillReportData(actProject.ZObData(actZapOOsp))

        End If

        ''_______________________________________________
        'Create new document form template ...
        'UPDocument

        mswApp.Run("FormDocument", ReportTemplatesPath, "ZO-b1.dot", False)

        'Put data in document ...
        FillReportData(actProject.ZOb1Data(actZapOOsp))

        ''_______________________________________________

        ''_______________________________________________
        'Create new document form template ...
        'UPDocument

        mswApp.Run("FormDocument", ReportTemplatesPath, "ZO-c.dot", True)

        'Put data in document ...
        FillReportData(actProject.ZOcData(actZapOOsp))

        mswApp.Run("FormDocument", ReportTemplatesPath, "ZO-c1.dot", False)

        'Put data in document ...
        FillReportData(actProject.ZOc1Data(actZapOOsp))

        mswApp.Run("FormDocument", ReportTemplatesPath, "ZO-c2.dot", False)

        'Put data in document ...
        FillReportData(actProject.ZOc2Data(actZapOOsp))

        ''_______________________________________________

        'Delete not used bookmarks ...
        mswApp.Run("DelParagraphs", "DelParagraph")

        'Delete not used content ...
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region
#End Region

#Region "   Vatreni aparati"

#Region "  Sub CreateVAEK(...) "

    'Punjenje dokumenta Knjizica vatrenog aparata s kompletom evidencija o pregledima i provjerama

    Public Sub CreateVAEK()

        On Error GoTo errExit

        Dim actVatApa As clsVatAparat
        Dim bPrvaProvjera As Boolean
        Dim actProvjera As clsProvjera

        bPrvaProvjera = True

        AppIsBusy(Cursors.WaitCursor)

        Application.DoEvents()

        ' Provjeri ...
        If iSelVatApaItem > -1 And iSelVatApaItem < actProject.VatAparati.Count Then

            ' An iSelVatApaItem of -1 or one past the end of VatAparati skips everything. No Word
            ' instance is started and only the cursor is reset.
            actVatApa = actProject.VatAparati.Item(iSelVatApaItem)

            ' Without Provjere, Word is not started either.
            If actVatApa.Provjere Is Nothing = False Then

                'Create new instance of MS Word application ...
                mswApp = CreateObject("Word.Application")
                mswApp.Visible = True

                'Create new document form template ...
                'UPDocument
                mswApp.Documents.Add(ReportTemplatesPath & "VAEK-a.dot")

                'Put data in document ...
                FillReportData(actProject.VAEKaData(actVatApa))

                '_______________________
                ' Iterate through Provjere u 3 step-a (1.step - Petogodisnji pregledi, 2.step - 2 mjeseca, 3.step - 3 mjeseca provjere) ...
                '_______________________

                '_______________________
                ' 1.step - Petogodisnji pregledi
                For Each actProvjera In actVatApa.Provjere

                    ' The same Provjere are scanned in three passes, one per section. A check with
                    ' several flags set appears in every matching section, and one with none of
                    ' them set appears in no section.
                    If actProvjera.PetGodina = True Then

                        ' In each pass the first matching check uses VAEK-b, c or d and every
                        ' later one the b1, c1 or d1 variant.
                        If bPrvaProvjera = True Then

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-b.dot", False)

                            bPrvaProvjera = False

                        Else

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-b1.dot", False)

                        End If

                        'Put data in document ...
                        FillReportData(actProject.VAEKbData(actProvjera))

                    End If

                Next

                '_______________________
                ' 2.step 2 mjeseca ispitivanje

                bPrvaProvjera = True
                ' bPrvaProvjera was set back to True just above, so this pass starts with VAEK-c
                ' and not VAEK-c1.
                For Each actProvjera In actVatApa.Provjere

                    If actProvjera.DvaMjeseci = True Then

                        If bPrvaProvjera = True Then

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-c.dot", False)

                            bPrvaProvjera = False

                        Else

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-c1.dot", False)

                        End If

                        'Put data in document ...
                        FillReportData(actProject.VAEKcData(actProvjera))

                    End If

                Next

                '_______________________
                ' 3.step 3 mjeseca ispitivanje
                bPrvaProvjera = True
                For Each actProvjera In actVatApa.Provjere

                    If actProvjera.TriMjeseca = True Then

                        If bPrvaProvjera = True Then

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-d.dot", False)

                            bPrvaProvjera = False

                        Else

                            mswApp.Run("FormDocument", ReportTemplatesPath, "VAEK-d1.dot", False)

                        End If

                        'Put data in document ...
                        FillReportData(actProject.VAEKdData(actProvjera))

                    End If

                Next

                'Delete not used bookmarks ...
                mswApp.Run("DelParagraphs", "DelParagraph")

                'Delete not used content ...
                mswApp.Run("FinalizeReplacement")

            End If

        End If

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region

#Region " Sub CreateVARP(...) "

    'Punjenje RP dokument

    Public Sub CreateVARP()

        On Error GoTo errExit

        Dim actVatApa As clsVatAparat
        Dim bPrviVatApa As Boolean
        Dim sProvjeraODatumu As String
        Dim sProvjeraOVodU As String
        Dim sUnos As String
        Dim sFillVARPParametri() As String

        bPrviVatApa = True

        AppIsBusy(Cursors.WaitCursor)

        ' The default text is today's date in the current culture's format, a comma, and the
        ' stored register keeper. This matches the date-then-name order split below.
        sUnos = InputBox("Unesi datum ispisa i ime voditelja upisnika, npr. 1.4.2008.,Ivan Horvat", "", CStr(Now.Date) & ", " & actDataBase.VodUpisnika)

        ' treba pricekati unos ...
        Application.DoEvents()

        ' The True call yields the date and the False call the keeper's name, both taken from the
        ' comma-separated input.
        sProvjeraODatumu = CStr(sbExtract(sUnos, ",", True))
        sProvjeraOVodU = CStr(sbExtract(sUnos, ",", False))

        'Create new instance of MS Word application ...
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        ' The first fire extinguisher opens the document from VA1-a and every further one is
        ' appended from VA1-b. With an empty VatAparati nothing is added from VA1-a before VA-c is
        ' appended.
        For Each actVatApa In actProject.VatAparati

            If bPrviVatApa = True Then

                'Create new document form template ...
                'UPDocument
                mswApp.Documents.Add(ReportTemplatesPath & "VA1-a.dot")

                bPrviVatApa = False

            Else

                'Create new document form template ...
                'UPDocument
                mswApp.Run("FormDocument", ReportTemplatesPath, "VA1-b.dot", False)

            End If

            'Put data in document ...
            FillReportData(actProject.VARPData(actVatApa))

        Next

        'Create new document form template ...
        'UPDocument
        mswApp.Run("FormDocument", ReportTemplatesPath, "VA-c.dot", False)

        ' Ispravak zbog greske u Notaionu
        ReDim sFillVARPParametri(1)
        ' FillReportData gets these two values in this order, the date first and then the keeper's
        ' name.
        sFillVARPParametri(0) = sProvjeraODatumu
        sFillVARPParametri(1) = sProvjeraOVodU
        'Put data in document ...
        FillReportData(sFillVARPParametri)

        'Delete not used bookmarks ...
        mswApp.Run("DelParagraphs", "DelParagraph")

        'Delete not used content ...
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        Exit Sub

errExit:
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub

#End Region

#End Region

End Module
