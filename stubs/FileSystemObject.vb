' Stand-in for Windows' Scripting.FileSystemObject (Windows Script Host), which RegisterForm
' reaches with CreateObject("Scripting.FileSystemObject"). It holds only the members the program
' calls: GetDrive(letter).SerialNumber, this machine's volume serial as a 32-bit Integer, read
' from the system's machine id so that it stays the same from run to run.
<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function GetDrive(ByVal DriveSpec As String) As Drive
        Return New Drive
    End Function

End Class

Public Class Drive

    Public ReadOnly Property SerialNumber As Integer
        Get
            For Each sFile As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If IO.File.Exists(sFile) Then
                    Return CInt(Convert.ToInt64(IO.File.ReadAllText(sFile).Trim().Substring(0, 8), 16) - 2147483648L)
                End If
            Next
            Throw New IO.DriveNotFoundException("No machine id on this machine.")
        End Get
    End Property

End Class
