Public Class frmWheelSearch

End Class
