Public Class frmChooseWords
    ''' <summary>
    ''' X and Y are form-level loop indices reused by every handler below, so one handler must not
    ''' call another from inside one of its own X or Y loops.
    ''' </summary>
    Private X, Y, Z As Integer
    ''' <summary>
    ''' G holds the raw InputBox text in Button4_Click; it is checked with IsNumeric before Val
    ''' turns it into a count.
    ''' </summary>
    Private G, H As String
    ''' <summary>
    ''' Escape shows the title form again and then closes this one.
    ''' </summary>
    Private Sub frmChooseWords_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()

        End If
    End Sub
    ''' <summary>
    ''' Positions are set in a chain, so each control's place depends on the one set before it; the
    ''' list is filled only after the layout is done.
    ''' </summary>
    Private Sub frmChooseWords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        Button3.Image = My.Resources.NBButton
        Button3.ImageAlign = ContentAlignment.MiddleLeft
        Button4.Image = My.Resources.NBButton
        Button4.ImageAlign = ContentAlignment.MiddleLeft
        Button5.Image = My.Resources.NBButton
        Button5.ImageAlign = ContentAlignment.MiddleLeft
        Button3.Cursor = Cursors.Hand
        Button4.Cursor = Cursors.Hand
        Button5.Cursor = Cursors.Hand
        lblLabel2.BackColor = Color.Transparent
        ' Everything right of the list is placed from its left edge; for a 1000-pixel-wide form
        ' the list starts at 200, and for a 300-wide list Label1 starts at 200 + 390 = 590.
        lstWords.Left = Me.Width * 0.2
        Label1.Top = lstWords.Top
        Label2.Top = Label1.Top + Label1.Height * 1.5
        Label1.Left = lstWords.Left + lstWords.Width * 1.3
        Label2.Left = Label1.Left
        Button3.Left = Label2.Left
        Button4.Left = Button3.Left
        Button5.Left = Button3.Left
        ' Buttons 3–5 are stacked down from Label2, each placed one and a half of its own height
        ' below the previous top.
        Button3.Top = Label2.Top + Label2.Height * 2
        Button4.Top = Button3.Top + Button3.Height * 1.5
        Button5.Top = Button4.Top + Button4.Height * 1.5


        Call FillWordList()

    End Sub
    ''' <summary>
    ''' Copies the global 1-based Word array into the 0-based list, so list index i holds Word(i +
    ''' 1); Button1_Click depends on this to find the definitions again.
    ''' </summary>
    Private Sub FillWordList()
        For X = 1 To TotalWords
            lstWords.Items.Add(Word(X))
        Next X
        Label2.Text = "Total words on this list useable for this activity: " & Trim(Str(lstWords.Items.Count))
        ' For lists of 20 words or fewer, all words start checked by calling the check-all handler
        ' directly; X is free here because the fill loop has already ended.
        If lstWords.Items.Count <= 20 Then Button3_Click(Button3, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Clears every check and refreshes the marked count, which becomes 0.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For X = 0 To lstWords.Items.Count - 1
            lstWords.SetItemCheckState(X, CheckState.Unchecked)
        Next X
        Label1.Text = "Total Words Marked: " & Trim(Str(lstWords.CheckedItems.Count))
    End Sub

    ''' <summary>
    ''' Checks every item and refreshes the marked count.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        For X = 0 To lstWords.Items.Count - 1
            lstWords.SetItemChecked(X, True)
        Next X
        Label1.Text = "Total Words Marked: " & Trim(Str(lstWords.CheckedItems.Count))

    End Sub

    ''' <summary>
    ''' Picks Val(G) distinct words at random after clearing all checks, and rejects non-numeric
    ''' input or more words than the list holds.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        G = InputBox("How many words do you want randomly selected for this activity?", "How many words do you want to pick?", "10")
        If Not IsNumeric(G) Then
            MsgBox("Invalid number. Please try again.")
            Exit Sub
        End If
        If Val(G) > lstWords.Items.Count Then
            MsgBox("There are only " & Trim(Str(lstWords.Items.Count)) & " words on this list!")
            Exit Sub
        End If
        ' Clearing first makes the final marked count equal the number requested, not that number
        ' plus earlier checks.
        For X = 0 To lstWords.Items.Count - 1
            lstWords.SetItemCheckState(X, CheckState.Unchecked)
        Next X
        For X = 1 To Val(G)
            ' Rnd is in [0,1), so for 5 items Rnd*4 lies in [0,4) and CInt rounds it to an index
            ' from 0 to 4.
            Y = CInt(Rnd() * (lstWords.Items.Count - 1))
            ' Already-picked indices are redrawn; because the request never exceeds the item
            ' count, an unchecked index is always left, though near-full requests may need many
            ' redraws.
            Do While lstWords.GetItemChecked(Y) = True
                Y = CInt(Rnd() * (lstWords.Items.Count - 1))
            Loop
            lstWords.SetItemChecked(Y, True)
        Next X
        Label1.Text = "Total Words Marked: " & Trim(Str(lstWords.CheckedItems.Count))

    End Sub

    ''' <summary>
    ''' Returns to the list chooser without changing the global word arrays.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseList.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits the checked words: it gathers them with their definitions, applies the current
    ''' activity's limits, overwrites the global Word and Definition arrays, and opens the next form
    ''' for ActivityNumber.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If lstWords.CheckedItems.Count = 0 Then
            MsgBox("You need to choose some words first!")
            Exit Sub
        End If
        ' The temporary arrays are used from index 1 upward and filled with a single space, so
        ' they hold up to 1000 entries.
        Dim TempWord(1000) As String
        Dim TempDef(1000) As String
        For X = 1 To 1000
            TempWord(X) = " "
            TempDef(X) = " "
        Next X
        ' For each checked item in list order, the first Word entry with the same text is found;
        ' e.g. checked indices 2 and 5 with unique words give TempWord(1) = Word(3) and
        ' TempWord(2) = Word(6). When two words match, the definition always comes from the
        ' earlier one.
        For X = 0 To lstWords.CheckedItems.Count - 1
            For Y = 1 To lstWords.Items.Count
                If Word(Y) = lstWords.Items(lstWords.CheckedIndices(X)) Then
                    TempWord(X + 1) = Word(Y)
                    TempDef(X + 1) = Definition(Y)
                    Exit For
                End If
            Next Y
        Next X
        ' Caps below only lower TotalWords; since the temporary arrays keep list order, a reduced
        ' selection keeps the earliest checked words and drops the later ones.
        TotalWords = lstWords.CheckedItems.Count
        ' Limits by activity number: some cases trim to a maximum with a notice, others Exit Sub
        ' below a minimum, and leaving that way happens before the globals are overwritten, so the
        ' user can adjust the checks and try again.
        Select Case ActivityNumber
            Case 29
                If TotalWords > 30 Then
                    MsgBox("There is a limit of 30 words when generating a Wheel Search Puzzle. Your selection has been reduced to 30 words.")
                    TotalWords = 30
                End If
            Case 37
                If TotalWords > 75 Then
                    MsgBox("There is a limit of 75 words when generating a Word Search Puzzle. Your selection has been reduced to 75 words.")
                    TotalWords = 75
                End If
            Case 30
                If TotalWords > 25 Then
                    MsgBox("There is a limit of 25 words when generating a Snake Search Puzzle. Your selection has been reduced to 25 words.")
                    TotalWords = 25
                End If
            Case 1
                ' Crossword counts outside 5 to 40 only raise a warning; the selection is kept as
                ' is.
                If TotalWords > 40 Then MsgBox("Note that the program may not be able to generate a crossword with this many words on a single page. ActivityMaker will try to make the puzzle with as many words as possible, but some words may be removed to make the puzzle fit on a page.")
                If TotalWords < 5 Then MsgBox("Note that the program may not be able to generate a crossword with this small of a word choice. Selecting 10 or more words would be better.")
            Case 3
                If TotalWords < 4 Then
                    MsgBox("ActivityMaker needs at least 4 words selected to make a Multiple-Choice Quiz")
                    Exit Sub
                End If
            Case 32
                If TotalWords < 2 Then
                    MsgBox("ActivityMaker needs at least 2 words selected to make a Matching Quiz")
                    Exit Sub
                End If
            Case 24
                If TotalWords < 2 Then
                    MsgBox("ActivityMaker needs at least 2 words selected to make a True/False Quiz")
                    Exit Sub
                End If
            Case 6
                If TotalWords > 20 Then
                    MsgBox("There is a limit of 20 words when generating a Riddle Worksheet. Your selection has been reduced to 20 words.")
                    TotalWords = 20
                End If
            Case 27
                If TotalWords > 20 Then
                    MsgBox("There is a limit of 20 words when generating a Riddle Worksheet. Your selection has been reduced to 20 words.")
                    TotalWords = 20
                End If
            Case 15
                If TotalWords < 5 Then
                    MsgBox("You must choose at least 5 words to make a playable BINGO card (25 or more words is even better).")
                    Exit Sub
                End If
            Case 39
                If TotalWords < 3 Then
                    MsgBox("You must choose at least 3 words to make a playable Class Word Chain.")
                    Exit Sub
                End If
            Case 17
                If TotalWords < 5 Then
                    MsgBox("You must choose at least 5 words to make a Color-In Page (30 or more words is even better).")
                    Exit Sub
                End If
                ' Large color-in selections are kept and only warned about here.
                If TotalWords > 35 Then
                    MsgBox("NOTE: Depending on the color-in picture that you choose, your list will be narrowed down to match the number of blanks in the picture.")
                End If
            Case 38
                If TotalWords < 7 Then
                    MsgBox("ActivityMaker needs at least 7 words selected to make a Last Word Scramble Activity")
                    Exit Sub
                End If
            Case 12
                If TotalWords < 2 Then
                    MsgBox("ActivityMaker needs at least 2 words selected to make a Memory Game (More than 10 words is recommended).")
                    Exit Sub
                End If
            Case 41
                If TotalWords > 30 Then
                    MsgBox("There is a limit of 30 words when generating a Vocabulary Picross. Your selection has been reduced to 30 words.")
                    TotalWords = 30
                End If

        End Select
        ' Overwriting comes after the lookup loop because that loop reads Word; doing it earlier
        ' would change the entries being matched. Entries past the new TotalWords are left
        ' unchanged.
        For X = 1 To TotalWords
            Word(X) = TempWord(X)
            Definition(X) = TempDef(X)
        Next X
        ' Opens the next step for the activity; several activity numbers share the same options
        ' form.
        Select Case ActivityNumber
            Case 29
                frmOptionsWordSearch1.Visible = True
            Case 37
                frmOptionsWordSearch1.Visible = True
            Case 30
                frmOptionsWordSearch1.Visible = True
            Case 5
                frmOptionsWordSearch1.Visible = True
            Case 1
                frmOptionsWordSearch1.Visible = True
            Case 3
                frmOptionsWordSearch1.Visible = True
            Case 6
                frmChooseRiddle.Visible = True
            Case 27
                frmChooseRiddle.Visible = True
            Case 13
                frmCardPreview.Visible = True
            Case 15
                frmPrintForm.Visible = True
            Case 26
                frmOptionsWordSearch1.Visible = True
            Case 17
                frmChooseColorIn.Visible = True
                ' The color-in activity sets ActivityOptions to "A" on the way to the picture
                ' chooser.
                ActivityOptions = "A"
            Case 18
                frmHWOptions.Visible = True
            Case 14
                frmCLOZEOptions.Visible = True
                ' Cases 14 and 39 close the form here as well as at the end of the method.
                Me.Close()
            Case 39
                frmWordChainOptions.Visible = True
                Me.Close()
            Case 11
                frmPrintForm.Visible = True
            Case 12
                frmPrintForm.Visible = True
            Case 25
                frmRansomOptions.Visible = True
            Case 36
                frmOptionsWordSearch1.Visible = True
            Case 41
                frmOptionsWordSearch1.Visible = True
            Case 16
                ' ActivityOptions becomes "B" when WordsOnly is set or the user declines
                ' definitions as clues, and "A" only when the user answers Yes.
                If WordsOnly = True Then
                    ActivityOptions = "B"
                Else
                    If MsgBoxResult.No = MsgBox("Do you want to give students the definitions as clues for each word?", MsgBoxStyle.YesNo) Then
                        ActivityOptions = "B"
                    Else
                        ActivityOptions = "A"
                    End If
                End If
                frmFormatHeadings.Visible = True
            Case 21
                frmChooseRiddle.Visible = True
            ' Any other activity number, including those validated above with no case here, such
            ' as 32 and 24, goes to the heading format form.
            Case Else
                frmFormatHeadings.Visible = True
        End Select

        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves selection change, mouse release and key release, so the marked count is
    ''' read again after a click or key press has changed a check state.
    ''' </summary>
    Private Sub lstWords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWords.SelectedIndexChanged, lstWords.MouseUp, lstWords.KeyUp
        Label1.Text = "Total Words Marked: " & Trim(Str(lstWords.CheckedItems.Count))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
End Class
