''' <summary>
''' Collects the options for this activity and hands them on through shared settings. Button1 copies
''' the two definition and word boxes into GiveDef and GiveWord, sets ActivityOptions to "A" when
''' the cut-out box is ticked and to "0" otherwise, then opens frmFormatHeadings. Button2 goes back
''' to frmChooseWords and keeps none of the choices. Each button shows the next form before closing
''' this one, and Escape returns to the title form.
''' </summary>
Public Class frmRansomOptions

    Private Sub frmRansomOptions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmRansomOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        lblLabel2.BackColor = Color.Transparent
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GiveDef = chkGiveDef.Checked
        GiveWord = chkGiveWord.Checked
        If chkCutOut.Checked Then ActivityOptions = "A" Else ActivityOptions = "0"
        frmFormatHeadings.Visible = True
        Me.Close()
    End Sub
End Class
