' Imports an organisational structure from an Excel workbook the user picks, one path per row
' level. Each sheet is read row by row from the top until column 1 is empty. Within a row, columns
' 1 to 11 are joined left to right into slash-separated paths, and DodOrgUnit receives every
' prefix in turn. FillExplorer runs after each sheet. The thread culture is switched to en-US for
' the whole Excel session and restored before Excel quits.
Option Compare Text

Imports System.Threading
Imports System.Globalization

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

    Private Sub UciOrgStrukturu()
        ' Any failing statement, including COM calls, is skipped and execution continues, so the
        ' culture restore and Excel quit below still run after a failure.
        On Error Resume Next
        Application.DoEvents()

	    Dim objExcel As Object
	    Dim objWorkBook As Object
        Dim objWorkSheet As Object

        Dim lngX As Integer
        Dim strOrg As String
        Dim lngY As Integer
	    Dim Path As String
	
	    Path = OpenExcelDialog()
	    ' An empty path ends the import before Excel is started.
	    If Path = "" Then Exit Sub
	
	    objExcel = CreateObject("Excel.Application")
	
	    objExcel.Visible = True
	    objExcel.UserControl = True
	
        ' Set current culture to 'en-US'
        Dim previousCultureInfo As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' The previous culture is kept so it can be restored once all sheets are read.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

        objWorkBook = objExcel.Workbooks.Open(Path)

        Dim OU001 As String
        Dim OU002 As String
        Dim OU003 As String
        Dim OU004 As String
        Dim OU005 As String
        Dim OU006 As String
        Dim OU007 As String
        Dim OU008 As String
        Dim OU009 As String
        Dim OU010 As String
        Dim OU011 As String
        Dim NOrg As String
	
	    AppIsBusy(Cursors.WaitCursor)
	    ' lngY stays 1, so the levels are always columns 1 to 11.
	    lngY = 1
	
	    For Each objWorkSheet In objWorkBook.Sheets
		    lngX = 1
            System.Windows.Forms.Application.DoEvents()
		    ' Column 1 decides whether a row is read at all; the first empty cell there ends the
		    ' sheet, even if rows below it are filled.
		    NOrg = objWorkSheet.Cells(lngX, 1).Value
		    Do While Not NOrg = ""
			    ' Example: A="Sales", B="North", C empty gives "/Sales" then "/Sales/North". Rows
			    ' sharing a parent pass that parent path to DodOrgUnit again.
			    If objWorkSheet.Cells(lngX, lngY).Value <> "" Then
				    strOrg = objWorkSheet.Cells(lngX, lngY).Value
                    strOrg = "/" & strOrg
                    DodOrgUnit(strOrg)
				    OU001 = strOrg
				    ' A level is read only when every level to its left was non-empty, so a gap in
				    ' a row ends that row.
				    If objWorkSheet.Cells(lngX, lngY + 1).Value <> "" Then
					    strOrg = objWorkSheet.Cells(lngX, lngY + 1).Value
                        strOrg = OU001 & "/" & strOrg
                        DodOrgUnit(strOrg)
					    OU002 = strOrg
					    If objWorkSheet.Cells(lngX, lngY + 2).Value <> "" Then
						    strOrg = objWorkSheet.Cells(lngX, lngY + 2).Value
                            strOrg = OU002 & "/" & strOrg
                            DodOrgUnit(strOrg)
						    OU003 = strOrg
						    If objWorkSheet.Cells(lngX, lngY + 3).Value <> "" Then
							    strOrg = objWorkSheet.Cells(lngX, lngY + 3).Value
                                strOrg = OU003 & "/" & strOrg
                                DodOrgUnit(strOrg)
							    OU004 = strOrg
							    If objWorkSheet.Cells(lngX, lngY + 4).Value <> "" Then
								    strOrg = objWorkSheet.Cells(lngX, lngY + 4).Value
                                    strOrg = OU004 & "/" & strOrg
                                    DodOrgUnit(strOrg)
								    OU005 = strOrg
								    If objWorkSheet.Cells(lngX, lngY + 5).Value <> "" Then
									    strOrg = objWorkSheet.Cells(lngX, lngY + 5).Value
                                        strOrg = OU005 & "/" & strOrg
                                        DodOrgUnit(strOrg)
									    OU006 = strOrg
									    If objWorkSheet.Cells(lngX, lngY + 6).Value <> "" Then
										    strOrg = objWorkSheet.Cells(lngX, lngY + 6).Value
                                            strOrg = OU006 & "/" & strOrg
                                            DodOrgUnit(strOrg)
										    OU007 = strOrg
										    If objWorkSheet.Cells(lngX, lngY + 7).Value <> "" Then
											    strOrg = objWorkSheet.Cells(lngX, lngY + 7).Value
                                                strOrg = OU007 & "/" & strOrg
                                                DodOrgUnit(strOrg)
											    OU008 = strOrg
											    If objWorkSheet.Cells(lngX, lngY + 8).Value <> "" Then
												    strOrg = objWorkSheet.Cells(lngX, lngY + 8).Value
                                                    strOrg = OU008 & "/" & strOrg
                                                    DodOrgUnit(strOrg)
												    OU009 = strOrg
												    If objWorkSheet.Cells(lngX, lngY + 9).Value <> "" Then
													    strOrg = objWorkSheet.Cells(lngX, lngY + 9).Value
                                                        strOrg = OU009 & "/" & strOrg
                                                        DodOrgUnit(strOrg)
													    OU010 = strOrg
													    ' Column 11 is the deepest level; cells further
													    ' right are ignored.
													    If objWorkSheet.Cells(lngX, lngY + 10).Value <> "" Then
														    strOrg = objWorkSheet.Cells(lngX, lngY + 10).Value
                                                            strOrg = OU010 & "/" & strOrg
                                                            DodOrgUnit(strOrg)
														    OU011 = strOrg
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
			    lngX = lngX + 1
			    lngY = 1
			    NOrg = objWorkSheet.Cells(lngX, 1).Value
                System.Windows.Forms.Application.DoEvents()
		    Loop
	        ' The explorer is refilled once per sheet, after all its rows have been added.
	        FillExplorer()
	    Next

        Thread.CurrentThread.CurrentCulture = previousCultureInfo

	    ' Excel is quit after every sheet has been processed.
	    objExcel.Quit
	    ' Restores the cursor that was set to wait before the sheets were read.
	    AppIsBusy(Cursors.Default)
    End Sub

End Class
