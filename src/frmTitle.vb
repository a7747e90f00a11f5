' Builds the program's title screen. On load it reads the settings file line by line, checks the
' bundled word list, and lays out a grid of activity buttons from a button list, marking which
' activities the current registration unlocks. GetINFO must run before MakeButtons, because it
' sets FullRegged, ListPath and the tip flags that the layout and later forms read. Clicking a
' button stores the activity name, number and registration state in variables outside this form,
' opens the activity form and closes this one. If a file check fails or the screen is too small,
' Timer1 is enabled and ends the program once loading finishes.
Imports System.IO
Imports System.ComponentModel


Public Class frmTitle

    ''' <summary>
    ''' Both arrays are indexed by GameCount, which runs from 1 to 40 (4 columns times 10 rows), so
    ''' slot 0 and slots above 40 stay empty.
    ''' </summary>
    Private btnTitleButton(100) As System.Windows.Forms.Button
    Private lblRegged(100) As System.Windows.Forms.Label
    ''' <summary>
    ''' X, Y and Z are loop counters shared by GetINFO and MakeButtons. X also carries the count of
    ''' labels read from the button file into the button-building loops.
    ''' </summary>
    Private X, Y, Z As Integer
    ''' <summary>
    ''' G is a scratch string reused for each settings line, each button label and each page path.
    ''' </summary>
    Private G As String
    Private H As String
    ''' <summary>
    ''' ButtonRegged(n) is True when the activity on button n is unlocked. ButtonClick reads it
    ''' through the button's Tag.
    ''' </summary>
    Private ButtonLabel(100) As String
    Private ButtonRegged(100) As Boolean
    ''' <summary>
    ''' Set by frmTitle_Load so that Timer1_Tick can skip the corrupt-file message when the
    ''' screen-size message has already been shown.
    ''' </summary>
    Private DisplayCrash As Boolean

    ''' <summary>
    ''' Loads every line of the locked word list into lstCheat. It then checks the line count and
    ''' five entries at fixed indexes against fixed words.
    ''' </summary>
    Private Sub CheckCheat()
        Dim Crash As Boolean
        Crash = False
        lstCheat.Items.Clear()

        Dim sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\data\thelists.lok")
        While sr.Peek <> -1
            lstCheat.Items.Add(sr.ReadLine())
        End While
        sr.Close()

        ' The count is checked first. A shorter file would make one of the indexed reads below
        ' fail instead of setting Crash.
        If lstCheat.Items.Count <> 383 Then
            Crash = True
        End If

        If lstCheat.Items(23) <> "arbitrary" Then
            Crash = True
        End If

        If lstCheat.Items(382) <> "peach" Then
            Crash = True
        End If

        If lstCheat.Items(101) <> "finite" Then
            Crash = True
        End If

        If lstCheat.Items(300) <> "seven" Then
            Crash = True
        End If

        If lstCheat.Items(3) <> "access" Then
            Crash = True
        End If

        ' The program is not ended here. Enabling Timer1 lets the load finish, and the tick then
        ' shows the error and ends the program.
        If Crash = True Then
            Timer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the settings file, where each line's meaning depends only on its position (1 to 12).
    ''' It then saves the updated tip state and checks the main registration.
    ''' </summary>
    Private Sub GetINFO()

        Dim GoodToGo As Boolean
        Dim DateCompare As Date = Now
        Dim TipsToday As Boolean

        Dim RegNumber As String

        RegUserName = ""
        RegNumber = ""

        ' On first run the settings file is created from the template copy, so the reader below
        ' always has a file to open.
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\data\ams.dat") Then
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\data\ams.new", My.Application.Info.DirectoryPath & "\data\ams.dat")
        End If

        Dim sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\data\ams.dat", System.Text.Encoding.Default)

        X = 1
        While sr.Peek <> -1
            G = sr.ReadLine()
            Select Case X
                Case 1
                    RegUserName = G
                Case 2
                    RegNumber = G
                Case 3
                    ListPath = G
                    ' The literal placeholder text means the default list path inside the data
                    ' folder.
                    If LCase(ListPath) = "listpath" Then
                        ListPath = My.Application.Info.DirectoryPath & "\data\thelists.dat"
                    End If
                Case 4
                    PreferredFont = G
                Case 5
                    If G = "AutoClipArt" Then
                        AutoClipArt = True
                    Else
                        AutoClipArt = False
                    End If
                Case 6
                    AutoClipArtFile = G
                    If LCase(G) = "default" Then
                        AutoClipArtFile = My.Application.Info.DirectoryPath & "\images\pencil.jpg"
                    Else
                        AutoClipArtFile = My.Application.Info.DirectoryPath & "\images\autoclipart.png"
                    End If

                Case 7
                    If LCase(G) = "tips on" Then
                        TipsOn = True
                        ShowTips = True
                    Else
                        TipsOn = False

                    End If

                Case 8
                    ' A tip number is accepted only if it round-trips through Val and Str. For
                    ' example, "5" passes, but for "5x" Val gives 5, Str gives " 5" and Trim gives
                    ' "5", which does not equal "5x", so TipNumber keeps its old value.
                    If Trim(Str(Val(G))) = G Then
                        TipNumber = Val(G)
                    End If

                Case 9
                    LangHold = G

                Case 10
                    FolderPath = G
                    If LCase(FolderPath) = "folderpath" Then
                        FolderPath = My.Application.Info.DirectoryPath & "\data\folders.dat"
                    End If

                Case 11
                    If G = "Font" Then
                        InstallFonts()
                        GoodToGo = True
                    Else
                        GoodToGo = False
                    End If

                Case 12
                    H = DateCompare.ToShortDateString
                    If Trim(G) = Trim(H) Then
                        ShowTips = False
                    End If

                    If TipsOn And ShowTips Then
                        TipsToday = True
                    End If

            End Select

            X = X + 1
        End While

        sr.Close()

        ' If the list file named by the settings is missing, it is recreated from the template
        ' before anything reads it.
        If Not My.Computer.FileSystem.FileExists(ListPath) Then
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\data\thelists.new", ListPath)
        End If

        ' The first argument of each ChangeDatFile call matches the line positions handled in the
        ' Select Case above.
        If GoodToGo Then
            ChangeDatFile(11, "Font Run")
        End If

        ' Today's date and the next tip number are stored so that the same day does not show tips
        ' again and the next session starts at the following tip.
        If TipsToday Then
            ChangeDatFile(12, DateCompare.ToShortDateString)
            ChangeDatFile(8, Trim(Str(TipNumber + 1)))
        End If

        ' RegCheck is cleared before TestReg and read afterwards as its result, so a stale True
        ' from an earlier check cannot leak through.
        RegCheck = False
        Call TestReg(RegUserName, "AMVSuite", RegNumber)

        If RegCheck Then
            FullRegged = True
            Me.Text = "Complete Suite " & LicenseType & " Registered to " & RegUserName
            HowToRegisterToolStripMenuItem.Visible = False
            EnterRegistrationCodesToolStripMenuItem.Text = "License Information"
            UnlockAdditionalWordListsToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Unregistered users get the reminder form, and only this form closes. Any registered user
    ''' ends the whole program at once with End.
    ''' </summary>
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        If Not FullRegged And Not PartialRegged Then
            frmRegReminder.Visible = True
            Me.Close()
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' Reads the button labels, checks each activity's registration when the suite is not fully
    ''' registered, and builds a 4 by 10 grid of buttons sized from the form. For example, a 1000 by
    ''' 800 form gives 200 by 32 buttons, with columns starting at 40, 280, 520 and 760 and rows
    ''' starting at 320 and spaced 38.4 apart.
    ''' </summary>
    Private Sub MakeButtons()
        Dim BoxWidth, BoxHeight As Integer
        Dim SkipLine, StarHeight, BWidth, BHeight As Integer
        Dim TopPos, SidePos As Integer
        Dim GameCount As Integer
        Dim CharSize As Integer
        Dim removeThis As Integer
        Dim fNum As Integer
        If Screen.PrimaryScreen.Bounds.Height < 1000 Then
            CharSize = 12
        Else
            CharSize = 14
        End If

        PartialRegged = False

        'Using the screen size, figure the width and height of each button
        BoxWidth = Me.Width / 5
        BoxHeight = Me.Height / 25

        'Using the screen size, figure the top and left indents for the buttons
        TopPos = Me.Height * 0.4
        ' 4.6 box widths cover four buttons plus three gaps of 0.2 box width each. Half of what
        ' remains centres the grid: (1000 - 920) / 2 = 40.
        SidePos = (Me.Width - (BoxWidth * 4.6)) / 2

        BWidth = 4
        BHeight = 10
        GameCount = 1

        ' SkipLine and StarHeight are the width and height of the red star label drawn on each
        ' locked button.
        SkipLine = 15
        StarHeight = 15

        Dim GameRead As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\data\buttons.dat", System.Text.Encoding.Default)
        ' If the worksheet button file exists, populate the "Game" array with it's data.
        X = 1

        While GameRead.Peek <> -1

            ButtonLabel(X) = GameRead.ReadLine
            ' Blank lines are read into the current slot and then overwritten by the next line. A
            ' "-" line records the current position in removeThis and is also overwritten, so
            ' every button from that position on is hidden later.
            If Not Len(Trim(ButtonLabel(X))) = 0 And Not ButtonLabel(X) = "-" Then
                X = X + 1
            ElseIf ButtonLabel(X) = "-" Then
                removeThis = X
            End If

        End While


        GameRead.Close()

        If Not FullRegged Then
            ' The record file is created only once, with one default record per label. X is one
            ' past the last kept label, so X records are written and read.
            fNum = FreeFile()
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\data\buttons.dbf") Then
                FileOpen(fNum, My.Application.Info.DirectoryPath & "\data\buttons.dbf", OpenMode.Binary)
                For Y = 1 To X
                    GameInfo(Y).GName = ButtonLabel(Y)
                    GameInfo(Y).GUname = "-"
                    GameInfo(Y).GRegCode = "0"
                    FilePut(fNum, GameInfo(Y))
                Next
                FileClose(fNum)
            End If

            lstReggedGames.Items.Clear()

            FileOpen(fNum, My.Application.Info.DirectoryPath & "\data\buttons.dbf", OpenMode.Binary)
            For Y = 1 To X
                ' Records are read in order, so record Y is assumed to match button label Y. Each
                ' saved user name and code is tested against that record's activity name.
                FileGet(fNum, GameInfo(Y))
                RegCheck = False
                TestReg(GameInfo(Y).GUname, GameInfo(Y).GName, GameInfo(Y).GRegCode)
                If RegCheck Then
                    lstReggedGames.Items.Add(GameInfo(Y).GName)
                    Regged = True
                End If
            Next
            FileClose(fNum)
        End If

        ' PartialRegged is only True when at least one activity is registered and the full suite
        ' is not.
        If Regged And Not FullRegged Then
            PartialRegged = True
            Me.Text = "ActivityMaker Vocabulary Suite: Partially Licensed Version"
        End If

        ' Generate a button for each defined worksheet.
        For X = 0 To (BWidth - 1)

            For Y = 0 To (BHeight - 1)
                G = ButtonLabel(GameCount)
                If PartialRegged Then
                    For Z = 0 To (lstReggedGames.Items.Count - 1)
                        ' Labels are matched against the registered names after trimming both
                        ' sides, so trailing spaces in either file do not matter.
                        If Trim(lstReggedGames.Items(Z)) = Trim(G) Then
                            ButtonRegged(GameCount) = True
                            Exit For
                        End If
                    Next
                ElseIf FullRegged Then
                    ButtonRegged(GameCount) = True
                End If

                ' Create a new button object.
                btnTitleButton(GameCount) = New System.Windows.Forms.Button

                btnTitleButton(GameCount).Cursor = Cursors.Hand
                ' Set the position and size of the button.
                btnTitleButton(GameCount).Location = New System.Drawing.Point(SidePos + X * BoxWidth * 1.2, TopPos + Y * BoxHeight * 1.2)
                btnTitleButton(GameCount).Size = New System.Drawing.Size(BoxWidth, BoxHeight)
                ' Labels of 25 characters or more get a font two points smaller so they fit the
                ' button.
                If Len(G) < 25 Then
                    btnTitleButton(GameCount).Font = New System.Drawing.Font("Comic Sans MS", CharSize, System.Drawing.FontStyle.Bold)
                Else
                    btnTitleButton(GameCount).Font = New System.Drawing.Font("Comic Sans MS", CharSize - 2, System.Drawing.FontStyle.Bold)
                End If

                If Not ButtonRegged(GameCount) Then
                    btnTitleButton(GameCount).Image = My.Resources.NBButton
                Else
                    btnTitleButton(GameCount).Image = My.Resources.NBpaperY
                End If
                btnTitleButton(GameCount).ImageAlign = ContentAlignment.TopLeft

                ' Give the button a default name.
                btnTitleButton(GameCount).Text = G

                ' Make sure the button takes on the appearance of a normal windows button, otherwise we will
                ' not be able to see the background color or icon.
                btnTitleButton(GameCount).UseVisualStyleBackColor = True

                ' Set the TabIndex property for each button so that tabbing works properly with the first
                ' button having a TabIndex of zero.
                btnTitleButton(GameCount).TabIndex = GameCount - 1

                ' The tag property indicates which worksheet button was selected by the users.
                btnTitleButton(GameCount).Tag = GameCount

                ' Buttons at or after the "-" position are created but hidden. Their star labels
                ' are never created, and the add step below still puts them on the form.
                If removeThis > 0 And GameCount >= removeThis Then
                    btnTitleButton(GameCount).Visible = False
                ElseIf Not FullRegged Then
                    ' Add a regged label.
                    lblRegged(GameCount) = New System.Windows.Forms.Label

                    ' The regged label will be of the form, "*".
                    lblRegged(GameCount).Text = "*"
                    lblRegged(GameCount).Font = New System.Drawing.Font("Times New Roman", 16, System.Drawing.FontStyle.Bold)
                    lblRegged(GameCount).BackColor = Color.White
                    lblRegged(GameCount).ForeColor = Color.Red
                    ' Set the position and size of the regged label.
                    lblRegged(GameCount).Location = New System.Drawing.Point(SidePos + X * BoxWidth * 1.2 + BoxWidth - SkipLine - 3, TopPos + Y * BoxHeight * 1.2 + 3)
                    lblRegged(GameCount).Size = New System.Drawing.Size(SkipLine, StarHeight)
                End If


                ' Add the buttons to the form.
                If Trim(G) <> "" Then
                    If Not ButtonRegged(GameCount) Then
                        Me.Controls.Add(lblRegged(GameCount))
                        lblStarLabel.Visible = True
                    End If
                    Me.Controls.Add(btnTitleButton(GameCount))

                    AddHandler btnTitleButton(GameCount).Click, AddressOf ButtonClick
                End If

                ' Increment the GameCount for looping through the buttons
                GameCount = GameCount + 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the button text as the activity name and the Tag as the index into ButtonRegged. A
    ''' locked activity is pointed at the locked word list. A name not listed below leaves
    ''' ActivityNumber unchanged.
    ''' </summary>
    Private Sub ButtonClick(ByVal Sender As Object, ByVal e As EventArgs)

        ActivityName = Sender.text
        Dim LoadButton As System.Windows.Forms.Button
        LoadButton = TryCast(Sender, Button)
        If ButtonRegged(LoadButton.Tag) Then
            ActivityRegged = True
        Else
            ActivityRegged = False
            ListPath = My.Application.Info.DirectoryPath & "\data\thelists.lok"
        End If

        ActivityOptions = "0"


        Select Case ActivityName
            Case "Study Guide"
                ActivityNumber = 4
            Case "Definition Fill-In"
                ActivityNumber = 9
            Case "Dictionary Hunt"
                ActivityNumber = 19
            Case "Word Search"
                ActivityNumber = 37
            Case "Scramble"
                ActivityNumber = 2
            Case "Crossword Puzzle"
                ActivityNumber = 1
            Case "Multiple Choice Quiz"
                ActivityNumber = 3
            Case "Write Sentences"
                ActivityNumber = 28
            Case "Alphabetize"
                ActivityNumber = 10
            Case "Fill-In Quiz"
                ActivityNumber = 33
            Case "Matching Quiz"
                ActivityNumber = 32
            Case "True/False Quiz"
                ActivityNumber = 24
            Case "Word Bank Quiz"
                ActivityNumber = 34
            Case "Snake Search"
                ActivityNumber = 30
            Case "Last Word Scramble"
                ActivityNumber = 38
            Case "Riddle Worksheet"
                ActivityNumber = 6
            Case "Secret Code"
                ActivityNumber = 5
            Case "Coded Riddle Worksheet"
                ActivityNumber = 7
            Case "Crypto-Quip Worksheet"
                ActivityNumber = 8
            Case "Scramble W/ Riddle"
                ActivityNumber = 27
            Case "Bulletin Board Signs"
                ActivityNumber = 13
            Case "Vocabulary BINGO"
                ActivityNumber = 15
            Case "One Away Worksheet"
                ActivityNumber = 26
            Case "Handwriting Practice"
                ActivityNumber = 18
            Case "Vocabulary Color-In"
                ActivityNumber = 17
            Case "CLOZE Worksheet"
                ActivityNumber = 14
            Case "Last Word Scramble"
                ActivityNumber = 38
            Case "Class Word Chain"
                ActivityNumber = 39
            Case "Flash Cards"
                ActivityNumber = 11
            Case "Memory Game"
                ActivityNumber = 12
            Case "Spelling Quiz"
                ActivityNumber = 20
            Case "License Plates Worksheet"
                ActivityNumber = 36
            Case "Ransom Notes Worksheet"
                ActivityNumber = 25
            Case "Hangman Pages"
                ActivityNumber = 35
            Case "Vocabulary Picross"
                ActivityNumber = 41
            Case "Blackout"
                ActivityNumber = 16
            Case "Riddle Blackout"
                ActivityNumber = 21
            Case "Wheel Search"
                ActivityNumber = 29
                ' Wheel Search is the only activity that sets an option. All others keep the "0"
                ' set above.
                ActivityOptions = "A"

        End Select

        ' The activity form is shown before this form closes, so the application still has a
        ' visible form.
        frmActivityInfo.Visible = True
        Me.Close()

    End Sub




    Private Sub AboutThisProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutThisProgramToolStripMenuItem.Click
        frmAboutBox1.ShowDialog()
    End Sub

    Private Sub VocabularyListsAndOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VocabularyListsAndOptionsToolStripMenuItem.Click
        frmManager.Visible = True
        Me.Close()
    End Sub

    Private Sub CyvelorSoftwareHomePageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CyvelorSoftwareHomePageToolStripMenuItem.Click
        G = "http://www.gepetosoftware.example"
        OpenDocument(G)
    End Sub

    Private Sub CyvelorSoftwareSupportPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CyvelorSoftwareSupportPageToolStripMenuItem.Click
        G = "http://www.gepetosoftware.example/supporthome.htm"
        OpenDocument(G)
    End Sub


    Private Sub EnterRegistrationCodesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterRegistrationCodesToolStripMenuItem.Click
        frmRegistration.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes the method name of stack frame 7 at close time and acts only when it is
    ''' "CallWindowProc". In that case an unregistered user is shown the reminder form.
    ''' </summary>
    Private Sub frmTitle_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim trace As New StackTrace(True)

        Dim stackFrame As StackFrame = trace.GetFrame(7)
        Dim LastRoutine As String = stackFrame.GetMethod().Name.ToString()


        Select Case LastRoutine

            Case "SendMessage"
            Case "CallWindowProc"
                If Not FullRegged And Not PartialRegged Then
                    frmRegReminder.Visible = True
                    Me.Close()
                End If
            Case "DispatchMessageW"
        End Select

    End Sub


    Private Sub frmTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ScreenSize(Me)
        ' Backslashes are replaced with the platform's path separator before the background image
        ' is loaded.
        Me.BackgroundImage = System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath & "\images\ams-title.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        lblCopyrightLabel.Text = My.Application.Info.Copyright & " by Joe Ixnoto"
        lblCopyrightLabel.BackColor = Color.Transparent
        lblStarLabel.BackColor = Color.Transparent


        ' GetINFO must come before MakeButtons, which relies on FullRegged. The word-list check
        ' runs before the buttons are built.
        GetINFO()
        CheckCheat()

        MakeButtons()
        MakeAMFont()

        ' The screen message is shown here, so DisplayCrash tells Timer1 not to add the
        ' corrupt-file message before ending.
        If Screen.PrimaryScreen.WorkingArea.Width < 1024 Then
            MsgBox("This program requires a minimum screen resolution of 1024X768. Please adjust the resolution under your computer's 'Display Properties' and try again.")
            DisplayCrash = True
            Timer1.Enabled = True
        Else
            DisplayCrash = False
        End If

        ' The tip dialog is opened from Timer2 rather than from Load, so it appears after the
        ' title form is on screen.
        If ShowTips Then
            Timer2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The timer is disabled first so the tick cannot repeat while the message box is open. End
    ''' then stops the program whichever check failed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If Not DisplayCrash Then
            MsgBox("Error: One or more program files appear to be corrupt. Please reinstall the program to fix the problem.")
        End If
        End
    End Sub

    Private Sub HelpAndUserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpAndUserGuideToolStripMenuItem.Click
        G = My.Application.Info.DirectoryPath & "\ams-help\amsindex.htm"
        OpenDocument(G)

    End Sub

    Private Sub OpenASavedWorksheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenASavedWorksheetToolStripMenuItem.Click
        OpenFileDialog1.Title = "Choose an Activity to Open"
        OpenFileDialog1.Filter = "Rich Text Format (*.rtf) | *.rtf"
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.FileName = ""

        Dim Success As System.Windows.Forms.DialogResult
        Success = OpenFileDialog1.ShowDialog()

        If Success <> Windows.Forms.DialogResult.Cancel And OpenFileDialog1.FileName.Length <> 0 Then
            frmWorksheetForm.ActivityBox.LoadFile(OpenFileDialog1.FileName)
            ' The answer key path is built by removing the 4-character extension and adding a
            ' suffix. For example, "Week1.rtf" becomes "Week1 (Answer Key).rtf", and that file is
            ' loaded only if it exists.
            If IO.File.Exists(OpenFileDialog1.FileName.Substring(0, Len(OpenFileDialog1.FileName) - 4) & " (Answer Key).rtf") Then
                frmWorksheetForm.AnswerBox.LoadFile(OpenFileDialog1.FileName.Substring(0, Len(OpenFileDialog1.FileName) - 4) & " (Answer Key).rtf")
            End If
            frmWorksheetForm.Visible = True
            Me.Close()

        End If
    End Sub

    Private Sub HowToRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToRegisterToolStripMenuItem.Click
        G = "http://www.gepetosoftware.example/activitymakervs_purchase.htm"
        OpenDocument(G)
    End Sub

    ''' <summary>
    ''' This is a one-shot timer: it disables itself before showing the tip dialog.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        frmTipOfTheDay.ShowDialog()
    End Sub

    Private Sub TipOfTheDayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipOfTheDayToolStripMenuItem.Click
        frmTipOfTheDay.ShowDialog()
    End Sub

    Private Sub UnlockAdditionalWordListsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockAdditionalWordListsToolStripMenuItem.Click
        frmListRegistration.ShowDialog()

    End Sub
End Class
