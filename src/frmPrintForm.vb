Public Class frmPrintForm

End Class
