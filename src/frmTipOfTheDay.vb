Public Class frmTipOfTheDay

End Class
