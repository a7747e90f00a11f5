''' <summary>
''' The reminder an unlicensed copy shows as it quits. It is the last form, so closing it ends the
''' program.
''' </summary>
Public Class frmRegReminder

    Private Sub frmRegReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
