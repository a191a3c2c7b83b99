' Plain structures holding only public fields, copied on assignment. clsRegister and strLicense
' carry the Serializable attribute; strEleInstalacija, six Boolean flags, does not.
Imports System.Xml.Serialization

<Serializable()> _
Public Structure clsRegister
    Public FstName As String
    Public SecName As String
    Public Title As String
    Public Responsibility As String
    Public DateOfBirth As String
    Public PlaOfBirth As String
    Public Education As String
    Public DateStaEmployment As String
    Public WorPlaName As String
    Public WorDescription As String
End Structure
''' <summary>
''' Without Serializable, runtime binary serialization rejects this structure.
''' </summary>
Public Structure strEleInstalacija
    Public IspEleInstalacije As Boolean
    Public FunPregled As Boolean
    Public IndDodir As Boolean
    Public DirDodir As Boolean
    Public OtpIzolacije As Boolean
    Public IzjPotencijala As Boolean
End Structure
<Serializable()> _
Public Structure strLicense
    Public ComName As String
    Public RegDate As DateTime
    Public Comment As String
    Public RegKey As String
    Public AutKey As String
    Public HDDSerial As String
End Structure
