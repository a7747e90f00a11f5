Public Class frmManager

End Class
