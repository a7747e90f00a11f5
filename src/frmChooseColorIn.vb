Public Class frmChooseColorIn

End Class
