' Stand-in for Microsoft Excel's Excel.Application (COM automation), which the Data menu's imports
' reach with CreateObject("Excel.Application"). It holds only the members they call: Visible,
' UserControl, Workbooks.Open(path) and Quit(); a workbook's Sheets; a sheet's Cells(row, col).Value,
' 1-based and read only. The workbook (.xlsx, .xls) is read whole with ExcelDataReader, and Value
' gives what Excel gives: Nothing for a blank cell or one past the data, String for text, Double
' for numbers, Date for date cells.
<ProgId("Excel.Application")>
Public Class ExcelApplication

    Public Property Visible As Boolean
    Public Property UserControl As Boolean
    Public ReadOnly Property Workbooks As New Workbooks

    Public Sub Quit()
    End Sub

End Class

Public Class Workbooks

    Public Function Open(ByVal Filename As String) As Workbook
        Return New Workbook(Filename)
    End Function

End Class

Public Class Workbook

    Public ReadOnly Property Sheets As New List(Of Worksheet)

    Friend Sub New(ByVal Filename As String)
        Using stream = IO.File.Open(Filename, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Using reader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                Do
                    Dim rows As New List(Of Object())
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        For i = 0 To row.Length - 1
                            row(i) = reader.GetValue(i)
                        Next
                        rows.Add(row)
                    End While
                    Sheets.Add(New Worksheet(rows))
                Loop While reader.NextResult()
            End Using
        End Using
    End Sub

End Class

Public Class Worksheet

    Private ReadOnly rows As List(Of Object())

    Friend Sub New(ByVal rows As List(Of Object()))
        Me.rows = rows
    End Sub

    Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
        Get
            Dim v As Object = Nothing
            If RowIndex >= 1 AndAlso RowIndex <= rows.Count AndAlso ColumnIndex >= 1 AndAlso ColumnIndex <= rows(RowIndex - 1).Length Then
                v = rows(RowIndex - 1)(ColumnIndex - 1)
            End If
            If TypeOf v Is DBNull Then v = Nothing
            Return New Range(v)
        End Get
    End Property

End Class

Public Class Range

    Public ReadOnly Property Value As Object

    Friend Sub New(ByVal Value As Object)
        Me.Value = Value
    End Sub

End Class
