Public Class frmLangChoose

End Class
