''' <summary>
''' Introduces the activity named by the shared ActivityName and sends the teacher to the next step.
''' Next opens the riddle chooser for activities 7 and 8 and the list chooser for every other
''' activity. Back or Escape returns to frmTitle. Each exit shows the next form before this one
''' closes.
''' </summary>
Public Class frmActivityInfo

    Private Sub frmActivityInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmActivityInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        Me.Text = ActivityName
        lblActivityName.Text = ActivityName
        ' Activities 7 and 8 are built from riddles, not from a word list.
        If ActivityNumber = 7 Or ActivityNumber = 8 Then
            lblNextStep.Text = "Click Next to choose the riddles for this activity."
        Else
            lblNextStep.Text = "Click Next to choose a vocabulary list for this activity."
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmTitle.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This test must match the one in Load, so the form that opens is the step the label
        ' promised.
        If ActivityNumber = 7 Or ActivityNumber = 8 Then
            frmChooseRiddle.Visible = True
        Else
            frmChooseList.Visible = True
        End If
        Me.Close()
    End Sub
End Class
