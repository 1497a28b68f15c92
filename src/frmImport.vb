Public Class frmImport

End Class
