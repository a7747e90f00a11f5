' Lets the user pick a vocabulary list, optionally narrowed to one folder, and loads that list's
' words for the chosen activity. Load runs Initialize first, which reads the list file into the
' hidden lstTempHold and the folder file into lstTempFolderHold and cmbFolderList. GetLists then
' builds the visible entries with word counts, and it runs again whenever the folder changes.
' Button1 strips the count suffix, calls GetWords to fill the shared Word and Definition arrays,
' and checks whether a words-only list suits the current activity before handing off to
' frmChooseWords. The scratch fields G, H, X, Y and Z are shared by all these methods.
Imports System.IO


Public Class frmChooseList
    ''' <summary>
    ''' ListLang row n holds a tagged list's language tag in column 1 and its untagged name in
    ''' column 2; column 0 is only ever set to "-". LangCount counts the tagged lists and is the
    ''' next free row. Startup stays True until the first cmbFolderList change event has been
    ''' swallowed.
    ''' </summary>
    Dim ListLang(1000, 2) As String, LangCount As Integer, Startup As Boolean
    ''' <summary>
    ''' Shared scratch fields. GetLists and Initialize use Z as a loop counter and GetWords uses X,
    ''' Y and Z, so none of these methods may be called from inside another's loop without
    ''' clobbering its position.
    ''' </summary>
    Dim X As Integer, Y As Integer, Z As Integer, G As String, H As String

    Private Sub ChooseList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Escape returns to the title screen
        If e.KeyCode = Keys.Escape Then
            ' The title form is made visible before this form closes so the application still has
            ' a window on screen.
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub ChooseList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set up the description bar and the format
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Me.Button1.Image = My.Resources.NBButton
        Me.Button1.ImageAlign = ContentAlignment.MiddleLeft
        Me.Button2.Image = My.Resources.NBButton
        Me.Button2.ImageAlign = ContentAlignment.MiddleLeft
        Me.Button1.Cursor = Cursors.Hand
        Me.Button2.Cursor = Cursors.Hand
        Me.lblLabel2.BackColor = System.Drawing.Color.Transparent
        ' Resets shared state for a new choice: LangHold "E" is the English default that GetWords
        ' tests against, and ListName is cleared.
        LangHold = "E"
        WordsOnly = False
        ListName = ""
        ' Must be set before Initialize, because Initialize selects a folder programmatically and
        ' that raises SelectedIndexChanged.
        Me.Startup = True
        Me.Label1.Text = "These lists are intended only for evaluation of this program. When you register ActivityMaker Vocabulary Suite, you will be able to add any number of your own vocabulary lists for practice. Imagine being able to study Foreign Language, Science, Social Studies, Literature, or vocabulary from any subject with any of these great activities or instant quizzes! Click here for information on how you can unlock this program!"
        ' Registered copies hide the evaluation notice and show Button3, which opens the list
        ' manager.
        If ActivityRegged = True Then
            Me.Label1.Visible = False
            Me.Button3.Visible = True
        End If
        ' The form is shown before the files are read, so it is on screen while the lists load.
        Me.Show()

        'Then initialize the list of lists and words.
        Initialize()
        ' GetLists depends on Initialize having filled lstTempHold and set the folder selection.
        ' If Initialize found no lists, GetLists only starts Timer1.
        GetLists()
        Me.Label2.Visible = False
        Me.lstTheLists.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Go back to choose an activity
        frmActivityInfo.Visible = True
        Me.Close()
    End Sub

    Private Sub Initialize()
        Dim CurLists As StreamReader, Count As Integer, cntr1 As Integer
        Dim CF As StreamReader

        ' Every slot starts as "-" so unused rows never match a list name when GetWords scans
        ' ListLang.
        For cntr1 = 0 To UBound(ListLang)
            For Count = 0 To UBound(ListLang, 2)
                ListLang(cntr1, Count) = "-"
            Next Count
        Next cntr1
        'The line after each list marker holds the list name, which may carry a language tag
        Me.lstTempHold.Items.Clear()
        ' A marker is placed before the file's first line, so the file's first non-blank line is
        ' read as the first list's name. After each name come alternating word and definition
        ' lines until the next marker.
        Me.lstTempHold.Items.Add("<New List>")
        ' The whole list file is read with the system default encoding, and blank lines are
        ' dropped.
        CurLists = New StreamReader(ListPath, System.Text.Encoding.Default)
        Do While CurLists.Peek() <> -1
            G = ""
            G = CurLists.ReadLine()
            If G <> "" Then Me.lstTempHold.Items.Add(G)
        Loop
        CurLists.Close()

        ' Only the synthetic marker is present, so the file had no non-blank lines.
        If lstTempHold.Items.Count < 2 Then
            MsgBox("No Lists Found!")
            Exit Sub
        End If

        Me.cmbFolderList.Items.Clear()
        Me.cmbFolderList.Items.Add("All Vocabulary Lists")
        Me.lstTempFolderList.Items.Clear()
        Me.lstTempFolderHold.Items.Clear()
        'Display the lists in the folder options combobox
        If Dir(FolderPath) <> "folders.dat" Then
            H = FolderPath.Substring(0, Len(FolderPath) - 3) & "lok"
        Else
            H = FolderPath
        End If
        CF = New StreamReader(H, System.Text.Encoding.Default)
        Do While CF.Peek() <> -1
            G = ""
            G = CF.ReadLine()
            lstTempFolderHold.Items.Add(G)
            ' A line starting with "^" names a folder. The lines after it, up to the next "^"
            ' line, name the lists in that folder. Every line is kept in lstTempFolderHold for
            ' GetLists to scan later.
            If G.StartsWith("^") Then
                G = G.Substring(1, Len(G) - 1)
                cmbFolderList.Items.Add(G)
            End If
        Loop
        CF.Close()
        If CurFolder <> "" Then
            For Me.X = 0 To Me.cmbFolderList.Items.Count - 1
                If CurFolder = Me.cmbFolderList.Items(Me.X) Then
                    ' Setting SelectedIndex raises SelectedIndexChanged. The Startup flag makes
                    ' that first event skip GetLists, since Load calls it itself. If CurFolder is
                    ' not found, all lists are shown.
                    Me.cmbFolderList.SelectedIndex = Me.X
                    Exit For
                End If
            Next Me.X
            ' The For loop finishes with X equal to Count only when no Exit For happened, i.e.
            ' CurFolder was not found.
            If Me.X = Me.cmbFolderList.Items.Count Then Me.cmbFolderList.SelectedIndex = 0
        Else : Me.cmbFolderList.SelectedIndex = 0
        End If

        ' The tag pattern is only applied to names of five or more characters, so "[S]a" stays as
        ' it is.
        For Me.Z = 0 To Me.lstTempHold.Items.Count - 1
            If Me.lstTempHold.Items.Item(Me.Z) = "<New List>" Then
                G = Me.lstTempHold.Items.Item(Me.Z + 1)
                ' A name such as "[S]Spanish" is split into tag "S" and name "Spanish". The name is
                ' written back untagged so later lookups by name match. LangCount ends as the number
                ' of tagged lists.
                If Len(G) > 4 AndAlso (G.Substring(0, 1) = "[" And G.Substring(2, 1) = "]") Then
                    ListLang(Me.LangCount, 1) = G.Substring(1, 1)
                    G = G.Substring(3, Len(G) - 3)
                    ListLang(Me.LangCount, 2) = G
                    Me.LangCount += 1
                    Me.lstTempHold.Items.Item(Me.Z + 1) = G
                End If
            End If
        Next Me.Z
    End Sub

    ''' <summary>
    ''' Fills lstTheLists with "Name (N words)" entries. NumWords is a Single that grows by 0.5 per
    ''' line, so one word/definition pair counts as one word. Example: marker, "Animals", "cat",
    ''' "feline", "dog", "canine": the count is reset to -0.5 at the marker, the name line brings it
    ''' to 0, and the four pair lines bring it to 2.
    ''' </summary>
    Private Sub GetLists()
        'This will get the lists of the list
        lstTheLists.Items.Clear()
        Dim OldList As String, ThisList As Boolean, NoDefs As Boolean
        Dim NumWords As Single, TotalWords As Integer
        Dim Cntr As Integer
        NumWords = 0
        TotalWords = 0
        ListName = ""
        OldList = ""
        lstTempFolderList.Items.Clear()

        ' The form cannot usefully stay open with no lists, so the exit is deferred to
        ' Timer1_Tick, which opens frmManager and closes this form.
        If lstTempHold.Items.Count < 2 Then
            Timer1.Enabled = True
            Exit Sub
        End If

        ' Index 0 is "All Vocabulary Lists"; any higher index restricts the display to the names
        ' found under that folder's "^" header.
        If Me.cmbFolderList.SelectedIndex > 0 Then
            'Only load the lists in the specified folder
            'First get the list of lists in that folder
            For Cntr = 0 To lstTempFolderHold.Items.Count - 1
                H = lstTempFolderHold.Items.Item(Cntr)
                If H.StartsWith("^") Then
                    H = H.Substring(1, Len(H) - 1)
                    If H = cmbFolderList.Text Then Exit For
                End If
            Next Cntr
            ' Step past the header line. If the folder header was not found, Cntr is already past
            ' the end and nothing is copied.
            Cntr = Cntr + 1
            If Cntr <= Me.lstTempFolderHold.Items.Count - 1 Then
                Do Until Cntr > (Me.lstTempFolderHold.Items.Count - 1)
                    H = lstTempFolderHold.Items.Item(Cntr)
                    If H.StartsWith("^") Then Exit Do
                    lstTempFolderList.Items.Add(H)
                    Cntr = Cntr + 1
                Loop
            End If

        End If
        ' Each marker ends the previous list, so the count gathered so far is attached to
        ' OldList's entry. ThisList True means the current list is outside the folder: its lines
        ' are not counted and OldList is not advanced to it.
        For Me.Z = 0 To Me.lstTempHold.Items.Count - 1
            If Me.lstTempHold.Items.Item(Me.Z) = "<New List>" Then
                G = Me.lstTempHold.Items.Item(Me.Z + 1)
                ListName = G

                If cmbFolderList.SelectedIndex = 0 Then
                    lstTheLists.Items.Add(G)
                    ThisList = False
                Else
                    For Cntr = 0 To lstTempFolderList.Items.Count - 1
                        If Trim(ListName) = Trim(lstTempFolderList.Items.Item(Cntr)) Then
                            lstTheLists.Items.Add(ListName)
                            ThisList = False
                            Exit For
                        End If
                        ThisList = True
                    Next Cntr
                End If

                ' The line just before a marker is the previous list's last line, and "-----"
                ' there marks a words-only list. In this single-line form the Else belongs to the
                ' inner If, so at Z = 0 NoDefs keeps its value.
                If Z > 0 Then If lstTempHold.Items.Item(Z - 1) = "-----" Then NoDefs = True Else NoDefs = False
                'if this new list is not the one we've been counting the words for then put the number of words in the list
                For Cntr = 0 To lstTheLists.Items.Count - 1
                    If OldList = lstTheLists.Items.Item(Cntr) Then
                        If Not NoDefs Then
                            lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) & " (" & Trim(Str(NumWords)) & " words)"
                        Else
                            lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) & " (" & Trim(Str(NumWords)) & " words- no definitions)"
                        End If
                        Exit For
                    End If
                Next Cntr
                'reset the values for the next list
                If Not ThisList Then
                    TotalWords = TotalWords + NumWords
                    ' Starting at -0.5 cancels the 0.5 that the list's own name line will add.
                    NumWords = -0.5
                    OldList = ListName
                End If
            Else
                If Not ThisList Then
                    NumWords = NumWords + 0.5
                End If
            End If
        Next Me.Z

        'We still need to do the last list
        For Cntr = 0 To lstTheLists.Items.Count - 1
            If OldList = lstTheLists.Items.Item(Cntr) Then Exit For
        Next Cntr
        ' The file's last line plays the role that the line before a marker plays inside the loop.
        If lstTempHold.Items.Item(lstTempHold.Items.Count - 1) = "-----" Then NoDefs = True Else NoDefs = False
        ' No list is shown when the chosen folder names no list in the file.
        If lstTheLists.Items.Count = 0 Then
            MsgBox("No Lists Found")
            Exit Sub
        End If
        ' Cntr runs past the end when OldList was already labelled at the marker of a later list
        ' outside the folder; only its words are left to add.
        If Cntr > (lstTheLists.Items.Count - 1) Then
            TotalWords = TotalWords + NumWords
        ElseIf Len(Trim(lstTheLists.Items.Item(Cntr))) > 0 Then
            If Not NoDefs Then
                lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) & " (" & Trim(Str(NumWords)) & " words)"
            Else
                lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) & " (" & Trim(Str(NumWords)) & " words- no definitions)"
            End If
            TotalWords = TotalWords + NumWords
        End If
        ' Str puts a leading space before non-negative numbers, which gives the spacing inside the
        ' caption.
        Me.Text = "Choose a list: " & Str(TotalWords) & " words available in " & Str(lstTheLists.Items.Count) & " word lists."
        ' CurList is saved by Button1 before the suffix is stripped, so it matches the full entry
        ' text, compared case-insensitively. If it is not found, nothing is selected.
        If CurList = "" Then
            lstTheLists.SelectedIndex = 0
        Else
            For Me.X = 0 To Me.lstTheLists.Items.Count - 1
                If LCase(lstTheLists.Items.Item(Me.X)) = LCase(CurList) Then Exit For
            Next Me.X
            If Me.X < Me.lstTheLists.Items.Count Then Me.lstTheLists.SelectedIndex = Me.X
        End If
    End Sub

    Private Sub cmbFolderList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFolderList.SelectedIndexChanged
        ' Only the first change event after Load is ignored. Every later folder choice rebuilds
        ' the display.
        If Startup = True Then
            Startup = False
        Else
            Call GetLists()
        End If
    End Sub

    ''' <summary>
    ''' Fills Word and Definition from index 1 with the pairs of the list named by ListName, then
    ''' sets TotalWords to the number of pairs stored. This TotalWords is not the local variable of
    ''' GetLists.
    ''' </summary>
    Private Sub GetWords()
        'this puts the words from the current list into a string array
        Dim Lang As Boolean

        Lang = False

        ' Clears both arrays so entries left over from a longer, earlier list cannot show through.
        Array.Clear(Word, 0, Word.Length)
        Array.Clear(Definition, 0, Definition.Length)

        ' LangCount is the first unused slot and still holds "-", so including it in the scan
        ' matches nothing for a real name.
        For X = 0 To LangCount
            ' A tagged list opens frmLangChoose modally with LangHold preset to the tag. Any
            ' result other than "E" swaps the pair order, so the first line becomes the Definition
            ' and the second becomes the Word.
            If ListLang(X, 2) = ListName Then
                LangHold = ListLang(X, 1)
                frmLangChoose.ShowDialog()
                If LangHold <> "E" Then 'this word list is not in English
                    Lang = True
                End If
                Exit For
            End If
        Next X

        G = ""
        ' Finds the marker whose next line is ListName. If no marker matches, Y ends at Count, the
        ' loop below does not run, and TotalWords becomes 0.
        For Y = 0 To Me.lstTempHold.Items.Count - 1
            If Me.lstTempHold.Items.Item(Y) = "<New List>" Then
                If ListName = Me.lstTempHold.Items.Item(Y + 1) Then Exit For
            End If
        Next Y

        X = 0
        ' Starts two past the marker to skip the marker and the name line. Together with the Z = Z
        ' + 1 below, each pass consumes one two-line pair.
        For Z = (Y + 2) To Me.lstTempHold.Items.Count - 1
            If Me.lstTempHold.Items.Item(Z) = "<New List>" Then Exit For
            X = X + 1
            ' X is stepped back so the stored count stays at 1000 when the loop exits.
            If X > 1000 Then
                MsgBox("There are over 1000 words on this list. The current size limit per list is 1000. Only the first 1000 will be used.")
                X = X - 1
                Exit For
            End If
            ' A pair with either line blank is skipped, and its slot is reused by the next pair.
            If Trim(Me.lstTempHold.Items.Item(Z)) = "" Or Trim(Me.lstTempHold.Items.Item(Z + 1)) = "" Then
                X = X - 1
            Else
                If Lang Then
                    Definition(X) = Me.lstTempHold.Items.Item(Z)
                    Word(X) = Me.lstTempHold.Items.Item(Z + 1)
                Else
                    Definition(X) = Me.lstTempHold.Items.Item(Z + 1)
                    Word(X) = Me.lstTempHold.Items.Item(Z)
                End If
            End If
            Z = Z + 1
        Next Z
        TotalWords = X
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Text is empty when no entry is selected.
        If lstTheLists.Text = "" Then
            MsgBox("You need to choose a list!")
            Exit Sub
        End If
        ListName = lstTheLists.Text
        CurList = ListName
        ' Scans back from the end for the last "(" to remove the count suffix. Example: in
        ' "Animals (2 words)" the "(" is at position 9, Substring(0, 8) gives "Animals ", and Trim
        ' gives "Animals".
        X = Len(ListName)
        Do Until X < 1
            If Mid(ListName, X, 1) = "(" Then Exit Do
            X = X - 1
        Loop

        ListName = ListName.Substring(0, X - 1)
        ListName = Trim(ListName)

        Call GetWords()
        ' A first stored definition of "-----" is how a words-only list is recognised.
        If Definition(1) = "-----" Then
            WordsOnly = True
        Else
            WordsOnly = False
        End If

        If WordsOnly = True Then
            G = ""
            Dim CanContinue As Boolean = True
            'This is a words only list - check if that's OK and give an explanation
            Select Case ActivityNumber
                Case 4 'Study Guide
                    G = "You have chosen a words-only list for your study guide. Note that the " & _
                    "guide will be printed without definitions."
                Case 9 'Definition FIll-IN
                    G = "You have chosen a words-only list for your 'Definition Fill-IN' " & _
                    "Activity. Although the activity can be created, no answer key will be generated."
                Case 19 'Dictionary Hunt
                    G = "You have chosen a words-only list for your 'Dictionary Hunt' " & _
                    "Activity. This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 3 'Multiple Choice Quiz
                    G = "You have chosen a words-only list for your 'Multiple Choice Quiz'. " & _
                    "This activity requires definitions and cannot be created without " & _
                    "them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 37 'Word Search Puzzle
                    G = "You have chosen a words-only list for your Word Search Puzzle. " & _
                    "Note that you will only have the option of using the words or scrambled " & _
                    "words for clues since there are no definitions availble."
                Case 30 'Snake Search Puzzle
                    G = "You have chosen a words-only list for your Snake Search Puzzle. " & _
                    "Note that you will only have the option of using the words or scrambled " & _
                    "words for clues since there are no definitions availble."
                Case 1 'Crossword Puzzle
                    G = "You have chosen a words-only list for your Crossword Puzzle. " & _
                    "Note that you will only have the option of using scrambled words for " & _
                    "clues since there are no definitions availble."
                Case 2 'Scramble
                    G = "You have chosen a words-only list for your 'Scramble' Activity. " & _
                    "Note that you will not have the option of using the definition as a " & _
                    "hint if you continue."
                Case 28 'Write Sentences
                Case 10 'Alphabetize
                Case 39 'Class Word Chain
                    G = "You have chosen a words-only list for your 'Class Word Chain' " & _
                    "Activity. This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 33 'Fill-In Quiz
                    G = "You have chosen a words-only list for your 'Definition Fill-In' " & _
                    "Activity. This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 34 'Word Bank Quiz
                    G = "You have chosen a words-only list for your 'Word Bank Quiz'. " & _
                    "This activity requires definitions and cannot be created without " & _
                    "them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 32 'Matching Quiz
                    G = "You have chosen a words-only list for your 'Matching Quiz'. " & _
                    "This activity requires definitions and cannot be created without " & _
                    "them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 24 'True False Quiz
                    G = "You have chosen a words-only list for your 'True-False Quiz'. " & _
                    "This activity requires definitions and cannot be created without " & _
                    "them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 6 'Riddle Worksheet
                    G = "You have chosen a words-only list for your 'Riddle Worksheet' " & _
                    "Activity. This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity. " & _
                    "A good alternative would be a 'Scramble W/ Riddle Worksheet', which " & _
                    "does not require definitions."
                    CanContinue = False
                Case 5 'Secret Code
                    G = "You have chosen a words-only list for your 'Secret Code' " & _
                    "Activity. Note that you will not have the option of using the definitions " & _
                    "if you continue."
                Case 27 'Scramble W/ Riddle
                Case 13 'Bulletin Board Signs
                    G = "You have chosen a words-only list for your Bulletin Board Signs. " & _
                    "Note that you will not have the option of using the definitions " & _
                    "if you continue."
                Case 15 'Vocab Bingo
                    G = "You have chosen a words-only list for your Vocabulary Bingo Game. " & _
                    "Note that the teacher call sheet will not contain the definitions if " & _
                    "you continue."
                Case 26 'One Away
                    G = "You have chosen a words-only list for your 'One-Away' Activity. " & _
                    "Note that the teacher call sheet will not contain the definitions if " & _
                    "you continue."
                Case 17 'Color-In
                    G = "You have chosen a words-only list for your Color-In Acitvity. " & _
                    "This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 18 'Handwriting Practice
                    G = "You have chosen a words-only list for your Handwriting Practice " & _
                    "Acitvity. Note that you will not have the option of using the definitions " & _
                    "if you continue."
                Case 11 'Flash Cards
                    G = "NOTE: You have chosen a words-only list for your Flash Cards. " & _
                    "Definitions will not appear on the cards if you continue."
                Case 12 'Memory Game
                    G = "NOTE: You have chosen a words-only list for your Memory Game. " & _
                    "This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 25 'Ransom Notes
                    G = "You have chosen a words-only list for your 'Ransom Notes' " & _
                    "Activity. This activity requires definitions and cannot be created " & _
                    "without them. Please choose another word list or a different activity."
                    CanContinue = False
                Case 16 'BlackOut
                    G = "You have chosen a words-only list for your Blackout Activity. " & _
                    "Note that you will not have the option of using the definitions " & _
                    "if you continue."
                Case 21 'Riddle Blackout
                    G = "You have chosen a words-only list for your 'Riddle Blackout' " & _
                    "Activity. Note that you will not have the option of using the definition " & _
                    "as a hint if you continue."
                Case 29 'Wheel Search Puzzle
                    G = "You have chosen a words-only list for your Wheel Search Puzzle. " & _
                    "Note that you will only have the option of using the words or scrambled " & _
                    "words for clues since there are no definitions availble."
            End Select
            If Trim(G) <> "" Then
                MsgBox(G)
            End If
            If Not CanContinue Then 'Don't clear definitions, this word list is not compatible with this activity
                Exit Sub
            End If
            ' Every words-only list that is allowed to continue turns definition hints off.
            GiveDef = False
        ElseIf ActivityNumber = 2 And WordsOnly = False Then 'Scramble with Definition Hints
            If MsgBoxResult.No = MsgBox("For this Scramble workheet, would you like to give the word meaning as a hint?", vbYesNo) Then
                GiveDef = False
            Else
                GiveDef = True
            End If
        End If
        ' Hands off with ListName, CurList, Word, Definition, TotalWords, WordsOnly and GiveDef
        ' already set.
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The manager opens on top of this form, which stays open.
        frmManager.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        frmManageFolders.Visible = True
        Me.Close()
    End Sub

    Private Sub lstTheLists_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTheLists.DoubleClick
        ' A double-click goes through Button1's own check for an empty selection.
        Me.Button1.PerformClick()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Any delayed entries final tasks go here
        Me.Timer1.Enabled = False
        ' Repeats the empty-file test from GetLists, the only place that enables this timer.
        If lstTempHold.Items.Count < 2 Then
            frmManager.Visible = True
            Me.Close()
        End If
    End Sub
End Class
