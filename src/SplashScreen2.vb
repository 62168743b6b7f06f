''' <summary>
''' A window with no code of its own, shown beside Form1 once the splash ends.
''' </summary>
Public Class SplashScreen2
    Inherits System.Windows.Forms.Form

End Class
