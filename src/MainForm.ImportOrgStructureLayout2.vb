' Opens an Excel workbook picked through OpenExcelDialog and reads each sheet row by row. Each
' row's cells, from column A rightward, are joined into slash-separated paths, and each path is
' passed to DodOrgUnit. FillExplorer runs after each sheet is read. The thread culture is switched
' to en-US while Excel is used, then restored, and the busy cursor is set and reset around the
' work.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region "Upload org units from Excel to Explorer"
#Region "One time upload - 270803 - NEVER USED"
	Private Sub miPodUciOrgStrukturu2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciOrgStrukturu2.Click
		' With On Error Resume Next, a failing statement is skipped and execution carries on, so
		' the culture and cursor restore steps near the end are still reached.
		On Error Resume Next
		
		System.Windows.Forms.Application.DoEvents()
		
		Dim xl, xlBook, xlSheet As Object
		Dim xlRow As Integer
		Dim ctrValue As String
		Dim xlColumn As Integer
		Dim XlFilePath As String
		Dim thread As String
		Dim Unit As String
		Dim oldCulture As System.Globalization.CultureInfo
		
		XlFilePath = OpenExcelDialog
		
		' Returning here, before Excel is started, means cancelling the dialog leaves no Excel
		' instance behind.
		If XlFilePath = "" Then Exit Sub
		
		xl = CreateObject("Excel.Application")
		' Visible and UserControl set to True leave Excel open on screen after the reference is
		' dropped at the end.
		xl.Visible = True
		xl.UserControl = True
		' The current culture is saved so it can be put back once all sheets are read.
		oldCulture = System.Threading.Thread.CurrentThread.CurrentCulture
		System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
		xlBook = xl.Workbooks.Open(XlFilePath)
		
		' Set the busy cursor & message
		AppIsBusy(Cursors.WaitCursor)
		
		' xlColumn stays 1, so offsets +1 through +10 cover columns A to K, giving at most eleven
		' levels per row.
		xlColumn = 1
		For Each xlSheet In xlBook.Sheets
			System.Windows.Forms.Application.DoEvents()
			xlRow = 1
			
			' Reading stops at the first row whose column A is empty, so later rows on that sheet
			' are never read.
			ctrValue = xlSheet.Cells(xlRow, 1).Value
			Do While ctrValue <> ""
				' For a row "Sales", "North", "Team1", "", the calls get "/Sales", then
				' "/Sales/North", then "/Sales/North/Team1". Nesting stops at the first empty
				' cell, so cells to its right are ignored.
				If xlSheet.Cells(xlRow, xlColumn).Value <> "" Then
					
					With fgExplorer
						thread = xlSheet.Cells(xlRow, xlColumn).Value
						thread = "/" & thread
						DodOrgUnit((thread))
					End With
					
					' USERS: Unit /Unit /Unit
					
					Unit = (thread)
					
					' Unit holds the path built so far, and each deeper level appends "/" plus its
					' cell to it.
					If xlSheet.Cells(xlRow, xlColumn + 1).Value <> "" Then
						With fgExplorer
							thread = xlSheet.Cells(xlRow, xlColumn + 1).Value
							thread = Unit & "/" & thread
							DodOrgUnit((thread))
						End With
						
						Unit = (thread)
						If xlSheet.Cells(xlRow, xlColumn + 2).Value <> "" Then
							With fgExplorer
								thread = xlSheet.Cells(xlRow, xlColumn + 2).Value
								thread = Unit & "/" & thread
								DodOrgUnit((thread))
							End With
							
							Unit = (thread)
							If xlSheet.Cells(xlRow, xlColumn + 3).Value <> "" Then
								With fgExplorer
									thread = xlSheet.Cells(xlRow, xlColumn + 3).Value
									thread = Unit & "/" & thread
									DodOrgUnit((thread))
								End With
								
								Unit = (thread)
								If xlSheet.Cells(xlRow, xlColumn + 4).Value <> "" Then
									With fgExplorer
										thread = xlSheet.Cells(xlRow, xlColumn + 4).Value
										thread = Unit & "/" & thread
										DodOrgUnit((thread))
									End With
									
									Unit = (thread)
									If xlSheet.Cells(xlRow, xlColumn + 5).Value <> "" Then
										With fgExplorer
											thread = xlSheet.Cells(xlRow, xlColumn + 5).Value
											thread = Unit & "/" & thread
											DodOrgUnit((thread))
										End With
										
										Unit = (thread)
										If xlSheet.Cells(xlRow, xlColumn + 6).Value <> "" Then
											With fgExplorer
												thread = xlSheet.Cells(xlRow, xlColumn + 6).Value
												thread = Unit & "/" & thread
												DodOrgUnit((thread))
											End With
											
											Unit = (thread)
											If xlSheet.Cells(xlRow, xlColumn + 7).Value <> "" Then
												With fgExplorer
													thread = xlSheet.Cells(xlRow, xlColumn + 7).Value
													thread = Unit & "/" & thread
													DodOrgUnit((thread))
												End With
												
												Unit = (thread)
												If xlSheet.Cells(xlRow, xlColumn + 8).Value <> "" Then
													With fgExplorer
														thread = xlSheet.Cells(xlRow, xlColumn + 8).Value
														thread = Unit & "/" & thread
														DodOrgUnit((thread))
													End With
													
													Unit = (thread)
													If xlSheet.Cells(xlRow, xlColumn + 9).Value <> "" Then
														With fgExplorer
															thread = xlSheet.Cells(xlRow, xlColumn + 9).Value
															thread = Unit & "/" & thread
															DodOrgUnit((thread))
														End With
														
														Unit = (thread)
														
														' Column K is the deepest level read, and Unit set
														' after it is not used again for this row.
														If xlSheet.Cells(xlRow, xlColumn + 10).Value <> "" Then
															With fgExplorer
																thread = xlSheet.Cells(xlRow, xlColumn + 10).Value
																thread = Unit & "/" & thread
																DodOrgUnit((thread))
															End With
															
															Unit = (thread)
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
				
				' Column A of the next row is read again so the Do While test can end the sheet.
				xlRow = xlRow + 1
				xlColumn = 1
				ctrValue = xlSheet.Cells(xlRow, 1).Value
				
				' DoEvents lets the form repaint and handle input between rows.
				System.Windows.Forms.Application.DoEvents()
			Loop 
			' FillExplorer runs once per sheet, after all of that sheet's paths have been added.
			FillExplorer()
		Next xlSheet
		
		System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
		
		' Reset the cursor
		AppIsBusy(System.Windows.Forms.Cursors.Default)
		
		' Only the reference is released; the workbook and Excel are not closed here.
		xl = Nothing
	End Sub
#End Region
#End Region
End Class
