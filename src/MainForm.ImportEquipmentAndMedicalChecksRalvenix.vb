' Imports protective equipment and medical examinations from Excel workbooks into the loaded
' project's workers, driving Excel by late binding. Both import routines follow the same path:
' pick a file, start a visible Excel, switch the thread to en-US, walk every sheet row by row
' until column 1 is empty, then restore the culture and quit Excel in Finally. Rows are matched to
' workers by comparing column 1 with each worker's StvEviBroj. Option Compare Text makes those
' comparisons, and the empty-cell checks, text comparisons.
Option Compare Text

Imports System.Globalization
Imports System.Threading.Thread

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region "UCI tvrtka Ralvenix"
	Private Sub UciZasSredstvaRalvenix()
		Application.DoEvents()

		' An empty path from the dialog ends the import before Excel is started.
		Dim strOpenFilePath As String = OpenExcelDialog()

		If strOpenFilePath = "" Then
			Exit Sub
		End If

		' Excel is started before the Try, so a workbook that fails to open still reaches Finally,
		' which quits Excel.
		Dim ExcelAPP As Object = CreateObject("Excel.Application")

		'MAKE IT VISIBLE
		With ExcelAPP
			.Visible = True
			'GIVES USER CONTROL
			.UserControl = True
		End With

		Dim SavedCultInfo As CultureInfo = CurrentThread.CurrentCulture

		' Excel is driven under the en-US culture, and the saved culture is restored after every
		' sheet has been read, or after an error.
		CurrentThread.CurrentCulture = New CultureInfo("en-US")

		Try
		Dim blnOpenWorkBook As Object = ExcelAPP.Workbooks.Open(strOpenFilePath)

		AppIsBusy(Cursors.WaitCursor)

		Dim intStartRowClients As Integer = 1
		Dim intNumOfImportClients As Integer = 0
		Dim blnActiveSht As Object
		Dim tmpClientCtrl As String
		Dim intStvEviBroj As Integer

		For Each blnActiveSht In blnOpenWorkBook.Sheets
			Application.DoEvents()
			' Each sheet starts again at row 1, so every sheet needs its own first row.
			intStartRowClients = 1
			tmpClientCtrl = blnActiveSht.Cells(intStartRowClients, 1).Value

			' The row is advanced before it is read, so row 1 serves only as the stop check and
			' data starts at row 2; the first row with column 1 empty ends the sheet.
			Do Until tmpClientCtrl = ""

				intStartRowClients = intStartRowClients + 1
				tmpClientCtrl = blnActiveSht.Cells(intStartRowClients, 1).Value
				If tmpClientCtrl = "" Then Exit Do

				lblOrgUnit.Text = "Učitavam zaštitno sredstvo pod rednim brojem: " & intStartRowClients.ToString

				Application.DoEvents()

				Dim objClass_1 As New clsZasSredstvo 'ZAŠTITNO SREDSTVO

				With objClass_1
					' EviBroj takes the catalogue count before the Add below, so numbers run from
					' 0 in order: with 3 items already present, the new one gets 3.
					.EviBroj = actDataBase.ZasSredstva.Count
					' The catalogue name joins columns 2 and 3 with a hyphen, while the worker's
					' copy below keeps them in separate fields.
					.Naziv = blnActiveSht.Cells(intStartRowClients, 2).Value & "-" & blnActiveSht.Cells(intStartRowClients, 3).Value
				End With

				Dim objClass_2 As New clsOsoZasSredstvo 'OSOBNO ZAŠTITNO SREDSTVO

				With objClass_2
					.EviBroj = blnActiveSht.Cells(intStartRowClients, 2).Value
					.Naziv = blnActiveSht.Cells(intStartRowClients, 3).Value
					' The issue date is kept as text in day.month.year. form, formatted while the
					' en-US culture is active.
					.DatIzdavanja = Format(blnActiveSht.Cells(intStartRowClients, 5).Value, "dd.MM.yyyy.")
				End With

				' The catalogue item is added and counted for every row, even when no worker
				' matches column 1.
				actDataBase.ZasSredstva.Add(objClass_1)
				intNumOfImportClients += 1

				' Column 1 is converted to Integer here; a non-numeric cell throws, and Finally
				' still restores the culture and closes Excel.
				intStvEviBroj = blnActiveSht.Cells(intStartRowClients, 1).Value

				For Each objClass_3 As clsRadnik In actProject.Radnici

					' Only the first worker with a matching number receives the item; IsChanged is
					' set only when one does.
					If objClass_3.StvEviBroj = intStvEviBroj Then

						objClass_3.PodOsoZasSredstva.Add(objClass_2)
						IsChanged = True

						Exit For

					End If
				Next

			Loop

		Next

		txtInfo.AppendText("Dodano je: " & intNumOfImportClients.ToString & " zaštitnih sredstava." & vbCrLf)

		Finally
		' The culture is restored first so the form's later work does not run under en-US.
		CurrentThread.CurrentCulture = SavedCultInfo

		ExcelAPP.Quit()

		lblOrgUnit.Text = "Organizacijska jedinica:"

		AppIsBusy(Cursors.Default)

		ExcelAPP = Nothing
		End Try
	End Sub

	Private Sub UciLjePregledaRalvenix()

		Application.DoEvents()

		' The entered number picks the worker recorded as the one who entered each examination.
		Dim strMBRinputBox As String = InputBox("Upiši matični broj radnika koji je unio podatke u evidenciju", "", "")
		Dim strMBR As String = "0"

		Integer.TryParse(strMBRinputBox, strMBR)

		Dim objClassRadnikRalvenix As clsRadnik = Nothing

		For Each sampClass_1 As clsRadnik In actProject.Radnici

			If sampClass_1.StvEviBroj = strMBR Then

				objClassRadnikRalvenix = sampClass_1

				Exit For

			End If
		Next

		' Without a matching worker the import stops before any file is chosen or Excel is
		' started.
		If objClassRadnikRalvenix Is Nothing = True Then

			MsgBox("Radnik pod matičnim brojem: " + strMBR.ToString + " ne postoji!")

			Exit Sub

		End If

		Dim strOpenFilePath As String = OpenExcelDialog()

		If strOpenFilePath = "" Then
			Exit Sub
		End If

		Dim ExcelAPP As Object = CreateObject("Excel.Application")

		'MAKE IT VISIBLE
		With ExcelAPP
			.Visible = True
			'GIVES USER CONTROL
			.UserControl = True
		End With

		Dim SavedCultInfo As CultureInfo = CurrentThread.CurrentCulture

		CurrentThread.CurrentCulture = New CultureInfo("en-US")

		Try
		Dim blnOpenWorkBook As Object = ExcelAPP.Workbooks.Open(strOpenFilePath)

		AppIsBusy(Cursors.WaitCursor)

		Dim intStartRowClients As Integer = 1
		Dim intNumOfImportClients As Integer = 0
		Dim blnActiveSht As Object
		Dim tmpClientCtrl As String


		For Each blnActiveSht In blnOpenWorkBook.Sheets
			Application.DoEvents()
			intStartRowClients = 1
			tmpClientCtrl = blnActiveSht.Cells(intStartRowClients, 1).Value

			Do Until tmpClientCtrl = ""

				intStartRowClients = intStartRowClients + 1
				tmpClientCtrl = blnActiveSht.Cells(intStartRowClients, 1).Value
				If tmpClientCtrl = "" Then Exit Do

				lblOrgUnit.Text = "Učitavam lječnički pregled pod rednim brojem: " & intStartRowClients.ToString

				Application.DoEvents()

				Dim strNazivOJInExcel As String = blnActiveSht.Cells(intStartRowClients, 1).Value

				For Each sampClass_1 As clsRadnik In actProject.Radnici

					' Unlike the equipment import, a row is counted only when a worker matches its
					' column 1.
					If sampClass_1.StvEviBroj = strNazivOJInExcel Then

						Dim objClassZdrSposobnost As New clsZdrSposobnost

						With objClassZdrSposobnost
							' Column 6 goes into Opis and column 9 into the deadline for the next
							' certificate, both as day.month.year. text.
							.Opis = Format(blnActiveSht.Cells(intStartRowClients, 6).Value, "dd.MM.yyyy.")
							.DatDoKadaSeMoraPriNovaSvjOZdrSpoRadnika = Format(blnActiveSht.Cells(intStartRowClients, 9).Value, "dd.MM.yyyy.")
							' Every imported examination names the worker chosen at the prompt, by name only as
							' the editor's recording clerks are: the worker himself would nest in his own record.
							.UpiPodRadnik = New clsRadnik With {.Ime = objClassRadnikRalvenix.Ime, .Prezime = objClassRadnikRalvenix.Prezime}
							.ZdrUstIliOrdMedRadaKojaJeIzdSvjOZdrSpoRadnika = "DOM ZDRAVLJA KUTINA, Odjel medicine rada, Ordinacija medicine rada 1, A.G.Matoša 44, 44320 Kutina"
						End With

						' The examinations collection is created on first use, so workers without
						' one can still receive imports.
						If sampClass_1.ZdrSposobnosti Is Nothing Then sampClass_1.ZdrSposobnosti = New clsZdrSposobnosti
						sampClass_1.ZdrSposobnosti.Add(objClassZdrSposobnost)
						intNumOfImportClients += 1
						IsChanged = True

						Exit For

					End If
				Next

			Loop

		Next

		txtInfo.AppendText("Dodano je: " & intNumOfImportClients.ToString & " liječničkih pregleda." & vbCrLf)

		Finally
		CurrentThread.CurrentCulture = SavedCultInfo

		ExcelAPP.Quit()

		lblOrgUnit.Text = "Organizacijska jedinica:"

		AppIsBusy(Cursors.Default)

		' Dropping the reference after Quit lets the Excel process be released.
		ExcelAPP = Nothing
		End Try
	End Sub

#End Region

End Class
