Public Class SplashScreen2

End Class
