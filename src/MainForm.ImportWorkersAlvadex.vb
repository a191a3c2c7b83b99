' Imports worker records from an Excel workbook into the active project's worker list, driving
' Excel through late-bound COM. The menu click handler runs the import and shows any exception in
' a message box. On each sheet, row 1 acts as a header whose first column must be filled for the
' sheet to be read, and rows from 2 on are added until column 1 is empty. Column 7 also registers
' an organisational unit. The thread culture is switched to en-US while Excel is open, and it is
' restored, with Excel quit, in a Finally block.
Option Compare Text
Imports Microsoft.VisualBasic.ControlChars
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region

#Region " MENU ITEMS HANDLERS "
    Private Sub UciPodORadnicimaALVADEX()
        System.Windows.Forms.Application.DoEvents()
        Dim sFileName As String = OpenExcelDialog()
        Dim iSheet As Integer
        Dim xlApplication As Object
        Dim xlWorkbook As Object
        Dim xlSheet As Object
        Dim sName As String
        Dim iItems As Integer
        Dim curCulture As System.Globalization.CultureInfo
        ' An empty path, as when the dialog is cancelled, leaves before Excel is started.
        If sFileName = "" Then
            Exit Sub
        Else
            ' Create excel object and set default attributes.
            xlApplication = CreateObject("Excel.Application")

            With xlApplication
                .Visible = True
                .UserControl = True

                ' The caller's culture is saved so the Finally block can put it back even when
                ' opening or reading fails.
                curCulture = System.Threading.Thread.CurrentThread.CurrentCulture
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

                Try
                xlWorkbook = .Workbooks.Open(sFileName)
                AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)
                iItems = 0

                For Each xlSheet In xlWorkbook.Sheets
                    ' iSheet is a row index, not a sheet index; each sheet starts at its row 1.
                    iSheet = 1
                    System.Windows.Forms.Application.DoEvents()
                    sName = xlSheet.Cells(iSheet, 1).Value
                    ' A sheet whose first cell is empty adds no workers; otherwise iSheet is
                    ' bumped before each read, so data starts at row 2.
                    While sName <> ""
                        iSheet = iSheet + 1
                        With actProject.Radnici
                            Dim rdn As New clsRadnik
                            rdn.OrgJedinica = sOrgUnit
                            ' Count is read before AddItem, so with 5 workers present the defaults
                            ' become 6. The worker is added before its fields are filled, so
                            ' column 1 overwrites StvEviBroj, and OrgJedinica keeps sOrgUnit
                            ' unless column 7 holds a value.
                            rdn.StvEviBroj = (actProject.Radnici.Count + 1).ToString
                            rdn.EK1 = (actProject.Radnici.Count + 1)
                            rdn.EK2 = (actProject.Radnici.Count + 1)
                            .AddItem(rdn)
                            IsChanged = True
                            rdn.StvEviBroj = xlSheet.Cells(iSheet, 1).Value
                            Dim strName As String = xlSheet.Cells(iSheet, 2).Value
                            ' Column 2 holds the full name; sbExtract gets the same separator with
                            ' opposite flags for first and last name.
                            rdn.Ime = sbExtract(strName, " ", False)
                            rdn.Prezime = sbExtract(strName, " ", True)
                            rdn.DatRodjenja = xlSheet.Cells(iSheet, 3).Value
                            rdn.NazRadMjesta = xlSheet.Cells(iSheet, 4).Value
                            rdn.StrSprema = xlSheet.Cells(iSheet, 5).Value
                            rdn.Zanimanje = xlSheet.Cells(iSheet, 6).Value
                            If CStr(xlSheet.Cells(iSheet, 7).Value) <> "" Then
                                rdn.OrgJedinica = "/" & xlSheet.Cells(iSheet, 7).Value
                            End If
                        End With
                        Dim sOrgUni As String
                        With Me.fgExplorer
                            sOrgUni = xlSheet.Cells(iSheet, 7).Value
                            ' A non-empty column 7 becomes a "/"-prefixed unit passed to
                            ' DodOrgUnit, matching the OrgJedinica set above.
                            If sOrgUni <> "" Then
                                sOrgUni = "/" + sOrgUni
                                DodOrgUnit(sOrgUni)
                            End If
                        End With
                        iItems = iItems + 1
                        ' Looks ahead at the next row's first column, which is the row read on the
                        ' next pass.
                        sName = xlSheet.Cells(iSheet + 1, 1).Value
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    ' The explorer is refreshed once per sheet, not per row.
                    FillExplorer()
                Next
                ' iItems is never reset between sheets, so the total covers the whole workbook.
                Me.txtInfo.AppendText("Dodano je: " & iItems.ToString & " radnika." & CR & LF)
                Finally
                System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
                ' Quit runs whether or not the import succeeded.
                .Quit()
                AppIsBusy(System.Windows.Forms.Cursors.Default)
                End Try
            End With
        End If

    End Sub

    Private Sub miPodUciPodORadnicima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodORadnicima.Click
        ' Any error raised during the import ends it here and is shown to the user.
        Try
            UciPodORadnicimaALVADEX()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

End Class
