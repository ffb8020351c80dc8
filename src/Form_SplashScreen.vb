''' <summary>
''' Splash window that the tests expect at start-up and from About, showing download and trial text.
''' </summary>
Public Class Form_SplashScreen

End Class
