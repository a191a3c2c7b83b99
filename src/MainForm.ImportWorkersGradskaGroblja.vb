' Imports workers from a user-chosen Excel workbook into the active project's worker list, using
' late-bound Excel automation. The menu handler starts the import, which opens the file in a
' visible Excel instance and switches the thread culture to en-US. It then reads every sheet row
' by row, creating one worker per row and registering any organisational unit the row names. The
' explorer is refreshed after each sheet, and the Finally block restores the culture and quits
' Excel.
Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " UciPodORadnicima "
    Private Sub UciPodORadnicima()

        Application.DoEvents()

        Dim xls, wbk, sheet As Object
        Dim sExcelFile As String
        Dim x, i As Integer
        Dim culture As Globalization.CultureInfo
        Dim strLine, DatumStrLine As String
        Dim Radnik As clsRadnik
        Dim szOrgUnit As String
        Dim tmp As Object

        sExcelFile = OpenExcelDialog()

        If sExcelFile = "" Then Exit Sub

        xls = CreateObject("Excel.Application")

        tmp = xls

        With tmp
            .Visible = True
            .UserControl = True
        End With

        '
        ' podesavanje CurrentCulture (US) !!!!!!!!
        '
        culture = Threading.Thread.CurrentThread.CurrentCulture

        ' Implicit conversions of cell values, such as the birth date from column 3, follow this
        ' culture until the Finally block restores the saved one.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

        Try
        wbk = tmp.Workbooks.Open(sExcelFile)

        AppIsBusy(Cursors.WaitCursor)

        i = 0

        For Each sheet In wbk.Sheets

            Application.DoEvents()

            ' Each sheet is read from its row 1.
            x = 1

            ' Row 1 only has to be non-empty to start the sheet; data is read from row 2 on, and a
            ' sheet with an empty A1 is skipped.
            strLine = sheet.Cells(x, 1).Value

            Do While strLine <> ""

                x = x + 1

                Dim rad As clsRadnici
                Dim w As TreeView

                rad = actProject.Radnici

                Radnik = New clsRadnik

                Radnik.OrgJedinica = sOrgUnit
                ' The numbers come from the count before adding, so with 5 workers all three
                ' become 6; the record number is then overwritten from column 1.
                Radnik.StvEviBroj = (actProject.Radnici.Count + 1).ToString
                Radnik.EK1 = actProject.Radnici.Count + 1
                Radnik.EK2 = actProject.Radnici.Count + 1

                rad.AddItem(Radnik)
                IsChanged = True

                Radnik.StvEviBroj = sheet.Cells(x, 1).Value
                DatumStrLine = sheet.Cells(x, 2).Value
                Radnik.Ime = sbExtract(DatumStrLine, " ", False)
                Radnik.Prezime = sbExtract(DatumStrLine, " ", True)
                Radnik.DatRodjenja = sheet.Cells(x, 3).Value
                Radnik.MjeRodjenja = sheet.Cells(x, 4).Value
                Radnik.NazRadMjesta = sheet.Cells(x, 5).Value
                Radnik.StrSprema = sheet.Cells(x, 6).Value
                Radnik.Zanimanje = sheet.Cells(x, 7).Value

                ' A non-empty column 8 replaces the default unit with a slash-prefixed path, so
                ' "Uprava" becomes "/Uprava", the same path that DodOrgUnit registers below.
                If sheet.Cells(x, 8).Value <> "" Then
                    Radnik.OrgJedinica = "/" + sheet.Cells(x, 8).Value
                End If

                rad = Nothing

                w = fgExplorer

                szOrgUnit = sheet.Cells(x, 8).Value

                If Not szOrgUnit = "" Then
                    szOrgUnit = "/" + szOrgUnit
                    DodOrgUnit(szOrgUnit)
                End If

                w = Nothing

                i = i + 1
                ' Looks ahead one row, so the sheet ends at the first data row whose column 1 is
                ' empty.
                strLine = sheet.Cells(x + 1, 1).Value

                Application.DoEvents()

            Loop

            ' Runs once per sheet, not once per row.
            FillExplorer()

        Next

        txtInfo.AppendText("Dodano je: " + i.ToString + " radnika." + vbCrLf)

        Finally
        Threading.Thread.CurrentThread.CurrentCulture = culture

        ' Quits Excel even when opening or reading fails.
        tmp.Quit()

        AppIsBusy(Cursors.Default)
        End Try

        tmp = Nothing

    End Sub
#End Region

    Private Sub miPodUciPodORadnicimaGradskaGroblja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                         Handles miPodUciPodORadnicimaGradskaGroblja.Click

        UciPodORadnicima()

    End Sub

End Class
