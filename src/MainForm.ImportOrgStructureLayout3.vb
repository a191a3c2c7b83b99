' Reads a user-chosen Excel workbook through late-bound COM automation and turns each row into a
' chain of nested organisational unit paths, which are passed one by one to DodOrgUnit. Each sheet
' is scanned from its first row until a row whose first cell is empty, and the explorer view is
' rebuilt with FillExplorer after every sheet. The thread culture is switched to en-US for the
' whole Excel session and restored at the end. Option Compare Text makes the file's string
' comparisons case-insensitive.
Option Compare Text

#Region "Imports"

Imports System.Threading
Imports System.Data.SqlClient
Imports System.Globalization

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Dodavanje odeljenja uneti prek Excela"

    Private Sub miPodUciOrgStrukturu3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles miPodUciOrgStrukturu3.Click
        ' With On Error Resume Next, any failing statement, including a COM call on a cell or
        ' sheet, is skipped and execution carries on with the next statement, so the culture
        ' restore and the cursor reset at the end are still reached.
        On Error Resume Next
        Application.DoEvents()
        ' An empty path from the dialog ends the handler before Excel is started.
        Dim sPath As String = OpenExcelDialog()
        If sPath = "" Then
            Exit Sub
        End If
        Dim oXL As Object
        Dim oWB As Object
        Dim oSheet As Object
        ' Excel is late bound through CreateObject, so every member call on oXL, oWB and oSheet is
        ' resolved at run time.
        oXL = CreateObject("Excel.Application")
        With oXL
            ' The Excel window is shown and left under the user's control instead of running
            ' hidden.
            .Visible = True
            .UserControl = True
            ' The current culture is kept here so it can be put back after all sheets have been
            ' read.
            Dim currentCulture As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
            Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US") 'use American English
            oWB = .Workbooks.Open(sPath)
            ' The wait cursor stays until the final AppIsBusy call after the sheet loop.
            Call AppIsBusy(Cursors.WaitCursor)
            Dim row As Integer = 1
            ' column stays at 1 and the nested checks offset from it, so a row is read from
            ' columns 1 through 11 at most.
            Dim column As Integer = 1
            Dim strValue As String
            Dim sOU As String
            Dim sOU1 As String
            Dim sOU2 As String
            Dim sOU3 As String
            Dim sOU4 As String
            Dim sOU5 As String
            Dim sOU6 As String
            Dim sOU7 As String
            Dim sOU8 As String
            Dim sOU9 As String
            Dim sOU10 As String
            Dim sOU11 As String
            ' Each sheet is read down from its row 1 until column 1 is empty.
            For Each oSheet In oWB.Sheets
                Application.DoEvents()
                ' row is reset for each sheet so every sheet is read from its own first row.
                row = 1
                strValue = oSheet.Cells(row, 1).Value
                Do Until strValue = ""
                    ' The levels are read left to right, and the first empty cell ends the row, so
                    ' cells to the right of a gap are never read.
                    If oSheet.Cells(row, column).Value <> "" Then
                        With fgExplorer
                            sOU = oSheet.Cells(row, column).Value
                            ' Each level's path is the parent's path plus "/" and the cell text;
                            ' for example, cells Sales, East, Retail give DodOrgUnit("/Sales"),
                            ' then "/Sales/East", then "/Sales/East/Retail".
                            sOU = "/" & sOU
                            DodOrgUnit(sOU)
                        End With
                        ' sOU1 to sOU10 keep the path built so far, so each deeper level can be
                        ' appended to its parent's full path.
                        sOU1 = sOU
                        ' A parent level is passed to DodOrgUnit before its children, so in each
                        ' row a unit is always handed over before any unit nested under it.
                        If oSheet.Cells(row, column + 1).Value <> "" Then
                            With fgExplorer
                                sOU = oSheet.Cells(row, column + 1).Value
                                sOU = sOU1 & "/" & sOU
                                DodOrgUnit(sOU)
                            End With
                            sOU2 = sOU
                            If oSheet.Cells(row, column + 2).Value <> "" Then
                                With fgExplorer
                                    sOU = oSheet.Cells(row, column + 2).Value
                                    sOU = sOU2 & "/" & sOU
                                    DodOrgUnit(sOU)
                                End With
                                sOU3 = sOU
                                If oSheet.Cells(row, column + 3).Value <> "" Then
                                    With fgExplorer
                                        sOU = oSheet.Cells(row, column + 3).Value
                                        sOU = sOU3 & "/" & sOU
                                        DodOrgUnit(sOU)
                                    End With
                                    sOU4 = sOU
                                    If oSheet.Cells(row, column + 4).Value <> "" Then
                                        With fgExplorer
                                            sOU = oSheet.Cells(row, column + 4).Value
                                            sOU = sOU4 & "/" & sOU
                                            DodOrgUnit(sOU)
                                        End With
                                        sOU5 = sOU
                                        If oSheet.Cells(row, column + 5).Value <> "" Then
                                            With fgExplorer
                                                sOU = oSheet.Cells(row, column + 5).Value
                                                sOU = sOU5 & "/" & sOU
                                                DodOrgUnit(sOU)
                                            End With
                                            sOU6 = sOU
                                            If oSheet.Cells(row, column + 6).Value <> "" Then
                                                With fgExplorer
                                                    sOU = oSheet.Cells(row, column + 6).Value
                                                    sOU = sOU6 & "/" & sOU
                                                    DodOrgUnit(sOU)
                                                End With
                                                sOU7 = sOU
                                                If oSheet.Cells(row, column + 7).Value <> "" Then
                                                    With fgExplorer
                                                        sOU = oSheet.Cells(row, column + 7).Value
                                                        sOU = sOU7 & "/" & sOU
                                                        DodOrgUnit(sOU)
                                                    End With
                                                    sOU8 = sOU
                                                    If oSheet.Cells(row, column + 8).Value <> "" Then
                                                        With fgExplorer
                                                            sOU = oSheet.Cells(row, column + 8).Value
                                                            sOU = sOU8 & "/" & sOU
                                                            DodOrgUnit(sOU)
                                                        End With
                                                        sOU9 = sOU
                                                        If oSheet.Cells(row, column + 9).Value <> "" Then
                                                            With fgExplorer
                                                                sOU = oSheet.Cells(row, column + 9).Value
                                                                sOU = sOU9 & "/" & sOU
                                                                DodOrgUnit(sOU)
                                                            End With
                                                            sOU10 = sOU
                                                            ' This is the deepest level read; an eleventh-column
                                                            ' value produces a path with eleven segments.
                                                            If oSheet.Cells(row, column + 10).Value <> "" Then
                                                                With fgExplorer
                                                                    sOU = oSheet.Cells(row, column + 10).Value
                                                                    sOU = sOU10 & "/" & sOU
                                                                    DodOrgUnit(sOU)
                                                                End With
                                                                sOU11 = sOU
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The next row's first cell is read at the end of the loop body, so the Do
                    ' Until test sees it before that row is processed.
                    row += 1
                    column = 1
                    strValue = oSheet.Cells(row, 1).Value
                    Application.DoEvents()
                Loop
                ' FillExplorer runs once per sheet, after all of that sheet's rows have been
                ' passed to DodOrgUnit.
                Call FillExplorer()
            Next
            ' The culture saved before the workbook was opened is restored only after every sheet
            ' has been processed.
            Thread.CurrentThread.CurrentCulture = currentCulture
            Call AppIsBusy(Cursors.Default)
        End With
    End Sub

#End Region

End Class ' MainForm
