' Imports worker records from an Excel workbook the user picks, through late-bound Excel
' automation (hence Option Strict Off and Object variables). Every sheet is scanned from row 2
' downward. Each row becomes a clsRadnik added to actProject.Radnici, and its column-25 value is
' also registered as an organisational unit through DodOrgUnit. When reading ends, Excel is
' closed, the culture is restored and FillExplorer rebuilds the tree. The remaining members are
' menu handlers that each forward to a separate import routine.
Option Compare Text
Option Strict Off
Option Explicit On

Imports RALLETIA.modRALLETIA

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " RADNICI"

    Private Sub UciPodORadnicimaSelnoNex()

        Application.DoEvents()
        Dim xlApp1 As Object, xlWkBRadnici As Object, xlWkSh As Object
        Dim strExcelFileName As String
        Dim rowRadnici As Integer, personCount As Integer
        Dim CI As System.Globalization.CultureInfo
        Dim strIzvor As String
        Dim Osoba As clsRadnik
        Dim ff As String

        ' An empty name means the dialog was cancelled, so the method returns before Excel is
        ' started.
        strExcelFileName = CStr(OpenExcelDialog())
        If strExcelFileName = "" Then
            Exit Sub
        End If
        xlApp1 = CreateObject("Excel.Application")
        With xlApp1
            .Visible = True   'True for debug only
            .UserControl = True
            CI = System.Threading.Thread.CurrentThread.CurrentCulture
            ' Cell values are converted under en-US while the workbook is read. The user's
            ' culture, saved in CI, is put back after the last sheet, also after an error.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            Try
            xlWkBRadnici = .Workbooks.Open(strExcelFileName)
            Call AppIsBusy(Cursors.WaitCursor)
            personCount = 0
            For Each xlWkSh In xlWkBRadnici.Sheets
                rowRadnici = 1
                ' ******** UČITAJ OPĆE PODATKE O OSOBAMA *****************************************
                Application.DoEvents()
                ' Column 1 of row 1 only decides whether the sheet is read at all. Rows are read
                ' from row 2 because the counter is incremented before the first read.
                strIzvor = xlWkSh.Cells(rowRadnici, 1).Value
                ' Reading stops at the first row whose column 1 is blank. For example, if A1 to A4
                ' are filled and A5 is empty, rows 2, 3 and 4 are imported and personCount grows
                ' by 3. A sheet with an empty A1 is skipped entirely.
                Do While strIzvor <> ""
                    rowRadnici = rowRadnici + 1
                    ' The label shows the sheet row number, not a running person count, and it
                    ' restarts at 2 on each sheet.
                    lblOrgUnit.Text = "Učitavam radnika pod rednim brojem: " & rowRadnici.ToString
                    Application.DoEvents()

                    With actProject.Radnici
                        Osoba = New clsRadnik
                        ' The "/" prefix is added even when column 25 is empty, giving "/". The
                        ' org-unit registration below skips that case.
                        Osoba.OrgJedinica = "/" & xlWkSh.Cells(rowRadnici, 25).Value
                        Osoba.StvEviBroj = (actProject.Radnici.Count + 1).ToString
                        Osoba.StvEviBroj = xlWkSh.Cells(rowRadnici, 1).Value
                        Osoba.Ime = xlWkSh.Cells(rowRadnici, 3).Value
                        Osoba.Prezime = xlWkSh.Cells(rowRadnici, 2).Value
                        Osoba.ImeOca = xlWkSh.Cells(rowRadnici, 5).Value
                        Osoba.DatRodjenja = xlWkSh.Cells(rowRadnici, 15).Value
                        Osoba.NazRadMjesta = xlWkSh.Cells(rowRadnici, 22).Value
                        Osoba.StrSprema = xlWkSh.Cells(rowRadnici, 17).Value
                        Osoba.OIB = xlWkSh.Cells(rowRadnici, 14).Value
                        Osoba.DatZasRadOdnosa = xlWkSh.Cells(rowRadnici, 18).Value
                        Osoba.Spol = xlWkSh.Cells(rowRadnici, 7).Value
                        .AddItem(Osoba)
                        ' Marks the project as modified.
                        IsChanged = True
                    End With
                    'DODAVANJE ORGANIZACIJSKIH JEDINICA-SAMO RADNI MJESTOF
                    With fgExplorer
                        ff = xlWkSh.Cells(rowRadnici, 25).Value
                        If ff <> "" Then
                            ff = "/" & ff
                            Call DodOrgUnit(ff)
                        End If
                    End With

                    personCount = personCount + 1
                    ' Looks ahead one row, so the loop condition always tests the row that the
                    ' next iteration will read.
                    strIzvor = xlWkSh.Cells(rowRadnici + 1, 1).Value
                    Application.DoEvents()
                Loop
            Next

            ' The total covers all sheets of the workbook.
            txtInfo.AppendText("Dodano je: " & personCount.ToString & " radnika." & vbCrLf)
            Finally
            '*** vrati na vrjednosti
            System.Threading.Thread.CurrentThread.CurrentCulture = CI
            ' Runs in Finally, so Excel is also quit when opening or reading the workbook throws.
            Call .Quit()
            ' Rebuilds the explorer so the org units added by DodOrgUnit become visible.
            FillExplorer()
            lblOrgUnit.Text = "Organizacijska jedinica:"
            Call AppIsBusy(Cursors.Default)
            End Try
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Each menu handler below only calls its import routine and passes no arguments.
    ''' </summary>
    Private Sub miPodUciLjePregledeRalvenix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPodUciLjePregledeRalvenix.Click
        UciLjePregledaRalvenix()
    End Sub

    Private Sub RALVENIXUčitajZaštitnaSredstvaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPodUciZasSredstvaRalvenix.Click
        UciZasSredstvaRalvenix()
    End Sub

    Private Sub miPodUciPodORadnicimaRalvenix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPodUciPodORadnicimaRalvenix.Click
        UciPodORadnicimaRalvenix()
    End Sub

    ''' <summary>
    ''' This Ralvenix menu item calls UciPodOStrojevima.
    ''' </summary>
    Private Sub miPodUciPodOStrojevimaRalvenix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPodUciPodOStrojevimaRalvenix.Click
        UciPodOStrojevima()
    End Sub

    Private Sub miPodUciOrgStrukturuRalvenix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPodUciOrgStrukturuRalvenix.Click
        UciOrgStrukturuRalvenix()
    End Sub

End Class
