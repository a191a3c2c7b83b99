Imports System.Environment
Imports System.Security
''' <summary>
''' Registration dialog; the registration depends on the authorization code read back from user
''' settings and the drive C serial, not on the text boxes.
''' </summary>
Public Class RegisterForm
    ''' <summary>
    ''' Runs on every close, including without registering: a mismatch sets IsDemo to True, while a
    ''' match leaves IsDemo unchanged.
    ''' </summary>
    Private Sub RegisterForm_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim txtAut As String = GetSetting("RALLETIA", "bvbRegistration", _
                            "AutKey", "").ToString
        Dim txtReg As String = GetSetting("RALLETIA", "bvbRegistration", _
                            "RegKey", "").ToString

        ' Autorizacijski kod se pohranjuje nakon 4-e znamenke (presime u neutralnu
        ' vrijednost "" ili Nothing) kako bi zadržao vrijednost Integer u autKey-u.
        ' Vraæaju se vrijednosti koje su izgubljene tj. bvbCondString() na poèetak (4 znamenke)
        Dim autKey As String = bvbCondString(txtAut, 4)
        ' Uzimaju se sve znamenke visuge osim broj sa nultim vrijednostima koje odgovaraju
        ' zbroju znamenki serijskog broja tijela koje prima funkcija
        Dim x As Object
        x = CreateObject("Scripting.FileSystemObject")
        ' Built the same way as in Load and butRegister_Click, so the compared serial always
        ' equals the one shown in txtSerial.
        Dim serial As String = sbExtract(x.GetDrive("C").SerialNumber.ToString, "-", False)

        If serial <> bvbUnRandomize(bvbDeCodec(autKey), 2) Then
            MsgBox("DEMO verzija aktivirana.", MsgBoxStyle.Information)
            IsDemo = True
        End If
    End Sub
    Private Sub butClose_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles butClose.Click
        Close()
    End Sub
    Private Sub butHelp_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles butHelp.Click
        MsgBox("Molimo Vas da za pomoć oko registracije kontaktirate Vašeg dobavljača programa.", MsgBoxStyle.Information)
    End Sub
    Private Sub butRegister_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles butRegister.Click
        ' Values are saved before validation, so an invalid code is still stored and reappears on
        ' the next Load.
        SaveSetting("RALLETIA", "bvbRegistration", "AutKey", txtAuthorizationKey.Text)
        SaveSetting("RALLETIA", "bvbRegistration", "RegKey", txtRegistrationKey.Text)
        SaveSetting("RALLETIA", "bvbRegistration", "Company", txtCompany.Text)
        ' Validation reads the code back from settings rather than from the text box, matching the
        ' check done on close.
        Dim txtAut As String = GetSetting("RALLETIA", "bvbRegistration", _
                            "AutKey", "").ToString
        Dim txtReg As String = GetSetting("RALLETIA", "bvbRegistration", _
                            "RegKey", "").ToString

        ' Autorizacijski kod se pohranjuje nakon 4-e znamenke (presime u neutralnu
        ' vrijednost "" ili Nothing) kako bi zadržao vrijednost Integer u autKey-u.
        ' Vraæaju se vrijednosti koje su izgubljene tj. bvbCondString() na poèetak (4 znamenke)
        Dim autKey As String = bvbCondString(txtAut, 4)
        ' Uzimaju se sve znamenke visuge osim broj sa nultim vrijednostima koje odgovaraju
        ' zbroju znamenki serijskog broja tijela koje prima funkcija
        Dim x As Object
        x = CreateObject("Scripting.FileSystemObject")
        Dim serial As String = sbExtract(x.GetDrive("C").SerialNumber.ToString, "-", False)

        If serial <> bvbUnRandomize(bvbDeCodec(autKey), 2) Then
            MsgBox("Neispravan autorizacijski kod ili registracijski kod. Pokušajte ponovo.", MsgBoxStyle.Critical)
            ' Leaves the dialog open so the user can correct the code and retry.
            Exit Sub
        Else
            MsgBox("Program je uspješno registriran. Zahvaljujemo Vam se na ukazanom povjerenju i želimo Vam ugodan rad.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub RegisterForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Errors skip only the failing statement, so a failed drive lookup does not stop the saved
        ' values from loading.
        On Error Resume Next
        Dim intAut As String
        Dim intReg As String
        Dim intCompany As String
        Dim x As Object
        x = CreateObject("Scripting.FileSystemObject")
        Dim serial As String = x.GetDrive("C").SerialNumber.ToString
        txtSerial.Text = sbExtract(serial, "-", False)
        ' Missing settings come back as empty strings.
        intAut = GetSetting("RALLETIA", "bvbRegistration", "AutKey", "").ToString
        intReg = GetSetting("RALLETIA", "bvbRegistration", "RegKey", "").ToString
        intCompany = GetSetting("RALLETIA", "bvbRegistration", "Company", "").ToString

        txtAuthorizationKey.Text = intAut
        txtRegistrationKey.Text = intReg
        txtCompany.Text = intCompany
    End Sub

End Class
