' Serializable record that holds a single address name string.
Imports System.Xml.Serialization

<Serializable()> _
Public Class clsAdresa
    Public Naziv As String
End Class
