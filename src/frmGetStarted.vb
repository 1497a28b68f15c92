Public Class frmGetStarted

End Class
