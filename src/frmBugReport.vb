Public Class frmBugReport

End Class
