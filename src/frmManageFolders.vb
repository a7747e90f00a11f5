Public Class frmManageFolders

End Class
