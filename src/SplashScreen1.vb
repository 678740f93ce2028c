''' <summary>
''' The splash the main form shows while it loads.
''' </summary>
Public Class SplashScreen1

End Class
