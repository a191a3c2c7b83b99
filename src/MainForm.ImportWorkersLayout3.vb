' Imports worker records into the active project from an Excel workbook that the user picks,
' driving Excel through late-bound COM. Each sheet is read from row 1 down until column A is
' blank, and each data row becomes a new clsRadnik appended to actProject.Radnici. Option Compare
' Text makes the "Prezime" header test case-insensitive.
Option Compare Text

Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub miPodUciPodORadnicima3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodUciPodORadnicima3.Click

        ' izbornik Datoteka -> Unos podataka -> Podaci o radnicima
        ' Učitavanje podataka o radnicima iz EXCEL tabele
        On Error Resume Next

        Application.DoEvents()

        Dim sExcelFile As String
        Dim excel As Object
        Dim svesci As Object
        Dim lista As Object
        Dim nRed As Integer
        Dim nRec As Integer
        Dim oKultura As System.Globalization.CultureInfo
        Dim sPolje As String
        Dim oNewRadnik As clsRadnik

        ' pronađi i učitaj EXCEL tabelu sa podacima o radnicima
        sExcelFile = OpenExcelDialog()
        If sExcelFile = "" Then Exit Sub

        excel = CreateObject("Excel.Application")

        With excel
            .Visible = True
            .UserControl = True
            oKultura = System.Threading.Thread.CurrentThread.CurrentCulture
            ' Excel calls run under en-US while the user's culture is saved in oKultura; it is
            ' restored only after the result message is closed.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            svesci = .Workbooks.Open(sExcelFile)
        End With

        AppIsBusy(Cursors.WaitCursor)

        nRec = 0

        For Each lista In svesci.Sheets
            Application.DoEvents()
            nRed = 1
            sPolje = lista.Cells(nRed, 1).Value
            Do While sPolje <> ""
                ' Header rows are skipped wherever they appear, so each sheet may begin with its
                ' own header.
                If sPolje = "Prezime" Then
                    nRed = nRed + 1
                    sPolje = lista.Cells(nRed, 1).Value
                Else
                    ' uzmi podatke iz reda u listi svesci
                    oNewRadnik = New clsRadnik
                    ' dodaj novog u tabelu
                    With oNewRadnik
                        .OrgJedinica = sOrgUnit
                        ' Both numbers come from the count before AddItem: with 4 workers already
                        ' present, the new one gets 5.
                        .EK1 = actProject.Radnici.Count + 1
                        .EK2 = actProject.Radnici.Count + 1
                        actProject.Radnici.AddItem(oNewRadnik)
                        IsChanged = True
                        .Ime = lista.Cells(nRed, 2).Value
                        .Prezime = lista.Cells(nRed, 1).Value
                        .DatRodjenja = lista.Cells(nRed, 3).Value
                        .MjeRodjenja = lista.Cells(nRed, 4).Value
                        .StrSprema = lista.Cells(nRed, 5).Value
                        .DatZasRadOdnosa = lista.Cells(nRed, 6).Value
                        .NazRadMjesta = lista.Cells(nRed, 7).Value
                    End With
                    nRec = nRec + 1
                    ' Looking ahead at column A means the first blank row ends the sheet, even if
                    ' data follows it.
                    sPolje = lista.Cells(nRed + 1, 1).Value
                    Application.DoEvents()
                    nRed = nRed + 1
                End If
            Loop
        Next

        ' pokaži korisniku rezultat
        MsgBox("Dodano je: " & CStr(nRec) & " radnika.")

        System.Threading.Thread.CurrentThread.CurrentCulture = oKultura
        AppIsBusy(Cursors.Default)

        ' oslobodi RAM
        excel = Nothing

    End Sub

End Class
