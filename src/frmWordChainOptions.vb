Public Class frmWordChainOptions

End Class
