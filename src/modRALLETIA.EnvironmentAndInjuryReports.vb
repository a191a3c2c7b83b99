' Builds Word reports through late-bound automation of the module-level mswApp instance. CreateEK5
' and CreateGIO each start from a template in ReportTemplatesPath, pass string arrays to
' FillReportData, and then run the template macros DelParagraphs and FinalizeReplacement.
' GodIzvOzljede builds the GIO array by counting the project's injury records for the year held in
' GIGodina. Both report subs show the wait cursor and restore the default cursor on success and on
' error.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Module modRALLETIA

    ''' <summary>
    ''' With newApplication True a fresh visible Word adds EK5.dot; otherwise the existing mswApp
    ''' runs FormDocument with EK5.dot. Each PodOIspitivanju item is then added twice, so three
    ''' items give sections a, b, b filled from EK5aData, then c, d, d filled from EK5cData.
    ''' </summary>
    Public Sub CreateEK5(ByVal actOkolis As clsRadOkolis, ByVal newApplication As Boolean)
        On Error GoTo ErrorHandler

        Dim actIspitivanje As clsOkolisIspitivanje, showFile As Boolean

        Call AppIsBusy(Windows.Forms.Cursors.WaitCursor)

        ' mswApp is created here only when asked for or still Nothing, so later calls with
        ' newApplication False keep using the same Word instance.
        If newApplication Or mswApp Is Nothing Then mswApp = VB.CreateObject("Word.Application")

        With mswApp
            If newApplication Then
                .Visible = True
                .Documents.Add(ReportTemplatesPath & "EK5.dot")
            Else
                mswApp.Run("FormDocument", ReportTemplatesPath, "EK5.dot", True)
            End If
            Call FillReportData(actProject.EK5Data(actOkolis))
            ' showFile marks the first item of each pass, which gets the a or c template instead
            ' of b or d.
            showFile = True
            If Not actOkolis.PodOIspitivanju Is Nothing Then
                For Each actIspitivanje In actOkolis.PodOIspitivanju
                    If showFile Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK5-a.dot", False)
                        showFile = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK5-b.dot", False)
                    End If
                    Call FillReportData(actProject.EK5aData(actIspitivanje))
                Next
                ' The flag is reset so the second pass again starts with its own first-item
                ' template.
                showFile = True
                For Each actIspitivanje In actOkolis.PodOIspitivanju
                    If showFile Then
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK5-c.dot", False)
                        showFile = False
                    Else
                        mswApp.Run("FormDocument", ReportTemplatesPath, "EK5-d.dot", False)
                    End If
                    Call FillReportData(actProject.EK5cData(actIspitivanje))
                Next
            End If
            ' The cleanup macros run once, after every section has been filled.
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")
        End With

        Call AppIsBusy(Windows.Forms.Cursors.Default)
        Exit Sub

' Word is left open in whatever state it reached; only the message and the cursor are handled.
ErrorHandler:
        MsgBox(Err.Description)
        Call AppIsBusy(Windows.Forms.Cursors.Default)
    End Sub

    Public Function GodIzvOzljede() As String()
        On Error GoTo ErrorHandler

        ' arrPrirodaOzljede holds 164 counters laid end to end across the five lookup lists, in
        ' the order used below.
        Dim idx As Integer, pos As Integer, actPovredjeni As clsOzljBolPoremecaj, arrPrirodaOzljede(163) As Integer
        Dim actOzljeda As clsOzljeda, stvPrOzljede As String
        Dim CountZeny As Integer, CountMuskarci As Integer, CountSmrtni As Integer, array(184) As String

        With actProject
            array(0) = .NazTvrtke
            array(1) = .Mjesto
            array(2) = ""
            array(3) = GIGodina & "."
            array(4) = .Radnici.Count.ToString
            idx = 0
            For Each actPovredjeni In .OzljBolPoremecaji
                ' A record belongs to the year when the Datum1 field returned by sbExtract for
                ' index 2 equals GIGodina; the same test is used in the loop below.
                If sbExtract(actPovredjeni.Datum1, ".", 2, False) = GIGodina Then idx = idx + 1
            Next
            array(5) = idx.ToString
        End With

        CountMuskarci = 0 : CountZeny = 0 : CountSmrtni = 0
        pos = -1
        For Each actPovredjeni In actProject.OzljBolPoremecaji
            If sbExtract(actPovredjeni.Datum1, ".", 2, False) = GIGodina Then
                If actPovredjeni.Muski Then CountMuskarci = CountMuskarci + 1 Else CountZeny = CountZeny + 1
                ' Val gives 0 for empty or non-numeric text, so such records are not counted as
                ' fatal.
                If Val(actPovredjeni.KolJeOsoPogNaMjeRadaOdnUmrNaPutuDoZdrUstanove) > 0 Then CountSmrtni = CountSmrtni + 1
                ' pos restarts for each record, so an entry's running position is its fixed
                ' counter slot. If PrirodaOzljede has 10 entries, the first DioTijelaOzljede entry
                ' uses slot 10, which ends up in array(24).
                pos = -1
                stvPrOzljede = ""
                With actDataBase
                    stvPrOzljede = Strings.bvbExtract(actPovredjeni.PriOzljede, "*", True)
                    ' A list that is Nothing adds no positions, which moves every later list's
                    ' slots down.
                    If Not .PrirodaOzljede Is Nothing Then
                        For Each actOzljeda In .PrirodaOzljede
                            pos = pos + 1
                            If actOzljeda.OzljedaID = stvPrOzljede Then arrPrirodaOzljede(pos) = arrPrirodaOzljede(pos) + 1
                        Next
                    End If
                    stvPrOzljede = Strings.bvbExtract(actPovredjeni.OzlDioTijela, "*", True)
                    If Not .DioTijelaOzljede Is Nothing Then
                        For Each actOzljeda In .DioTijelaOzljede
                            pos = pos + 1
                            If actOzljeda.OzljedaID = stvPrOzljede Then arrPrirodaOzljede(pos) = arrPrirodaOzljede(pos) + 1
                        Next
                    End If
                    stvPrOzljede = Strings.bvbExtract(actPovredjeni.IzvOzljede, "*", True)
                    If Not .IzvorOzljede Is Nothing Then
                        For Each actOzljeda In .IzvorOzljede
                            pos = pos + 1
                            If actOzljeda.OzljedaID = stvPrOzljede Then arrPrirodaOzljede(pos) = arrPrirodaOzljede(pos) + 1
                        Next
                    End If
                    stvPrOzljede = Strings.bvbExtract(actPovredjeni.NacNasOzljede, "*", True)
                    If Not .NacinOzljede Is Nothing Then
                        For Each actOzljeda In .NacinOzljede
                            pos = pos + 1
                            If actOzljeda.OzljedaID = stvPrOzljede Then arrPrirodaOzljede(pos) = arrPrirodaOzljede(pos) + 1
                        Next
                    End If
                    stvPrOzljede = Strings.bvbExtract(actPovredjeni.UzrOzljede, "*", True)
                    If Not .UzrokOzljede Is Nothing Then
                        For Each actOzljeda In .UzrokOzljede
                            pos = pos + 1
                            If actOzljeda.OzljedaID = stvPrOzljede Then arrPrirodaOzljede(pos) = arrPrirodaOzljede(pos) + 1
                        Next
                    End If
                End With
            End If
        Next
        ' Counter k is written to array(k + 14), which covers indexes 14 to 177; a zero is written
        ' as an empty string so its cell stays blank.
        pos = -1
        For Each idx In arrPrirodaOzljede
            pos = pos + 1
            If idx > 0 Then
                array(pos + 14) = idx.ToString
            Else
                array(pos + 14) = ""
            End If
        Next
        array(6) = CountMuskarci.ToString
        array(7) = CountZeny.ToString
        array(8) = CountSmrtni.ToString

        Return array

ErrorHandler:
        ' Execution resumes at the statement after any failing one, so the function still returns
        ' the array with that step skipped.
        Resume Next
    End Function

    Public Sub CreateGIO()
        On Error GoTo ErrorHandler

        Call AppIsBusy(Windows.Forms.Cursors.WaitCursor)

        ' A new Word instance always replaces mswApp here, whatever was there before.
        mswApp = VB.CreateObject("Word.Application")

        With mswApp
            .Visible = True
            .Documents.Add(ReportTemplatesPath & "GIO.dot")
            Call FillReportData(GodIzvOzljede())
            .Run("DelParagraphs", "DelParagraph")
            .Run("FinalizeReplacement")
        End With
        Call AppIsBusy(Windows.Forms.Cursors.Default)
        Exit Sub

ErrorHandler:
        MsgBox(Err.Description)
        Call AppIsBusy(Windows.Forms.Cursors.Default)
    End Sub


End Module
