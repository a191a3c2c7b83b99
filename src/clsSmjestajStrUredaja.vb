''' <summary>
''' Serializable record with one text field, Naziv, which clsSmjestajiStrUredaja compares and lists.
''' </summary>
<Serializable()> Public Class clsSmjestajStrUredaja
    Public Naziv As String
End Class
