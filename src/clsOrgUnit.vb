''' <summary>
''' Plain record of five public string fields with no behaviour of its own.
''' </summary>
Public Class clsOrgUnit
    Public Name As String
    Public OpisPoslova As String
    Public KorStrIUredaji As String
    Public Napomena As String
    Public Sifra As String
End Class
