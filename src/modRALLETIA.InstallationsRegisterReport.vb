Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports RALLETIA.clsRALLETIA

Partial Module modRALLETIA

    '------------------------------------------------------------------------------------------------------------------

    Public Sub CreateIN()
        ' An error shows its message once, resets the cursor and stops the report.
        On Error GoTo Err_
        ' Chooses between the "-a" and "-b" templates. It turns False after a collection's first
        ' item and back to True after that collection's loop, so each non-empty collection starts
        ' with its "-a" template.
        Dim FIRST_TIME As Boolean = True

        'Start Microsoft Word
        mswApp = CreateObject("Word.Application")
        mswApp.Visible = True

        ' The macros are called by name through mswApp.Run, so they must be reachable once this
        ' template is loaded. If Word cannot run one, it raises an error and control goes to Err_.
        mswApp.Documents.Add(ReportTemplatesPath & "IN.dot")


        Dim EleInst As clsEleInstalacija
        Dim EleInstCount As Integer

        Dim GroInst As clsGroInstalacija
        Dim GroInstCount As Integer

        Dim PliInst As clsPliInstalacija
        Dim PliInstCount As Integer

        Dim SSDGP As clsStaSusZaDojDetIGasPozara
        Dim SSDGPCount As Integer

        Dim ProRasvjetaObj As clsProRasvjeta
        Dim ProRasvjetaCount As Integer

        Dim StanicaElektricitet As clsStaElektricitet
        Dim StanicaElektricitetCount As Integer

        ' Collections are handled in this fixed order, which sets the order of sections in the
        ' report. A collection that is Nothing is skipped and leaves FIRST_TIME True for the next
        ' one.
        With actProject ' Struc that holds all the project data

            If Not .EleInstalacije Is Nothing Then
                EleInstCount = 0
                For Each EleInst In .EleInstalacije
                    EleInstCount = EleInstCount + 1
                    If FIRST_TIME Then
                        ' FormDocument always runs before FillReportData, so each item's data is
                        ' filled in after its template has been requested.
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EI-a.dot", False)
                        ' The index passed is Ispitivanja.Count - 1, for example 2 when an item
                        ' holds three entries, so only the entry at the last position is reported.
                        ' Every loop below follows the same pattern.
                        FillReportData(actProject.EIData(EleInst, EleInst.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        ' Later items of the same collection differ from the first only in using
                        ' the "-b" template.
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EI-b.dot", False)
                        FillReportData(actProject.EIData(EleInst, EleInst.Ispitivanja.Count - 1))
                    End If
                Next
                ' Reset so that the next collection also begins with its "-a" template.
                FIRST_TIME = True
            End If
            If Not .GroInstalacije Is Nothing Then
                GroInstCount = 0
                For Each GroInst In .GroInstalacije
                    GroInstCount = GroInstCount + 1
                    If FIRST_TIME Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "GI-a.dot", False)
                        FillReportData(actProject.GIData(GroInst, GroInst.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "GI-b.dot", False)
                        FillReportData(actProject.GIData(GroInst, GroInst.Ispitivanja.Count - 1))
                    End If
                Next
                FIRST_TIME = True
            End If
            If Not .PliInstalacije Is Nothing Then
                PliInstCount = 0
                For Each PliInst In .PliInstalacije
                    PliInstCount = PliInstCount + 1
                    If FIRST_TIME Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "PI-a.dot", False)
                        FillReportData(actProject.PIData(PliInst, PliInst.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "PI-b.dot", False)
                        FillReportData(actProject.PIData(PliInst, PliInst.Ispitivanja.Count - 1))
                    End If
                Next
                FIRST_TIME = True
            End If
            If Not .StaSustaviZaDojDetIGasPozara Is Nothing Then
                SSDGPCount = 0
                For Each SSDGP In .StaSustaviZaDojDetIGasPozara
                    SSDGPCount = SSDGPCount + 1
                    If FIRST_TIME Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "SSDGP-a.dot", False)
                        FillReportData(actProject.SSDDGPData(SSDGP, SSDGP.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "SSDGP-b.dot", False)
                        FillReportData(actProject.SSDDGPData(SSDGP, SSDGP.Ispitivanja.Count - 1))
                    End If
                Next
                FIRST_TIME = True
            End If
            If Not .ProRasvjete Is Nothing Then
                ProRasvjetaCount = 0
                For Each ProRasvjetaObj In .ProRasvjete
                    ProRasvjetaCount = ProRasvjetaCount + 1
                    If FIRST_TIME Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "PR-a.dot", False)
                        FillReportData(actProject.PRData(ProRasvjetaObj, ProRasvjetaObj.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "PR-b.dot", False)
                        FillReportData(actProject.PRData(ProRasvjetaObj, ProRasvjetaObj.Ispitivanja.Count - 1))
                    End If
                Next
                FIRST_TIME = True
            End If
            If Not .StaElektriciteti Is Nothing Then
                StanicaElektricitetCount = 0
                For Each StanicaElektricitet In .StaElektriciteti
                    StanicaElektricitetCount = StanicaElektricitetCount + 1
                    If FIRST_TIME Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "SE-a.dot", False)
                        FillReportData(actProject.SEData(StanicaElektricitet, StanicaElektricitet.Ispitivanja.Count - 1))
                        FIRST_TIME = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "SE-b.dot", False)
                        FillReportData(actProject.SEData(StanicaElektricitet, StanicaElektricitet.Ispitivanja.Count - 1))
                    End If
                Next
                FIRST_TIME = True
            End If
        End With

        ' These run only after every section has been added, so they act on the whole assembled
        ' document.
        mswApp.Run("DelParagraphs", "DelParagraph")
        mswApp.Run("FinalizeReplacement")

        AppIsBusy(Cursors.Default)

        ' Stops the success path from falling into the handler and showing an empty error message.
        Exit Sub
Err_:
        ' Any failure jumps here, so sections added before the error stay in the open Word
        ' document and the finishing macros are not run.
        MsgBox(Err.Description)
        AppIsBusy(Cursors.Default)
    End Sub
    '------------------------------------------------------------------------------------------------------------------

End Module
