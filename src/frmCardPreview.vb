Public Class frmCardPreview

End Class
