Public Class frmAddSymbol

End Class
