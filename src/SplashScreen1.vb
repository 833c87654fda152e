''' <summary>
''' Only the form class is declared; it has no code.
''' </summary>
Public Class SplashScreen1

End Class
