''' <summary>
''' Collects the worksheet headings (a title, two blank lines for name and date, and directions) and
''' stores them in shared variables before frmPleaseWait is shown. Several option forms lead here,
''' and Back uses ActivityNumber to reopen the right one. For activity 19 it also keeps, in
''' DHClueOption, which of four radio buttons was chosen.
''' </summary>
Public Class frmFormatHeadings

    Private Sub frmFormatHeadings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmFormatHeadings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        txtTitle.Text = ActivityName
        ' These defaults are set on every load, so text typed on an earlier visit is not kept.
        txtBL1.Text = "Name: ______________________________"
        txtBL2.Text = "Date: ____________"
        txtDirections.Text = ""
        ' Only the Dictionary Hunt asks how much of each word to show.
        GroupBox2.Visible = (ActivityNumber = 19)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Back goes to the form that opened this one.
        Select Case ActivityNumber
            Case 14 : frmCLOZEOptions.Visible = True
            Case 1 : frmCrosswordoptions1.Visible = True
            ' Activities 6 and 27 also return to the riddle chooser, not only 7 and 8.
            Case 6, 7, 8, 27 : frmChooseRiddle.Visible = True
            Case 3, 5, 21, 26, 29, 30, 36, 37, 41 : frmOptionsWordSearch1.Visible = True
            Case 17 : frmChooseColorIn.Visible = True
            Case 18 : frmHWOptions.Visible = True
            Case 25 : frmRansomOptions.Visible = True
            Case Else : frmChooseWords.Visible = True
        End Select
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WSTitle = txtTitle.Text
        BL1 = txtBL1.Text
        BL2 = txtBL2.Text
        WSDirections = txtDirections.Text
        ' The radio buttons are read whether or not their group is shown. If none is checked,
        ' DHClueOption keeps its earlier value.
        If RB1.Checked Then DHClueOption = 1
        If RB2.Checked Then DHClueOption = 2
        If RB3.Checked Then DHClueOption = 3
        If RB4.Checked Then DHClueOption = 4
        frmPleaseWait.Visible = True
        Me.Close()
    End Sub
End Class
