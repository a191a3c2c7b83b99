''' <summary>
''' Declares a sealed class that adds no members or behavior of its own.
''' </summary>
Public NotInheritable Class WelcomeScreen

End Class
