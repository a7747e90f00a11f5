Public Class frmRansomOptions

End Class
