''' <summary>
''' Shows the finished worksheet (ActivityBox) and its answer key (AnswerBox), one at a time.
''' </summary>
Public Class frmWorksheetForm

    Private Sub frmWorksheetForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmWorksheetForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        For Each B As Button In New Button() {btnShowKey, btnSave, btnMainMenu}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        ' The page keeps its width and is centred on the screen.
        ActivityBox.Left = (Me.ClientSize.Width - ActivityBox.Width) / 2
        AnswerBox.Left = ActivityBox.Left
        ActivityBox.Height = Me.ClientSize.Height - ActivityBox.Top - 4
        AnswerBox.Height = ActivityBox.Height
    End Sub

    Private Sub btnShowKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowKey.Click
        If AnswerBox.Visible Then
            AnswerBox.Visible = False
            ActivityBox.Visible = True
            btnShowKey.Text = "Show Answer Key"
        Else
            ActivityBox.Visible = False
            AnswerBox.Visible = True
            btnShowKey.Text = "Show Worksheet"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.FileName = WSTitle
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        SaveWorksheet(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Writes Name.rtf and, where the sheet has a key, Name (Answer Key).rtf: the pair that
    ''' frmTitle's Open a Saved Worksheet loads.
    ''' </summary>
    Public Sub SaveWorksheet(ByVal FileName As String)
        ActivityBox.SaveFile(FileName)
        If btnShowKey.Visible Then
            AnswerBox.SaveFile(FileName.Substring(0, Len(FileName) - 4) & " (Answer Key).rtf")
        End If
    End Sub

    Private Sub btnMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainMenu.Click
        frmTitle.Visible = True
        Me.Close()
    End Sub
End Class
