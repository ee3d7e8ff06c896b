Public Class SplashForm
End Class
