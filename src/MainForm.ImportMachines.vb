' Imports machines and their inspection data into the active project's machine list from an Excel
' workbook the user picks, driving Excel through late-bound COM. Each sheet is read in one of two
' ways, chosen by whether cell A3 starts with SEKTOR. One is a flat list starting at row 4. The
' other is a sector layout, where text in column 1 sets the sector and place stamped on the
' machine rows below it. Both ways add to the shared count krow_vt, tag each machine with sOrgUnit
' and set IsChanged.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography


Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The Finally block undoes the culture switch, the wait cursor and the Excel instance, so an
	''' error while opening or reading the workbook still quits Excel and restores the caller's
	''' state.
	''' </summary>
	Private Sub UciPodOStrojevima()
		System.Windows.Forms.Application.DoEvents()
		Dim XLS_F As String
		XLS_F = OpenExcelDialog()
		' An empty path ends the import before Excel is started, so nothing is added or changed.
		If XLS_F = "" Then Exit Sub
		Dim excel As Object
		excel = CreateObject("Excel.Application")
		With excel
			.Visible = True
			.UserControl = True
			
			Dim Workbook As Object
			Dim worksheet As Object
			Dim currentCulture As System.Globalization.CultureInfo
			' The caller's culture is saved here and put back when the import ends, also after an
			' error.
			currentCulture = System.Threading.Thread.CurrentThread.CurrentCulture
			' Replace "en-US" with your locale, as necessary.
			System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
			Try
			Workbook = .Workbooks.Open(XLS_F)
			modRALLETIA.AppIsBusy(Cursors.WaitCursor)
			Dim krow As Integer
			Dim krow_vt As Integer
			Dim kk As Integer
			krow_vt = 0
			kk = 0
			' krow_vt is never reset between sheets, so the final message counts the machines from
			' all sheets together.
			For Each worksheet In Workbook.Sheets
				' Each sheet's header test reads row 3.
				krow = 3
				' DoEvents lets the form repaint and handle input during the import, so the form's
				' other handlers can run in the middle of it.
				System.Windows.Forms.Application.DoEvents()
				Dim naziv As String
				Dim tr As String
				Dim tmp As String
				tr = worksheet.Cells(krow, 1).Value
				' With Option Compare Text, this matches "Sektor 1" as well as "SEKTOR 1". An
				' empty A3 reads as Nothing, which does not match, so that sheet takes the flat
				' path.
				If Not tr Like "SEKTOR*" Then
					krow = 4
					naziv = worksheet.Cells(krow, 2).Value
					' An empty cell comes back as Nothing, which equals "". With names in rows 4
					' to 9, the loop adds six machines and stops at row 10.
					Do While naziv <> ""
						With modRALLETIA.actProject.StrIUreSPovOpasnostima
							Dim stroj As New clsStrojIUreSPovOpasnostima
							stroj.OrgJedinica = sOrgUnit
							' The provisional number is Count + 1 when AddItem runs, e.g. "5" with
							' four machines already held. Right after the add, it is overwritten
							' from the sheet.
							stroj.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
							.AddItem(stroj)
							IsChanged = True
							stroj.StvEviBroj = worksheet.Cells(krow, 7).Value
							stroj.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
							stroj.Proizvodac1 = worksheet.Cells(krow, 3).Value
							stroj.Tip = worksheet.Cells(krow, 4).Value
							stroj.TvoBroj1 = worksheet.Cells(krow, 5).Value
							' Every flat-layout machine gets a new inspection list with exactly
							' one entry, even when column 6 is empty.
							stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
							Dim pod As New clsStrIUreSPovOpaIspitivanje
							pod.Opis1 = worksheet.Cells(krow, 6).Value
							stroj.PodOIspitivanju.Add(pod)
						End With
						
						krow = krow + 1
						krow_vt = krow_vt + 1
						naziv = worksheet.Cells(krow, 2).Value
						System.Windows.Forms.Application.DoEvents()
					Loop
				Else
					' Row 3 names the first sector.
					tmp = "/" & tr
					Dim tmp2 As String
					tmp2 = ""
					' Scanning starts at row 4 with no place set yet, since tmp2 is empty.
					krow = krow + 1
					tr = worksheet.Cells(krow, 1).Value
					' The only exit is the Exit Do below, reached after four consecutive rows with
					' both column 1 and column 2 empty. Machine rows leave column 1 empty, so the
					' scan goes on past any number of them.
					Do
						' Sector rows map Tip from column 5, TvoBroj1 from 4 and StvEviBroj from
						' 8, unlike the flat layout. The same import is written five times, so a
						' column change has to be made in every copy.
						If tr = "" Then
							If worksheet.Cells(krow, 2).Value <> "" Then
								With modRALLETIA.actProject.StrIUreSPovOpasnostima
									Dim stroj As New clsStrojIUreSPovOpasnostima
									stroj.OrgJedinica = sOrgUnit
									stroj.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
									.AddItem(stroj)
									IsChanged = True
									stroj.StvEviBroj = worksheet.Cells(krow, 8).Value
									stroj.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
									stroj.Proizvodac1 = worksheet.Cells(krow, 3).Value
									stroj.Tip = worksheet.Cells(krow, 5).Value
									stroj.TvoBroj1 = worksheet.Cells(krow, 4).Value
									stroj.InvBroj1 = worksheet.Cells(krow, 6).Value
									' tmp2 keeps the sector prefix it was built with, so after a
									' new SEKTOR row it can still hold the old sector's path. The
									' sbExtract comparison of the two paths decides whether tmp2
									' or the bare sector path tmp is stored.
									If modStrings.sbExtract(tmp2, "/", 1, 2) = modStrings.sbExtract(tmp, "/", 1, False) Then stroj.SmjStrUredaja1 = tmp2 Else stroj.SmjStrUredaja1 = tmp
									stroj.DatStaUPogon = worksheet.Cells(krow, 9).Value
									' CStr turns an empty cell into "". Without text in column 11,
									' no inspection entry is made and PodOIspitivanju stays as the
									' new machine holds it.
									If CStr(worksheet.Cells(krow, 11).Value) <> "" Then
										stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
										Dim pod As New clsStrIUreSPovOpaIspitivanje
										pod.Opis1 = worksheet.Cells(krow, 11).Value
										' Column 10 "A-17" and column 11 "ok" give "A-17, ok".
										' Column 11 also goes alone into Opis1.
										pod.BrojIDatIzdIspOIspitivanju1 = worksheet.Cells(krow, 10).Value & ", " & worksheet.Cells(krow, 11).Value
										pod.DatPonIspitivanja1 = worksheet.Cells(krow, 12).Value
										stroj.PodOIspitivanju.Add(pod)
									End If
								End With
								krow_vt = krow_vt + 1
							End If
							
							' If this next row has text in column 1, the nested Ifs fall through
							' to the sector and place handling below.
							krow = krow + 1
							tr = worksheet.Cells(krow, 1).Value
							If tr = "" Then
								If worksheet.Cells(krow, 2).Value <> "" Then
									With modRALLETIA.actProject.StrIUreSPovOpasnostima
										Dim stroj As New clsStrojIUreSPovOpasnostima
										stroj.OrgJedinica = sOrgUnit
										stroj.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
										.AddItem(stroj)
										IsChanged = True
										stroj.StvEviBroj = worksheet.Cells(krow, 8).Value
										stroj.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
										stroj.Proizvodac1 = worksheet.Cells(krow, 3).Value
										stroj.Tip = worksheet.Cells(krow, 5).Value
										stroj.TvoBroj1 = worksheet.Cells(krow, 4).Value
										stroj.InvBroj1 = worksheet.Cells(krow, 6).Value
										If modStrings.sbExtract(tmp2, "/", 1, 2) = modStrings.sbExtract(tmp, "/", 1, False) Then stroj.SmjStrUredaja1 = tmp2 Else stroj.SmjStrUredaja1 = tmp
										stroj.DatStaUPogon = worksheet.Cells(krow, 9).Value
										If CStr(worksheet.Cells(krow, 11).Value) <> "" Then
											stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
											Dim pod As New clsStrIUreSPovOpaIspitivanje
											pod.Opis1 = worksheet.Cells(krow, 11).Value
											pod.BrojIDatIzdIspOIspitivanju1 = worksheet.Cells(krow, 10).Value & ", " & worksheet.Cells(krow, 11).Value
											pod.DatPonIspitivanja1 = worksheet.Cells(krow, 12).Value
											stroj.PodOIspitivanju.Add(pod)
										End If
									End With
									krow_vt = krow_vt + 1
								End If
								
								krow = krow + 1
								tr = worksheet.Cells(krow, 1).Value
								If tr = "" Then
									If worksheet.Cells(krow, 2).Value <> "" Then
										With modRALLETIA.actProject.StrIUreSPovOpasnostima
											Dim stroj As New clsStrojIUreSPovOpasnostima
											stroj.OrgJedinica = sOrgUnit
											stroj.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
											.AddItem(stroj)
											IsChanged = True
											stroj.StvEviBroj = worksheet.Cells(krow, 8).Value
											stroj.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
											stroj.Proizvodac1 = worksheet.Cells(krow, 3).Value
											stroj.Tip = worksheet.Cells(krow, 5).Value
											stroj.TvoBroj1 = worksheet.Cells(krow, 4).Value
											stroj.InvBroj1 = worksheet.Cells(krow, 6).Value
											If modStrings.sbExtract(tmp2, "/", 1, 2) = modStrings.sbExtract(tmp, "/", 1, False) Then stroj.SmjStrUredaja1 = tmp2 Else stroj.SmjStrUredaja1 = tmp
											stroj.DatStaUPogon = worksheet.Cells(krow, 9).Value
											If CStr(worksheet.Cells(krow, 11).Value) <> "" Then
												stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
												Dim pod As New clsStrIUreSPovOpaIspitivanje
												pod.Opis1 = worksheet.Cells(krow, 11).Value
												pod.BrojIDatIzdIspOIspitivanju1 = worksheet.Cells(krow, 10).Value & ", " & worksheet.Cells(krow, 11).Value
												pod.DatPonIspitivanja1 = worksheet.Cells(krow, 12).Value
												stroj.PodOIspitivanju.Add(pod)
											End If
										End With
										krow_vt = krow_vt + 1
									End If
									
									krow = krow + 1
									tr = worksheet.Cells(krow, 1).Value
									If tr = "" Then
										If worksheet.Cells(krow, 2).Value <> "" Then
											With modRALLETIA.actProject.StrIUreSPovOpasnostima
												Dim stroj As New clsStrojIUreSPovOpasnostima
												stroj.OrgJedinica = sOrgUnit
												stroj.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
												.AddItem(stroj)
												IsChanged = True
												stroj.StvEviBroj = worksheet.Cells(krow, 8).Value
												stroj.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
												stroj.Proizvodac1 = worksheet.Cells(krow, 3).Value
												stroj.Tip = worksheet.Cells(krow, 5).Value
												stroj.TvoBroj1 = worksheet.Cells(krow, 4).Value
												stroj.InvBroj1 = worksheet.Cells(krow, 6).Value
												If modStrings.sbExtract(tmp2, "/", 1, 2) = modStrings.sbExtract(tmp, "/", 1, False) Then stroj.SmjStrUredaja1 = tmp2 Else stroj.SmjStrUredaja1 = tmp
												stroj.DatStaUPogon = worksheet.Cells(krow, 9).Value
												If CStr(worksheet.Cells(krow, 11).Value) <> "" Then
													stroj.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
													Dim pod As New clsStrIUreSPovOpaIspitivanje
													pod.Opis1 = worksheet.Cells(krow, 11).Value
													pod.BrojIDatIzdIspOIspitivanju1 = worksheet.Cells(krow, 10).Value & ", " & worksheet.Cells(krow, 11).Value
													pod.DatPonIspitivanja1 = worksheet.Cells(krow, 12).Value
													stroj.PodOIspitivanju.Add(pod)
												End If
											End With
											krow_vt = krow_vt + 1
										End If
										' Only the four rows of this block, krow - 3 to krow, are
										' tested. Take a machine in row 10, blanks in rows 11 to
										' 16 and a machine in row 17: neither block 10-13 nor
										' block 14-17 is fully blank, so the scan crosses six
										' blank rows.
										If worksheet.Cells(krow - 3, 2).Value & worksheet.Cells(krow - 2, 2).Value & worksheet.Cells(krow - 1, 2).Value & worksheet.Cells(krow, 2).Value = "" Then Exit Do
										krow = krow + 1
										tr = worksheet.Cells(krow, 1).Value
										' Continue Do skips the column-1 handling below, which
										' needs text in tr. A new block of four then starts at the
										' row just read.
										Continue Do
									End If
								End If
							End If
						End If
						
						' Text in column 1 names where the machines from here on stand: a SEKTOR row starts
						' a sector, any other text a place within it.
						If tr Like "SEKTOR*" Then tmp = "/" & tr Else tmp2 = tmp & "/" & tr
						' A row with text in column 1 is also imported as a machine when column 2
						' has a name. It is stamped with the sector or place that this same row
						' has just set.
						If worksheet.Cells(krow, 2).Value = "" Then
						Else
							With modRALLETIA.actProject.StrIUreSPovOpasnostima
								Dim stroj_vt As New clsStrojIUreSPovOpasnostima
								stroj_vt.OrgJedinica = sOrgUnit
								stroj_vt.StvEviBroj = (modRALLETIA.actProject.StrIUreSPovOpasnostima.Count + 1).ToString
								.AddItem(stroj_vt)
								IsChanged = True
								stroj_vt.StvEviBroj = worksheet.Cells(krow, 8).Value
								stroj_vt.NazStrUredaja1 = worksheet.Cells(krow, 2).Value
								stroj_vt.Proizvodac1 = worksheet.Cells(krow, 3).Value
								stroj_vt.Tip = worksheet.Cells(krow, 5).Value
								stroj_vt.TvoBroj1 = worksheet.Cells(krow, 4).Value
								stroj_vt.InvBroj1 = worksheet.Cells(krow, 6).Value
								If modStrings.sbExtract(tmp2, "/", 1, 2) = modStrings.sbExtract(tmp, "/", 1, False) Then stroj_vt.SmjStrUredaja1 = tmp2 Else stroj_vt.SmjStrUredaja1 = tmp
								stroj_vt.DatStaUPogon = worksheet.Cells(krow, 9).Value
								If CStr(worksheet.Cells(krow, 11).Value) <> "" Then
									stroj_vt.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
									Dim pod As New clsStrIUreSPovOpaIspitivanje
									pod.Opis1 = worksheet.Cells(krow, 11).Value
									pod.BrojIDatIzdIspOIspitivanju1 = worksheet.Cells(krow, 10).Value & ", " & worksheet.Cells(krow, 11).Value
									pod.DatPonIspitivanja1 = worksheet.Cells(krow, 12).Value
									stroj_vt.PodOIspitivanju.Add(pod)
								End If
							End With
							krow_vt = krow_vt + 1
						End If
						krow = krow + 1
						tr = worksheet.Cells(krow, 1).Value
						
						System.Windows.Forms.Application.DoEvents()
					Loop
					' The explorer is refilled once after each sector-layout sheet. Flat-layout
					' sheets do not refill it.
					FillExplorer()
				End If
			Next worksheet
			' Sheets with 3 and 5 machines give "Dodano je: 8 strojeva." The message is appended
			' only when every sheet was read without an error.
			txtInfo.AppendText("Dodano je: " & krow_vt.ToString & " strojeva." & vbNewLine)
			
			Finally
			System.Threading.Thread.CurrentThread.CurrentCulture = currentCulture
			' Quit closes the whole Excel instance created above, together with the workbook it
			' opened.
			.Quit()
			' The cursor is reset even when the error came from Workbooks.Open, before the wait
			' cursor was ever set.
			modRALLETIA.AppIsBusy(Cursors.Default)
			End Try
		End With
	End Sub
End Class
