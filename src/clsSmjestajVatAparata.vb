''' <summary>
''' Serializable record with one text field, Naziv, which clsSmjestajiVatAparata compares and lists.
''' </summary>
<Serializable()> Public Class clsSmjestajVatAparata
    Public Naziv As String
End Class
