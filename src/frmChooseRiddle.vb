''' <summary>
''' Lets the user page through riddle and answer pairs read from a data file, then either pick one
''' pair for the activity or, in activities 7 and 8, collect up to eight pairs into the shared Word
''' and Definition arrays. Load fills two hidden list boxes in parallel, and FillRiddle copies the
''' pair at CurrentRiddleNumber into the edit boxes and sets the navigation buttons by position. The
''' forward and back buttons change that index and then call FillRiddle. Results leave through the
''' shared TheRiddle, TheAnswer, TotalWords, Word and Definition before the form opens the next form
''' and closes. When ActivityRegged is False, browsing stops at the third riddle and the boxes are
''' read-only.
''' </summary>
Public Class frmChooseRiddle
    Dim X, Y, Z As Integer
    Dim G, H As String
    Dim CurrentRiddleNumber As Integer

    Private Sub frmChooseRiddle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmChooseRiddle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ScreenSize(Me)         'Set screen resolution

        Dim riddlefilereader As IO.StreamReader

        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1


        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand

        lblLabel2.BackColor = Color.Transparent
        Label1.BackColor = Color.Transparent
        Label2.BackColor = Color.Transparent

        Button3.Image = My.Resources.NBButton
        Button3.ImageAlign = ContentAlignment.MiddleLeft
        Button4.Image = My.Resources.NBButton
        Button4.ImageAlign = ContentAlignment.MiddleLeft
        Button3.Cursor = Cursors.Hand
        Button4.Cursor = Cursors.Hand

        ' The file is read in alternating lines: each loop pass takes one line as a riddle and the
        ' next as its answer, and non-blank lines go into the matching list at the same index. For
        ' example, four lines give riddles at indices 0 and 1.
        riddlefilereader = New IO.StreamReader(My.Application.Info.DirectoryPath & "\data\riddles.dat", System.Text.Encoding.Default)

        While riddlefilereader.Peek <> -1
            G = ""
            G = riddlefilereader.ReadLine
            If G <> "" Then
                lstTempHold.Items.Add(G)
            End If
            G = ""
            G = riddlefilereader.ReadLine
            If G <> "" Then
                lstTempAnswerHold.Items.Add(G)
            End If
        End While
        riddlefilereader.Close()

        ' Clears the shared results and starts at index 0, which FillRiddle reads next.
        TheRiddle = ""
        TheAnswer = ""
        CurrentRiddleNumber = 0

        Call FillRiddle()

        If ActivityNumber = 7 Or ActivityNumber = 8 Then      'Activities where the riddles and answers are used as are...
            Button5.Visible = True      'Turns on the 'add this riddle to the worksheet' button
            Label3.Visible = True       'Turns on the 'total riddles used for this worksheet' label
            ' Button1 stays disabled until Button5 has added at least one riddle. The count and
            ' both arrays start empty, and here Word holds riddle text while Definition holds
            ' answers.
            Button1.Enabled = False
            lblLabel2.Text = "Choose one or more riddles to use for this activity..."
            TotalWords = 0
            Array.Clear(Word, 0, Word.Length)    'Resets array to empty
            Array.Clear(Definition, 0, Definition.Length)
        End If

        ' Unregistered users can only view the stored riddles and cannot type their own.
        If ActivityRegged = False Then
            RiddleBox.ReadOnly = True
            AnswerBox.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' Items are indexed directly, so callers must keep CurrentRiddleNumber inside the list. For
    ''' example, with five riddles at index 4, forward is disabled and back is enabled.
    ''' </summary>
    Private Sub FillRiddle()
        RiddleBox.Text = lstTempHold.Items(CurrentRiddleNumber)
        AnswerBox.Text = lstTempAnswerHold.Items(CurrentRiddleNumber)
        If CurrentRiddleNumber = lstTempHold.Items.Count - 1 Then       'Turn on or off the buttons depending on where we are in the list of riddles.
            Button3.Enabled = False     'Disable the forward button if we're at the end of the list
        Else        'Else...
            Button3.Enabled = True      'If not, leave the button set.
        End If
        If CurrentRiddleNumber = 0 Then
            Button4.Enabled = False     'Disable the backwards button if we're at the beginning of the list.
        Else        'Else...
            Button4.Enabled = True      'If not, leave the button set.
        End If
    End Sub

    ''' <summary>
    ''' Returns to the form that came before, which depends on the activity.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ActivityNumber = 7 Or ActivityNumber = 8 Then      'Activities where the riddles are used as-is...
            frmActivityInfo.Visible = True
        Else
            frmChooseWords.Visible = True
        End If
        Me.Close()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The box text is used as it stands, so an edited riddle replaces the stored one.
        TheRiddle = RiddleBox.Text
        TheAnswer = AnswerBox.Text

        If Trim(TheRiddle) = "" Or Trim(TheAnswer) = "" Then
            MsgBox("You cannot leave the boxes blank!")
            Exit Sub
        End If
        ' Activity 21 goes to the word search options, and every other activity goes to heading
        ' formatting.
        If ActivityNumber = 21 Then    'Word search, no formatting...
            frmOptionsWordSearch1.Visible = True
            Me.Close()
        Else
            frmFormatHeadings.Visible = True
            Me.Close()
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        CurrentRiddleNumber = CurrentRiddleNumber - 1
        Call FillRiddle()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CurrentRiddleNumber = CurrentRiddleNumber + 1
        ' Unregistered use is held to indices 0 to 2. Pressing forward at index 2 keeps it at 2,
        ' shows the reminder and redisplays the same riddle.
        If ActivityRegged = False Then
            If CurrentRiddleNumber > 2 Then
                CurrentRiddleNumber = 2
                MsgBox("The shareware version of ActivityMaker Vocabulary Suite will let you create worksheets using the first three riddles in the riddle database. When you register this program or this activity, the entire riddle database will be unlocked, along with the ability to type in your own riddles to use for activities! Click the <Registration> button on the title screen for details on registering.", , "Shareware Reminder")
            End If
        End If
        Call FillRiddle()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click     'Add riddle to the worksheet.
        TheRiddle = RiddleBox.Text
        TheAnswer = AnswerBox.Text
        If Trim(TheRiddle) = "" Or Trim(TheAnswer) = "" Then
            MsgBox("You cannot leave the boxes blank!")
            Exit Sub
        End If
        ' Entries are stored from index 1, so the first add writes Word(1) and Definition(1).
        TotalWords = TotalWords + 1
        Label3.Text = "Total Riddles Used for this Worksheet: " & Trim(Str(TotalWords))
        Word(TotalWords) = RiddleBox.Text
        Definition(TotalWords) = AnswerBox.Text
        ' Moves on to the next riddle, or back one from the last, by running those buttons'
        ' handlers, which also apply the unregistered limit.
        If CurrentRiddleNumber < lstTempHold.Items.Count - 1 Then
            Button3.PerformClick()
        Else
            Button4.PerformClick()
        End If
        ' Eight riddles is the cap, and after the eighth add the button is disabled.
        If TotalWords >= 8 Then
            Button5.Text = "You have reached the maximum number of riddles for this activity."
            Button5.Enabled = False
        End If
        Button1.Enabled = True
    End Sub
End Class
