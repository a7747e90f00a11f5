''' <summary>
''' The options of the puzzles and quizzes, shown by ActivityNumber: size, shape and difficulty of
''' a word search, the clue bank, the choices of the secret code, quiz, wheel and license plates,
''' the One Away hints and the hidden picture of a picross.
''' </summary>
Public Class frmOptionsWordSearch1

    Private Sub frmOptionsWordSearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmOptionsWordSearch1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Me.Text = ActivityName & " Options"
        ' A shape is always selected, so cmbShape.Text has a value when activity 37 passes it to
        ' MakeShape.
        cmbShape.SelectedIndex = 0

        ' Each group is shown only for the activities that read it in Button1. Activity 29, for
        ' example, shows both the bank and the choice groups.
        grpSize.Visible = (ActivityNumber = 37)
        grpBank.Visible = (ActivityNumber = 1 Or ActivityNumber = 21 Or ActivityNumber = 29 Or ActivityNumber = 30 Or ActivityNumber = 37 Or ActivityNumber = 41)
        grpChoices.Visible = (ActivityNumber = 3 Or ActivityNumber = 5 Or ActivityNumber = 29 Or ActivityNumber = 36)
        grpOneAway.Visible = (ActivityNumber = 26)
        grpPicture.Visible = (ActivityNumber = 41)

        If ActivityNumber = 21 Then rbBankC.Text = "No word bank"
        Select Case ActivityNumber
            Case 3
                rbChoice1.Text = "Give the word; the definitions to choose from go across"
                rbChoice2.Text = "Give the word; each definition to choose from on its own line"
                rbChoice3.Text = "Give the definition; choose the word"
            Case 5
                rbChoice1.Text = "Encode the definitions (students write the word)"
                rbChoice2.Text = "Encode the words"
            Case 36
                rbChoice1.Text = "Make each plate from the definition"
                rbChoice2.Text = "Make each plate from the word"
            Case 29
                rbChoice1.Text = "Words read only clockwise, or outward along a spoke"
                rbChoice2.Text = "Words read either way"
        End Select
        ' Only activity 3 has a third choice; the others offer two.
        rbChoice3.Visible = (ActivityNumber = 3)

        ' A words-only list has no definitions to offer; a crossword then has only scrambled clues.
        If WordsOnly Then
            rbBankB.Enabled = False
            chkGiveDef.Checked = False
            chkGiveDef.Enabled = False
            If ActivityNumber = 1 Then
                rbBankA.Enabled = False
                rbBankC.Checked = True
            End If
            ' Activities 5 and 36 fall back to the word option, since the definition option needs
            ' definitions.
            If ActivityNumber = 5 Or ActivityNumber = 36 Then
                rbChoice1.Enabled = False
                rbChoice2.Checked = True
            End If
        End If

        If ActivityNumber = 41 Then
            lstPictures.Items.Clear()
            For Each PicFile As String In IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\picross", "*.pbm")
                lstPictures.Items.Add(IO.Path.GetFileNameWithoutExtension(PicFile))
            Next
            If lstPictures.Items.Count > 0 Then lstPictures.SelectedIndex = 0
        End If

        ' The visible groups are stacked under the heading.
        Dim Top As Integer = lblLabel2.Bottom + 10
        For Each Grp As GroupBox In New GroupBox() {grpSize, grpBank, grpChoices, grpOneAway, grpPicture}
            If Grp.Visible Then
                Grp.Top = Top
                Grp.Left = (Me.ClientSize.Width - Grp.Width) / 2
                Top = Grp.Bottom + 10
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ActivityNumber = 21 Then
            frmChooseRiddle.Visible = True
        Else
            frmChooseWords.Visible = True
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only activities with a visible bank group store a bank letter. For activity 29 the
        ' choice goes to SpinType, so both values are kept.
        If grpBank.Visible Then
            If rbBankA.Checked Then ActivityOptions = "A"
            If rbBankB.Checked Then ActivityOptions = "B"
            If rbBankC.Checked Then ActivityOptions = "C"
        End If
        Select Case ActivityNumber
            Case 37
                MakeShape(nudSize.Value, cmbShape.Text)
                MakeEasy = chkEasy.Checked
            Case 3
                If rbChoice1.Checked Then ActivityOptions = "0"
                If rbChoice2.Checked Then ActivityOptions = "A"
                If rbChoice3.Checked Then ActivityOptions = "B"
            Case 5
                ' Activity 5 keeps A for encoded definitions and B for encoded words.
                If rbChoice1.Checked Then ActivityOptions = "A" Else ActivityOptions = "B"
            Case 36
                GiveDef = rbChoice1.Checked
                GiveWord = rbChoice2.Checked
            Case 29
                If rbChoice1.Checked Then SpinType = 1 Else SpinType = 2
            Case 26
                GiveDef = chkGiveDef.Checked
                MakeEasy = chkHints.Checked
            Case 41
                ' Exiting before Me.Close keeps the form open so that a picture can be picked.
                If lstPictures.SelectedIndex < 0 Then
                    MsgBox("You must choose a picture first!")
                    Exit Sub
                End If
                PicrossFileName = My.Application.Info.DirectoryPath & "\picross\" & lstPictures.Text & ".pbm"
                ' The picture is read here, so PFilled is filled before the headings form is
                ' shown.
                ReadPicture(PicrossFileName)
        End Select
        ' The crossword has a second options form of its own; every other activity goes straight
        ' to the headings.
        If ActivityNumber = 1 Then
            frmCrosswordoptions1.Visible = True
        Else
            frmFormatHeadings.Visible = True
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the puzzle size and marks in WSShape the cells of the shape that hold letters. Only a
    ''' square fills the whole grid, and only a square sets JustASquare.
    ''' </summary>
    Public Sub MakeShape(ByVal Size As Integer, ByVal Shape As String)
        ' Centre is the middle of 1 to Size: for Size 9 it is 5, and for Size 10 it is 5.5,
        ' between two cells.
        Dim Centre As Double = (Size + 1) / 2
        PuzzleSizeX = Size
        PuzzleSizeY = Size
        JustASquare = (Shape = "Square")
        Array.Clear(WSShape, 0, WSShape.Length)
        ' A square grows by a row and a column while the words do not fit, so all of it is usable.
        If JustASquare Then Size = WSShape.GetUpperBound(0)
        For X As Integer = 1 To Size
            For Y As Integer = 1 To Size
                Select Case Shape
                    ' A cell is in the circle when its distance from the centre is at most half
                    ' the size. For Size 9, cell (1, 5) is 4 away and inside, while the corner (1,
                    ' 1), about 5.66 away, is outside.
                    Case "Circle" : WSShape(X, Y) = (X - Centre) ^ 2 + (Y - Centre) ^ 2 <= (Size / 2) ^ 2
                    ' The diamond adds the distances along each axis. For Size 9, (3, 3) sums to 4
                    ' and is inside; (2, 2) sums to 6 and is outside.
                    Case "Diamond" : WSShape(X, Y) = Math.Abs(X - Centre) + Math.Abs(Y - Centre) <= Size / 2
                    Case Else : WSShape(X, Y) = True
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads a plain (P1) portable bitmap of 50 columns and 30 rows into PFilled(column, row): a 1
    ''' is a filled cell.
    ''' </summary>
    Public Sub ReadPicture(ByVal FileName As String)
        Dim Bits As New System.Text.StringBuilder
        Dim Header As New List(Of String)
        ' Text after # is a comment and is dropped. The first three tokens (the P1 mark, the width
        ' and the height) go to Header, and every later token is added to Bits.
        For Each Line As String In IO.File.ReadAllLines(FileName)
            If Line.Contains("#") Then Line = Line.Substring(0, Line.IndexOf("#"))
            For Each Part As String In Line.Split(New Char() {" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
                If Header.Count < 3 Then Header.Add(Part) Else Bits.Append(Part)
            Next
        Next
        Array.Clear(PFilled, 0, PFilled.Length)
        For Y As Integer = 1 To 30
            For X As Integer = 1 To 50
                ' Header(1) is the width, so the bit for column X of row Y sits at (Y - 1) × width
                ' + X - 1. With a width of 50, cell (3, 2) reads bit 52.
                PFilled(X, Y) = (Bits((Y - 1) * CInt(Header(1)) + X - 1) = "1"c)
            Next
        Next
    End Sub
End Class
