Public Class frmAboutBox1

End Class
