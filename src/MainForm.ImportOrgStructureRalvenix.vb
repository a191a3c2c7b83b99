' Imports an organisational hierarchy from an Excel workbook through late-bound COM automation.
' Each sheet is read from row 2 down to the first row whose column A is empty. Each row can yield
' up to eleven nested units, each named by a pair of adjacent cells. The routine builds
' slash-separated paths level by level and hands each path to DodOrgUnit with one concatenated
' number per row. FillExplorer runs after every sheet, and the thread culture is switched to en-US
' for the whole workbook session and restored at the end.
Option Compare Text
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Security
Imports System.Windows



Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every sheet of the chosen workbook. Each row becomes a chain of parent and child
    ''' paths, and every level present in the row is registered with the same row number string.
    ''' </summary>
    Private Sub UciOrgStrukturuRalvenix()
        ' A failing COM call or cell conversion does not stop the import; execution carries on at
        ' the following statement.
        On Error Resume Next
        Application.DoEvents()
        Dim sFileName As String = OpenExcelDialog()
        ' An empty file name ends the routine before Excel is started, so nothing needs to be
        ' cleaned up.
        If sFileName = "" Then Exit Sub
        Dim xlApp As Object
        Dim xlWorkBook As Object
        Dim xlWorkSheet As Object
        xlApp = CreateObject("Excel.Application")
        With xlApp
            .Visible = True
            .UserControl = True

            Dim thisCulture As CultureInfo = Thread.CurrentThread.CurrentCulture
            ' The caller's culture is kept in thisCulture so it can be put back after all sheets
            ' have been processed; the workbook is opened and read under en-US.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

            xlWorkBook = .Workbooks.Open(sFileName)

            ' The wait cursor stays until the matching AppIsBusy call with the default cursor
            ' after Excel quits.
            Call AppIsBusy(Cursors.WaitCursor)
            ' Every column read below is an offset from this base of column B. Level n takes its
            ' code from column base+2n-1 and its name from base+2n, so level 1 uses C/D and level
            ' 11 uses W/X.
            Dim iZapisKolona As Integer = 2
            Dim iZapisRed As Integer = 2
            Dim sBrojOrg As String
            Dim BrojOrgNiv1, BrojOrgNiv2, BrojOrgNiv3, BrojOrgNiv4, BrojOrgNiv5, BrojOrgNiv6, BrojOrgNiv7, BrojOrgNiv8, BrojOrgNiv9, BrojOrgNiv10, BrojOrgNiv11 As String
            Dim sNazivOrgu As String
            For Each xlWorkSheet In xlWorkBook.Sheets
                Application.DoEvents()
                ' Row 1 of each sheet is skipped, and each sheet starts again at row 2.
                iZapisRed = 2

                ' Column A only decides whether the loop goes on; an empty cell reads as an empty
                ' string, so the first blank A cell ends that sheet.
                Dim txtPodaci As String = xlWorkSheet.Cells(iZapisRed, 1).Value
                Do While txtPodaci <> ""
                    ' Column B acts only as a gate. A row whose B cell is empty is skipped but
                    ' does not end the sheet.
                    Dim xlSheet = xlWorkSheet.Cells(iZapisRed, iZapisKolona)

                    'KORAK 1 
                    If xlSheet.Value <> "" Then
                        lblOrgUnit.Text = "Učitavam organizacijsku strukturu broj: " & iZapisRed.ToString
                        Application.DoEvents()
                        'Korak 1 
                        sBrojOrg = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 1).Value & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 3).Value & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 5).Value & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 7).Value & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 9).Value
                        With Me.fgExplorer
                            sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 1).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 2).Value
                            ' Level 1 gets a leading slash, so with C=10 and D=Uprava its path is
                            ' "/10 Uprava".
                            sNazivOrgu = "/" & sNazivOrgu
                            DodOrgUnit(sNazivOrgu, sBrojOrg)
                        End With
                        ' Each BrojOrgNiv variable keeps the full path of its level so the next
                        ' level can be appended to it.
                        BrojOrgNiv1 = sNazivOrgu

                        ' A level is processed only when its code cell is non-empty, and each
                        ' deeper level is nested inside the previous one. An empty code therefore
                        ' stops the row even if later columns hold values.
                        If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 3).Value <> "" Then
                            With Me.fgExplorer
                                sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 3).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 4).Value
                                ' With E=20 and F=Nabava this gives "/10 Uprava/20 Nabava". A
                                ' parent path is passed to DodOrgUnit again for every row that
                                ' repeats it.
                                sNazivOrgu = BrojOrgNiv1 & "/" & sNazivOrgu
                                DodOrgUnit(sNazivOrgu, sBrojOrg)
                            End With
                            BrojOrgNiv2 = sNazivOrgu

                            'KORAK 3 Ako postoji treći dio podataka  
                            If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 5).Value <> "" Then
                                With Me.fgExplorer
                                    sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 5).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 6).Value
                                    sNazivOrgu = BrojOrgNiv2 & "/" & sNazivOrgu
                                    DodOrgUnit(sNazivOrgu, sBrojOrg)
                                End With
                                BrojOrgNiv3 = sNazivOrgu

                                'KORAK 4 Ako postoji cetvrti dio podataka
                                If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 7).Value <> "" Then
                                    With Me.fgExplorer
                                        sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 7).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 8).Value
                                        sNazivOrgu = BrojOrgNiv3 & "/" & sNazivOrgu
                                        DodOrgUnit(sNazivOrgu, sBrojOrg)
                                    End With
                                    BrojOrgNiv4 = sNazivOrgu

                                    'KORAK 5 Ako postoji peti dio podataka   
                                    If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 9).Value <> "" Then
                                        With Me.fgExplorer
                                            sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 9).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 10).Value
                                            sNazivOrgu = BrojOrgNiv4 & "/" & sNazivOrgu
                                            DodOrgUnit(sNazivOrgu, sBrojOrg)
                                        End With
                                        BrojOrgNiv5 = sNazivOrgu

                                        'KORAK 6 Ako postoji šesti dio podataka 
                                        If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 11).Value <> "" Then
                                            With Me.fgExplorer
                                                sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 11).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 12).Value
                                                sNazivOrgu = BrojOrgNiv5 & "/" & sNazivOrgu
                                                DodOrgUnit(sNazivOrgu, sBrojOrg)
                                            End With
                                            BrojOrgNiv6 = sNazivOrgu

                                            'KORAK 7 AKo postoji sedmi dio podataka 
                                            If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 13).Value <> "" Then
                                                With Me.fgExplorer
                                                    sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 13).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 14).Value
                                                    sNazivOrgu = BrojOrgNiv6 & "/" & sNazivOrgu
                                                    DodOrgUnit(sNazivOrgu, sBrojOrg)
                                                End With
                                                BrojOrgNiv7 = sNazivOrgu

                                                'KORAK 8 Ako postoji osmi dio podataka 
                                                If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 15).Value <> "" Then
                                                    With Me.fgExplorer
                                                        sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 15).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 16).Value
                                                        sNazivOrgu = BrojOrgNiv7 & "/" & sNazivOrgu
                                                        DodOrgUnit(sNazivOrgu, sBrojOrg)
                                                    End With
                                                    BrojOrgNiv8 = sNazivOrgu

                                                    'KORAK 9 Ako postoji deveti dio podataka 
                                                    If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 17).Value <> "" Then
                                                        With Me.fgExplorer
                                                            sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 17).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 18).Value
                                                            sNazivOrgu = BrojOrgNiv8 & "/" & sNazivOrgu
                                                            DodOrgUnit(sNazivOrgu, sBrojOrg)
                                                        End With
                                                        BrojOrgNiv9 = sNazivOrgu

                                                        'KORAK 10 Ako postoji deseti dio podataka 
                                                        If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 19).Value <> "" Then
                                                            With Me.fgExplorer
                                                                sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 19).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 20).Value
                                                                sNazivOrgu = BrojOrgNiv9 & "/" & sNazivOrgu
                                                                DodOrgUnit(sNazivOrgu, sBrojOrg)
                                                            End With
                                                            BrojOrgNiv10 = sNazivOrgu

                                                            'KORAK 11 Ako postoji jedanaesti dio podataka 
                                                            If xlWorkSheet.Cells(iZapisRed, iZapisKolona + 21).Value <> "" Then
                                                                With Me.fgExplorer
                                                                    sNazivOrgu = xlWorkSheet.Cells(iZapisRed, iZapisKolona + 21).Value & " " & xlWorkSheet.Cells(iZapisRed, iZapisKolona + 22).Value
                                                                    sNazivOrgu = BrojOrgNiv10 & "/" & sNazivOrgu
                                                                    DodOrgUnit(sNazivOrgu, sBrojOrg)
                                                                End With
                                                                BrojOrgNiv11 = sNazivOrgu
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

                    ' The row advances whether or not column B was filled, so skipped rows still
                    ' move the scan forward.
                    iZapisRed = iZapisRed + 1
                    iZapisKolona = 2
                    ' Column A of the new row is read before the loop condition is tested again.
                    txtPodaci = xlWorkSheet.Cells(iZapisRed, 1).Value
                    Application.DoEvents()
                Loop
                ' Runs once per sheet after all of its rows have been passed to DodOrgUnit, so the
                ' explorer is refreshed sheet by sheet rather than row by row.
                FillExplorer()

            Next

            ' The saved culture is restored only after the last sheet and before Excel is closed.
            Thread.CurrentThread.CurrentCulture = thisCulture
            .Quit()
            ' Resets the label that showed the current row number during the import.
            lblOrgUnit.Text = "Organizacijska jedinica:"
            Call AppIsBusy(Cursors.Default)
        End With
    End Sub

End Class
