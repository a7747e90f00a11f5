Public Class frmOptionsWordSearch1

End Class
