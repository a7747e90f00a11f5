''' <summary>
''' Lets the user choose a background character and a text colour for a small crossword preview. The
''' radio buttons and the colour list write the shared values CWBackground and CWColor, and each
''' handler then calls ShowPreview to redraw from those values. Load sets defaults before the first
''' draw. Escape returns to frmTitle, and the buttons switch to other forms; in each case the next
''' form is shown and this one is closed.
''' </summary>
Public Class frmCrosswordoptions1
    Private Sub frmCrosswordoptions1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmCrosswordoptions1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)

        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        Label1.BackColor = Color.Transparent
        ' Index 0 matches the Black default set below, so the list and CWColor start out in step.
        ColorList.SelectedIndex = 0

        CWBackground = 32
        CWColor = Color.Black

        ShowPreview()

    End Sub

    Private Sub ShowPreview()
        Dim MiddleRow As String = ""
        ' ChrW turns the stored code into the single character that fills the grid cells.
        Dim Background As String = ChrW(CWBackground)
        Dim EdgeRow As String = ""
        Dim PreviewFont As Font
        Dim i As Integer

        ' Both rows are seven characters wide: the edge row is seven background characters, and
        ' the middle row wraps five fixed characters in one background character at each end. This
        ' keeps the three lines aligned.
        For i = 1 To 7
            EdgeRow = EdgeRow + Background
        Next

        MiddleRow = Background & "ǽǼǼǼǼ" & Background

        ' Families(1) is the second family in pFC, so the collection must hold at least two.
        PreviewFont = New Font(pFC.Families(1).Name, 40, FontStyle.Regular)
        PreviewBox.Font = PreviewFont
        PreviewBox.ForeColor = CWColor
        PreviewBox.Text = EdgeRow & vbCrLf & MiddleRow & vbCrLf & EdgeRow

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmOptionsWordSearch1.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        frmFormatHeadings.Visible = True
        Me.Close()

    End Sub

    Private Sub BC1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BC1.CheckedChanged

        ' Sets the shared background code and redraws; BC2 to BC4 follow the same pattern with
        ' their own codes.
        CWBackground = 507
        ShowPreview()

    End Sub

    Private Sub BC2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BC2.CheckedChanged

        CWBackground = 383
        ShowPreview()

    End Sub

    Private Sub BC3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BC3.CheckedChanged

        CWBackground = 506
        ShowPreview()

    End Sub

    Private Sub BC4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BC4.CheckedChanged

        CWBackground = 32
        ShowPreview()

    End Sub


    Private Sub ColorList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorList.Click, ColorList.KeyUp
        ' Because this also handles KeyUp, keyboard selection updates the colour too. Any index
        ' outside 0 to 8, such as -1, leaves CWColor unchanged, but the preview still redraws.
        Select Case ColorList.SelectedIndex
            Case 0
                CWColor = Color.Black
            Case 1
                CWColor = Color.DarkRed
            Case 2
                CWColor = Color.DarkBlue
            Case 3
                CWColor = Color.DarkGreen
            Case 4
                CWColor = Color.Gold
            Case 5
                CWColor = Color.DarkOrange
            Case 6
                CWColor = Color.DarkViolet
            Case 7
                CWColor = Color.DeepPink
            Case 8
                CWColor = Color.DarkGray
        End Select
        ShowPreview()
    End Sub

End Class
