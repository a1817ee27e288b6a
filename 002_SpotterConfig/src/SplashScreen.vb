''' <summary>
''' Declares a sealed class that no other class can inherit from.
''' </summary>
Public NotInheritable Class SplashScreen

End Class
