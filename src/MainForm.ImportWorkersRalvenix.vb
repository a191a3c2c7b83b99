' Imports worker records from an Excel workbook the user picks into actProject.Radnici, driving
' Excel through late-bound COM. UciPodORadnicimaRalvenix reads each sheet row by row and builds
' one clsRadnik per row. It gets the worker's organisational unit name from RalvenixOrgJed, which
' searches actProject.Report, and passes the worker to AddIfDifferentRalvenix. Column 8 values
' also become explorer paths through DodOrgUnit, and FillExplorer runs after each sheet. The
' thread culture is en-US for the whole import, and the Finally block restores it and closes
' Excel. Option Compare Text makes the code match in RalvenixOrgJed case-insensitive.
Option Compare Text

Imports System.Threading
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the Name of the first clsOrgUnit whose Sifra equals the code, or an empty string
    ''' when none does; for example "ab1" matches "AB1".
    ''' </summary>
    Private Function RalvenixOrgJed(ByVal SifraRadnogMjesta As String) As String
        For Each OrgJed As clsOrgUnit In actProject.Report
            If OrgJed.Sifra = SifraRadnogMjesta Then
                Return OrgJed.Name
            End If
        Next

        Return ""
    End Function
    'Uci podatke o radnicima za Petrokemiju
    Private Sub UciPodORadnicimaRalvenix()
        System.Windows.Forms.Application.DoEvents()

        Dim fileExcel As String
        Dim objExcel As Object
        Dim objWorkbook As Object
        Dim objWorksheet As Object
        Dim x As Integer
        Dim UceniRadnici As Integer

        Dim stByte As String
        Dim objRadnik As clsRadnik
        Dim OrgUnit As String

        ' An empty path means no file was chosen, so the import ends before Excel is started.
        fileExcel = OpenExcelDialog()

        If fileExcel = "" Then
            Exit Sub
        End If

        objExcel = CreateObject("Excel.Application")
        With objExcel
            .Visible = True
            .UserControl = True
        End With
        ' The caller's culture is saved so the Finally block can restore it even if opening or
        ' reading the workbook throws.
        Dim savedCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Try
        objWorkbook = objExcel.Workbooks.Open(fileExcel)

        AppIsBusy(System.Windows.Forms.Cursors.WaitCursor)

        UceniRadnici = 0

        For Each objWorksheet In objWorkbook.Sheets
            System.Windows.Forms.Application.DoEvents()

            ' Row 1 is a header: x is advanced before any row is read, so data starts at row 2.
            x = 1

            stByte = objWorksheet.Cells(x, 1).Value

            ' Stops at the first row whose column 1 is empty. With values in rows 1 to 3 and row 4
            ' empty, rows 2 and 3 are imported, and a sheet with an empty A1 imports nothing.
            While stByte <> ""
                x = (x + 1)

                lblOrgUnit.Text = "Učitavam radnika pod rednim brojem: " + (x.ToString)
                System.Windows.Forms.Application.DoEvents()

                With actProject.Radnici
                    objRadnik = New clsRadnik
                    objRadnik.OrgJedinica = RalvenixOrgJed(objWorksheet.Cells(x, 12).Value)
                    objRadnik.StvEviBroj = (actProject.Radnici.Count + 1).ToString()
                    ' EK1 and EK2 take the list size before the add, so they are 1 when the list
                    ' is empty.
                    objRadnik.EK1 = actProject.Radnici.Count + 1
                    objRadnik.EK2 = actProject.Radnici.Count + 1
                    objRadnik.StvEviBroj = objWorksheet.Cells(x, 1).Value
                    objRadnik.Ime = objWorksheet.Cells(x, 3).Value
                    objRadnik.Prezime = objWorksheet.Cells(x, 2).Value
                    objRadnik.ImeOca = objWorksheet.Cells(x, 4).Value
                    objRadnik.DatRodjenja = Format(objWorksheet.Cells(x, 10).Value, "dd.MM.yyyy.")
                    objRadnik.MjeRodjenja = objWorksheet.Cells(x, 5).Value
                    objRadnik.NazRadMjesta = objWorksheet.Cells(x, 6).Value
                    objRadnik.StrSprema = objWorksheet.Cells(x, 8).Value
                    objRadnik.Zanimanje = objWorksheet.Cells(x, 9).Value
                    objRadnik.OIB = objWorksheet.Cells(x, 7).Value
                    objRadnik.DatZasRadOdnosa = Format(objWorksheet.Cells(x, 11).Value, "dd.MM.yyyy.")

                    .AddIfDifferentRalvenix(objRadnik, objRadnik.Ime + " " + objRadnik.Prezime)
                    IsChanged = True

                End With

                With fgExplorer
                    OrgUnit = objWorksheet.Cells(x, 8).Value

                    ' A blank column 8 cell adds no explorer node, and a value X becomes the path
                    ' "/X".
                    If OrgUnit <> "" Then
                        OrgUnit = "/" + OrgUnit
                        DodOrgUnit(OrgUnit)
                    End If

                End With

                ' Every processed row is counted, whatever AddIfDifferentRalvenix does with it.
                UceniRadnici = (UceniRadnici + 1)

                stByte = objWorksheet.Cells((x + 1), 1).Value
                System.Windows.Forms.Application.DoEvents()
            End While

            FillExplorer()
        Next

        txtInfo.AppendText("Dodano je: " + UceniRadnici.ToString + " radnika." + vbCrLf)

        Finally
        System.Threading.Thread.CurrentThread.CurrentCulture = savedCulture
        ' Excel is quit on every path, including when Open fails.
        objExcel.Quit()
        lblOrgUnit.Text = "Organizacijska jedinica:"

        AppIsBusy(System.Windows.Forms.Cursors.Default)

        objExcel = Nothing
        End Try

    End Sub

End Class
