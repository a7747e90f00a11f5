Public Class frmHWOptions

End Class
