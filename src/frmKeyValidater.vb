Public Class frmKeyValidater

End Class
