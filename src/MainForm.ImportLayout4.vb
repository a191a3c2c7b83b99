' Imports workers from an Excel workbook into the active project, and adds handlers that load the
' organisational structure and build a report of org units from the workers. The import opens a
' workbook chosen by the user through late-bound Excel automation and reads every sheet row by
' row. Each row becomes a clsRadnik added to actProject.Radnici, and the explorer is refreshed
' after each sheet. The thread culture is switched to en-US while cells are read and restored
' afterwards. Option Compare Text makes the string comparisons here, such as the empty-cell
' checks, ignore case.
Option Compare Text

Imports System.IO
Imports System.Security.Cryptography

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    'dodaje radnike za odabrani sektor iz excela
    Private Sub miPodUciPodORadnicima4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodORadnicima4.Click
        ' Any statement that raises an error is skipped and execution continues with the next one,
        ' so a failed cell read leaves that field unset instead of stopping the import.
        On Error Resume Next
        Application.DoEvents()

        Dim sFileName As String
        Dim objExcel As Object
        Dim wkbExcel As Object
        Dim intCount As Integer
        Dim intCount2 As Integer
        Dim wksSheet As Object
        Dim sBuff As String

        Dim j As String
        Dim k As String
        Dim l As String
        Dim m As String
        Dim n As String
        Dim o As String
        Dim p As String
        Dim q As String
        Dim r As String

        Dim sDatZasRadOdnosa As String
        Dim sDatPreRadOdnosa As String
        Dim sDatRodjenja As String

        Dim radnikX As clsRadnik

        'prvo ucitavam izvorisni excel file
        sFileName = OpenExcelDialog()
        If sFileName = "" Then Exit Sub

        ' Excel is created through COM by ProgID. Visible and UserControl are set, so the workbook
        ' stays open in a window the user controls.
        objExcel = CreateObject("Excel.Application")
        With objExcel
            .Visible = True
            .UserControl = True

            'set US locale
            Dim sysCulture As Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
            ' Cell values are converted to strings under the US culture until the culture saved in
            ' sysCulture is put back at the end.
            System.Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")

            wkbExcel = .Workbooks.Open(sFileName)

            Call AppIsBusy(Cursors.WaitCursor)

            ' Row 1 must be non-empty to start a sheet, but the counter is raised before any
            ' read, so data is taken from row 2 onward.
            intCount2 = 0
            For Each wksSheet In wkbExcel.Sheets
                Application.DoEvents()
                intCount = 1
                sBuff = wksSheet.Cells(intCount, 1).Value
                While (sBuff <> "")
                    intCount = intCount + 1

                    With actProject.Radnici
                        radnikX = New clsRadnik
                        ' The unit in sOrgUnit is the default org unit; column 11 replaces it when
                        ' that cell is not empty.
                        radnikX.OrgJedinica = sOrgUnit
                        ' Placeholder numbers come from the collection size before the add, e.g.
                        ' with 5 workers they are "6" and 6. Column 1 later overwrites StvEviBroj,
                        ' but EK1 and EK2 keep the number.
                        radnikX.StvEviBroj = (actProject.Radnici.Count + 1).ToString
                        radnikX.EK1 = actProject.Radnici.Count + 1
                        radnikX.EK2 = actProject.Radnici.Count + 1

                        .AddItem(radnikX)
                        IsChanged = True

                        radnikX.StvEviBroj = wksSheet.Cells(intCount, 1).Value               'stvEv broj
                        radnikX.Ime = wksSheet.Cells(intCount, 2).Value                      'Ime
                        radnikX.Prezime = wksSheet.Cells(intCount, 3).Value            'Prezime

                        If wksSheet.Cells(intCount, 4).Value <> "" Then
                            sDatRodjenja = wksSheet.Cells(intCount, 4).Value                   'Datum rodjenja ulazni
                            ' The value is split on "-", and parts 2, 1 and 0 are joined with dots
                            ' in that order, so part 2 comes first in the stored date.
                            m = sbExtract(sDatRodjenja, "-", 2, False)    'godina
                            n = sbExtract(sDatRodjenja, "-", 1, 2) 'mjesec
                            o = sbExtract(sDatRodjenja, "-", 0, 1) 'datum
                            radnikX.DatRodjenja = m & "." & n & "." & o
                        End If

                        radnikX.MjeRodjenja = wksSheet.Cells(intCount, 5).Value           'mjesto rodjenja
                        radnikX.StrSprema = wksSheet.Cells(intCount, 6).Value            'Strucna sprema

                        ' Employment start (column 7) and end (column 8) are reordered the same
                        ' way. An empty cell leaves the date unset.
                        If wksSheet.Cells(intCount, 7).Value <> "" Then
                            sDatZasRadOdnosa = wksSheet.Cells(intCount, 7).Value                   'zasnivanje radnog odnosa
                            j = sbExtract(sDatZasRadOdnosa, "-", 2, False)    'godina
                            l = sbExtract(sDatZasRadOdnosa, "-", 1, 2) 'mjesec
                            k = sbExtract(sDatZasRadOdnosa, "-", 0, 1) 'datum
                            radnikX.DatZasRadOdnosa = j & "." & l & "." & k
                        End If

                        If wksSheet.Cells(intCount, 8).Value <> "" Then
                            sDatPreRadOdnosa = wksSheet.Cells(intCount, 8).Value          'datum prestanka radnog odnosa
                            p = sbExtract(sDatPreRadOdnosa, "-", 2, False)    'godina
                            q = sbExtract(sDatPreRadOdnosa, "-", 1, 2) 'mjesec
                            r = sbExtract(sDatPreRadOdnosa, "-", 0, 1) 'datum
                            radnikX.DatPreRadOdnosa = p & "." & q & "." & r
                        End If

                        radnikX.NazRadMjesta = wksSheet.Cells(intCount, 9).Value          'naz. radnog mjesta

                        If wksSheet.Cells(intCount, 11).Value <> "" Then
                            radnikX.OrgJedinica = wksSheet.Cells(intCount, 11).Value    'org. jedinica
                        End If
                    End With

                    ' The count runs across all sheets and is shown once after the last sheet.
                    intCount2 = intCount2 + 1
                    'provjerava da li jos nesto ima u sljedecem redu
                    sBuff = wksSheet.Cells(intCount + 1, 1).Value
                    Application.DoEvents()
                End While

                ' The explorer is rebuilt after every sheet, not after every row.
                Call FillExplorer()
            Next

            MsgBox("Dodano je: " & intCount2.ToString & " radnika.")

            ' The culture and cursor are reset only here. The earlier Exit Sub runs before either
            ' is changed.
            System.Threading.Thread.CurrentThread.CurrentCulture = sysCulture
            Call AppIsBusy(Cursors.Default)
        End With
    End Sub


    Private Sub miPodUciOrgStrukturu4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciOrgStrukturu4.Click
        Call UciOrgStrukturu()
    End Sub


    Private Sub TestToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click

        ' A new report replaces the previous one on each run.
        actProject.Report = New clsReport

        Dim tempOrgUnit As clsOrgUnit

        For Each radnikX As clsRadnik In actProject.Radnici
            ' A unit with no "/" gets one in front, e.g. "Prodaja" becomes "/Prodaja". This change
            ' is written back to the worker.
            If radnikX.OrgJedinica.Contains("/") = False Then radnikX.OrgJedinica = "/" & radnikX.OrgJedinica

            tempOrgUnit = New clsOrgUnit
            tempOrgUnit.Name = radnikX.OrgJedinica
            ' A fresh clsOrgUnit is built for each worker and passed with its path to
            ' AddIfDifferent, which decides whether it is added.
            actProject.Report.AddIfDifferent(tempOrgUnit, radnikX.OrgJedinica)
        Next

    End Sub

End Class
