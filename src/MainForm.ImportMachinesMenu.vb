' Imports machine records from a user-chosen Excel workbook into the active project, creating one
' item per data row on every sheet. The first handler reads the workbook itself through late-bound
' Excel automation, which Option Strict Off permits. It switches the thread culture to en-US while
' reading and restores it afterwards. The second handler delegates to UciPodOStrojevima and shows
' any exception in a message box.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub miPodUciPodOStrojevima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodOStrojevima.Click
        ' Any failing statement, such as a COM call on an unexpected cell, is skipped and
        ' execution continues with the next line.
        On Error Resume Next

        Application.DoEvents()

        Dim sExcelFile As String = OpenExcelDialog()
        ' An empty path ends the handler before Excel is started.
        If sExcelFile = "" Then Exit Sub

        Dim excelObj = CreateObject("Excel.Application")
        Dim excelFileObj As Object
        Dim excelSheet As Object

        excelObj.Visible = True
        excelObj.UserControl = True

        Dim oldCI As System.Globalization.CultureInfo = _
           System.Threading.Thread.CurrentThread.CurrentCulture
        ' Cell values are converted under en-US rules while reading; the previous culture is
        ' restored once all sheets are processed.
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo( _
            "en-US")

        excelFileObj = excelObj.Workbooks.Open(sExcelFile)

        Call modRALLETIA.AppIsBusy(Windows.Forms.Cursors.WaitCursor)

        Dim i As Integer = 1
        Dim org_unit As String

        Dim brojac As Integer = 0

        For Each excelSheet In excelFileObj.Sheets

            Application.DoEvents()

            i = 1
            ' Row 1 is only tested for a non-empty first column, and data starts at row 2. For
            ' example, with A1 to A4 filled and A5 empty, rows 2 to 4 are imported as three items.
            org_unit = excelSheet.Cells(i, 1).Value

            Dim strIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
            While org_unit <> ""

                i = i + 1

                Dim strIUreSPovOpaIspitivanje As clsStrIUreSPovOpaIspitivanje

                strIUreSPovOpasnostima = New clsStrojIUreSPovOpasnostima
                strIUreSPovOpasnostima.OrgJedinica = sOrgUnit
                strIUreSPovOpasnostima.StvEviBroj = (actProject.StrIUreSPovOpasnostima.Count + 1).ToString()
                ' The item joins the project collection before its fields are filled; the
                ' count-based StvEviBroj is then replaced by the sheet's column 1 value.
                actProject.StrIUreSPovOpasnostima.AddItem(strIUreSPovOpasnostima)
                IsChanged = True
                strIUreSPovOpasnostima.StvEviBroj = excelSheet.Cells(i, 1).Value
                strIUreSPovOpasnostima.NazStrUredaja1 = excelSheet.Cells(i, 2).Value
                strIUreSPovOpasnostima.Proizvodac1 = excelSheet.Cells(i, 3).Value
                strIUreSPovOpasnostima.Tip = excelSheet.Cells(i, 4).Value
                strIUreSPovOpasnostima.TvoBroj1 = excelSheet.Cells(i, 5).Value
                strIUreSPovOpasnostima.InvBroj1 = excelSheet.Cells(i, 6).Value

                strIUreSPovOpasnostima.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja

                strIUreSPovOpaIspitivanje = New clsStrIUreSPovOpaIspitivanje

                Dim vrsta_ispitivanja As String

                ' The test type comes from header cell G1, so a whole sheet shares one layout. For
                ' "BRUVJ", compared case-insensitively under Option Compare Text, columns 8 and 9
                ' hold the description and date. Otherwise columns 7 to 9 hold the description,
                ' date and organisation.
                vrsta_ispitivanja = excelSheet.Cells(1, 7).Value

                If vrsta_ispitivanja <> "BRUVJ" Then
                    ' predah i nadzor nad radom

                    strIUreSPovOpaIspitivanje.Opis1 = excelSheet.Cells(i, 7).Value
                    strIUreSPovOpaIspitivanje.DatPonIspitivanja1 = excelSheet.Cells(i, 8).Value
                    strIUreSPovOpaIspitivanje.NazOrgKojaJeObaIspitivanje1 = excelSheet.Cells(i, 9).Value

                Else
                    ' bruvj
                    strIUreSPovOpaIspitivanje.Opis1 = excelSheet.Cells(i, 8).Value
                    strIUreSPovOpaIspitivanje.DatPonIspitivanja1 = excelSheet.Cells(i, 9).Value

                End If

                strIUreSPovOpasnostima.PodOIspitivanju.Add(strIUreSPovOpaIspitivanje)

                If vrsta_ispitivanja <> "BRUVJ" Then
                    Dim PrezImeRadKojiJeEvid As String = excelSheet.Cells(i, 10).Value
                    If PrezImeRadKojiJeEvid <> "" Then
                        Dim NoviEviRadnik As New clsRadnik

                        ' sbExtract splits the column 10 name at a space, and the stored text is
                        ' rebuilt as Prezime, a space, then Ime.
                        NoviEviRadnik.Ime = sbExtract(PrezImeRadKojiJeEvid, " ", True)
                        NoviEviRadnik.Prezime = sbExtract(PrezImeRadKojiJeEvid, " ", False)

                        actDataBase.EviRadnici.AddIfDifferent(NoviEviRadnik, PrezImeRadKojiJeEvid)
                        actDataBase.IsChanged = True

                        strIUreSPovOpaIspitivanje.PreIImeRadKojiJeUpiPodUEvidenciju1 = NoviEviRadnik.Prezime & " " & NoviEviRadnik.Ime

                    End If

                    ' Runs even when column 10 is empty, selecting whatever name the test item
                    ' currently holds.
                    actFormStrIUreSPovOpasnostima.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedItem = strIUreSPovOpaIspitivanje.PreIImeRadKojiJeUpiPodUEvidenciju1
                End If

                brojac = brojac + 1

                ' Reads one row ahead so that the While condition tests the next row before i is
                ' advanced.
                org_unit = excelSheet.Cells(i + 1, 1).Value

                Application.DoEvents()

            End While

        Next


        ' brojac totals the imported rows across all sheets.
        MsgBox("Dodano je: " & brojac.ToString & " strojeva.")

        Thread.CurrentThread.CurrentCulture = oldCI

        Call modRALLETIA.AppIsBusy(Windows.Forms.Cursors.Default)

    End Sub

    Private Sub miPodUciPodOStrojevima2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodOStrojevima2.Click
        ' Any error raised during the import ends it here and is shown to the user.
        Try
            UciPodOStrojevima()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
