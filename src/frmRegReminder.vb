Public Class frmRegReminder

End Class
