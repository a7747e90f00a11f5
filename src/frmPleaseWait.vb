Imports System.IO

Public Class frmPleaseWait
    ''' <summary>
    ''' X, Y, Z and F are scratch integers that every routine here uses in place of locals.
    ''' GetNewSpelling and ChangeSpelling assign X, which is why MakeSpellingQuiz counts its outer
    ''' loop with its own L. Any new caller of those helpers must not loop on X either.
    ''' </summary>
    Dim X, Y, Z, F As Integer
    ''' <summary>
    ''' G and H are scratch strings reused from routine to routine. H is also the word that
    ''' PictureBox2_Paint traces, so MakeHandwritingSheet has to set it before each Refresh.
    ''' </summary>
    Dim G, H As String
    Dim I As Single
    ' Inside a Form, Left and Right would bind to its position properties, so these pass the
    ' string forms through.
    Private Shadows Function Left(ByVal S As String, ByVal L As Integer) As String
        Return Strings.Left(S, L)
    End Function
    Private Shadows Function Right(ByVal S As String, ByVal L As Integer) As String
        Return Strings.Right(S, L)
    End Function
    ''' <summary>
    ''' Escape gives up the build, makes the title screen visible again and closes this form.
    ''' </summary>
    Private Sub frmPleaseWait_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The background is tiled from a resource image, and Label1 is made transparent so the image
    ''' shows behind its text.
    ''' </summary>
    Private Sub frmPleaseWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Label1.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Runs the Make routine for ActivityNumber and decides whether the worksheet's Show Key button
    ''' appears. The study guide, sentence sheet and handwriting sheet hide the button, and the
    ''' definition fill-in shows it only when definitions are in use. A number with no Case here
    ''' builds nothing beyond the header.
    ''' </summary>
    Private Sub MakeActivity()
        Me.Focus()
        ' WordUsed is cleared before any build, as MakeColorIN and MakeWordBankQuiz also do after
        ' a word bank, so every build starts with no word marked as used.
        Array.Clear(WordUsed, 0, WordUsed.Length)
        Select Case ActivityNumber
            Case 4 : MakeStudyGuide() : frmWorksheetForm.btnShowKey.Visible = False
            Case 9 : MakeDefinitionFillIN()
                ' A words-only definition sheet has no definitions to reveal, so its key button
                ' stays hidden.
                If WordsOnly = False Then
                    frmWorksheetForm.btnShowKey.Visible = True
                Else
                    frmWorksheetForm.btnShowKey.Visible = False
                End If
            Case 19 : MakeDictionaryHunt() : frmWorksheetForm.btnShowKey.Visible = True
            Case 37 : MakeWordSearch() : frmWorksheetForm.btnShowKey.Visible = True
            ' A failed snake search closes the worksheet and returns at once, before the key
            ' button is set.
            Case 30 : MakeSnakeSearch()
                If Failure = True Then
                    frmWorksheetForm.Close()
                    Exit Sub
                Else
                    frmWorksheetForm.btnShowKey.Visible = True
                End If
            Case 2 : MakeScramble() : frmWorksheetForm.btnShowKey.Visible = True
            Case 1 : MakeCrossword() : frmWorksheetForm.btnShowKey.Visible = True
            Case 3 : MakeQuiz() : frmWorksheetForm.btnShowKey.Visible = True
            Case 28 : MakeSentenceWS() : frmWorksheetForm.btnShowKey.Visible = False
            Case 10 : MakeAlphabetize() : frmWorksheetForm.btnShowKey.Visible = True
            Case 33 : MakeFillIn() : frmWorksheetForm.btnShowKey.Visible = True
            Case 34 : MakeWordBankQuiz() : frmWorksheetForm.btnShowKey.Visible = True
            Case 32 : MakeMatching() : frmWorksheetForm.btnShowKey.Visible = True
            Case 24 : MakeTrueFalse() : frmWorksheetForm.btnShowKey.Visible = True
            ' Activities 6 and 27 both run MakeRiddleSheet.
            Case 6 : MakeRiddleSheet() : frmWorksheetForm.btnShowKey.Visible = True
            Case 5 : MakeSecretCodeSheet() : frmWorksheetForm.btnShowKey.Visible = True
            Case 7 : MakeCodedRiddle() : frmWorksheetForm.btnShowKey.Visible = True
            Case 8 : MakeCryptoQuip() : frmWorksheetForm.btnShowKey.Visible = True
            Case 27 : MakeRiddleSheet() : frmWorksheetForm.btnShowKey.Visible = True
            Case 26 : MakeOneAway() : frmWorksheetForm.btnShowKey.Visible = True
            ' PictureBox2 has to be visible before MakeHandwritingSheet runs, because that routine
            ' repaints it and copies its image once for every word.
            Case 18 : PictureBox2.Visible = True : MakeHandwritingSheet() : frmWorksheetForm.btnShowKey.Visible = False
            Case 17 : MakeColorIN() : frmWorksheetForm.btnShowKey.Visible = True
            Case 14 : MakeCLOZE() : frmWorksheetForm.btnShowKey.Visible = True
            Case 38 : MakeLastWordScramble() : frmWorksheetForm.btnShowKey.Visible = True
            Case 20 : MakeSpellingQuiz() : frmWorksheetForm.btnShowKey.Visible = True
            Case 25 : MakeRansomNotes() : frmWorksheetForm.btnShowKey.Visible = True
            Case 36 : MakeLicensePlateSheet() : frmWorksheetForm.btnShowKey.Visible = True
            Case 35 : MakeHangmanPages() : frmWorksheetForm.btnShowKey.Visible = True
            Case 41 : MakePicross() : frmWorksheetForm.btnShowKey.Visible = True
            Case 16 : MakeBlackOut() : frmWorksheetForm.btnShowKey.Visible = True
            Case 21 : MakeRiddleBlackOut() : frmWorksheetForm.btnShowKey.Visible = True
            Case 29 : MakeWheelSearch() : frmWorksheetForm.btnShowKey.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Hides the vocabulary words inside the riddle's answer. Each of TotalWords words goes in
    ''' after a random character of TheAnswer, and the merged text is printed as one centred block
    ''' of capitals for students to black out. Below the block, the answer's letters appear as
    ''' ChrW(508) characters for the student to fill in. AnswerBox lists the hidden words in item
    ''' order and then gives the answer.
    ''' </summary>
    Private Sub MakeRiddleBlackOut()
        Dim InsertAt(), WordAt() As Integer
        Dim InWord() As Boolean
        Dim BreakDue As Boolean
        ' InsertAt and WordAt are indexed by item number from 1 to TotalWords, and InWord by
        ' character position in the merged string, so the merged string must stay within 1000
        ' characters.
        ReDim InsertAt(1000)
        ReDim WordAt(1000)
        ReDim InWord(1000)
        Array.Clear(InsertAt, 0, InsertAt.Length)
        Array.Clear(WordAt, 0, WordAt.Length)
        WSFont = New Font(pFC.Families(1).Name, 14, FontStyle.Regular)
        WSFont2 = New Font(PreferredFont, 12, FontStyle.Regular)
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = "The Riddle: " & TheRiddle & vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectedText = "The Riddle: " & TheRiddle & vbLf & vbLf
        frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
        frmWorksheetForm.AnswerBox.SelectionFont = WSFont2
        G = TheAnswer
        Randomize()
        For X = 1 To TotalWords
            ' InsertAt(X) is a position from 1 to Len(TheAnswer), and the word is placed right
            ' after that character. Two words that draw the same position go in one after the
            ' other, in item order.
            InsertAt(X) = Int(Rnd() * Len(TheAnswer) + 1)
            GetWordNumber()
            WordAt(X) = Wordnumber
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")   " & Word(Wordnumber) & vbLf & vbLf
        Next X
        H = ""
        Array.Clear(InWord, 0, InWord.Length)
        ' Spaces and the marks . ! , ? are dropped from the answer, but a word can still be
        ' inserted after the position of such a character. For example, with TheAnswer "A hat" and
        ' the word "sun" at position 2 (the space), H becomes "A" + "sun" + "hat", which is
        ' "Asunhat".
        For X = 1 To Len(TheAnswer)
            If Mid(G, X, 1) <> " " And Mid(G, X, 1) <> "." And Mid(G, X, 1) <> "!" And Mid(G, X, 1) <> "," And Mid(G, X, 1) <> "?" Then H = H & Mid(G, X, 1)
            For Y = 1 To TotalWords
                Wordnumber = WordAt(Y)
                If InsertAt(Y) = X Then
                    For Z = 1 To Len(Word(Wordnumber))
                        H = H & Mid(Word(Wordnumber), Z, 1)
                        ' Every letter of an inserted word except its last is flagged in InWord.
                        ' The answer's own letters stay unflagged because InWord was cleared just
                        ' before, so a line break can fall after a word's final letter but never
                        ' inside a word.
                        If Z <> Len(Word(Wordnumber)) Then InWord(Len(H)) = True
                    Next
                End If
            Next Y
        Next X
        frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
        BreakDue = False
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 16, FontStyle.Regular)
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
        ' A break is requested at every 40th character but put off until a position that is not
        ' flagged. Example: if positions 40 to 42 are the first three letters of a four-letter
        ' word, the line breaks after position 43.
        For X = 1 To Len(H)
            frmWorksheetForm.ActivityBox.SelectedText = UCase(Mid(H, X, 1))
            If X Mod 40 = 0 Then BreakDue = True
            If BreakDue = True AndAlso InWord(X) = False Then
                frmWorksheetForm.ActivityBox.SelectedText = vbLf
                ' The font and centring are set again after each line feed so that every line of
                ' the block keeps the 16-point centred format.
                frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 16, FontStyle.Regular)
                frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center : BreakDue = False
            End If
        Next X
        frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 16, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = "The Answer:" & vbLf
        frmWorksheetForm.ActivityBox.SelectionFont = WSFont
        G = ""
        ' Each letter of the answer is replaced with ChrW(508), while spaces, commas, hyphens,
        ' periods and exclamation marks are kept. The blank line therefore keeps the shape of the
        ' answer; for example, "A hat!" keeps its space and its "!".
        For X = 1 To Len(TheAnswer)
            If Mid(TheAnswer, X, 1) <> " " And Mid(TheAnswer, X, 1) <> "," And Mid(TheAnswer, X, 1) <> "-" And Mid(TheAnswer, X, 1) <> "." And Mid(TheAnswer, X, 1) <> "!" Then
                G = G & ChrW(508)
            Else
                G = G & Mid(TheAnswer, X, 1)
            End If
        Next X
        frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
        ' Option C leaves out the word bank, so the student must find the words without a list.
        If ActivityOptions <> "C" Then MakeWordBank()
        frmWorksheetForm.AnswerBox.SelectedText = vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectedText = "The Answer: " & TheAnswer & vbLf
        frmWorksheetForm.AnswerBox.SelectionFont = WSFont
    End Sub
    ''' <summary>
    ''' Hides each word's letters among random decoys. The key shows the same sequence with every
    ''' decoy replaced by ChrW(507), so only the real letters keep their characters, in their
    ''' places.
    ''' </summary>
    Private Sub MakeBlackOut()
        WSFont = New Font(pFC.Families(1).Name, 14, FontStyle.Regular)
        WSFont2 = New Font(PreferredFont, 12, FontStyle.Regular)
        For X = 1 To TotalWords
            GetWordNumber()
            H = Word(Wordnumber)
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
            ' The item number is written in WSFont2, and the puzzle string then switches to
            ' WSFont, the font taken from pFC.Families(1).
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            G = ""
            Dim KeyLine As String
            KeyLine = ""
            Randomize()
            For Y = 1 To Len(H)
                ' Each letter gets a decoy before it with a chance of 1 in 2, one after it with a
                ' chance of 1 in 2, and one more after with a chance of 1 in 4. A word of n
                ' letters therefore becomes between n and 4n characters.
                If Int(Rnd() * 2 + 1) = 1 Then
                    Z = Int(26 * Rnd() + 1) + 1056
                    G = G & ChrW(Z)
                    KeyLine = KeyLine & ChrW(507)
                End If
                ' Asc(upper) - 64 + 1056 maps A (65) to code 1057 and Z (90) to 1082. This is the
                ' same range the decoys draw from, so real letters and decoys can't be told apart
                ' by their codes. Example: "CAT" gives 1059, 1057 and 1076.
                G = G & ChrW(Asc(UCase(Mid(H, Y, 1))) - 64 + 1056)
                KeyLine = KeyLine & ChrW(Asc(UCase(Mid(H, Y, 1))) - 64 + 1056)
                If Int(Rnd() * 2 + 1) = 1 Then
                    G = G & ChrW(Int(26 * Rnd() + 1) + 1056)
                    KeyLine = KeyLine & ChrW(507)
                End If
                If Int(Rnd() * 4 + 1) = 1 Then
                    G = G & ChrW(Int(26 * Rnd() + 1) + 1056)
                    KeyLine = KeyLine & ChrW(507)
                End If
            Next Y
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectedText = G & vbLf
            ' Option A prints the definition under each puzzle as a clue.
            If ActivityOptions = "A" Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
                frmWorksheetForm.ActivityBox.SelectedText = "          (" & Definition(Wordnumber) & ")"
                frmWorksheetForm.ActivityBox.SelectedText = vbLf
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")   " & KeyLine & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Builds a 50-column by 30-row grid from PFilled(X, Y). In the key, filled cells show
    ''' ChrW(507) and empty cells show ChrW(508). On the worksheet, row Y spells word Z over and
    ''' over across the columns. Empty cells show the word's true letter and filled cells show some
    ''' other letter, so the cells that break the word's pattern are the ones to shade.
    ''' </summary>
    Private Sub MakePicross()
        WSFont = New Font(pFC.Families(1).Name, 12, FontStyle.Regular) : WSFont2 = New Font(pFC.Families(1).Name, 12, FontStyle.Bold)
        Z = 1
        For Y = 1 To 30
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont
            ' Format "00" pads each row label to two digits, so rows 1 to 9 line up with rows 10
            ' and above.
            frmWorksheetForm.AnswerBox.SelectedText = Format(Z, "00")
            For X = 1 To 50
                If PFilled(X, Y) = False Then
                    frmWorksheetForm.AnswerBox.SelectedText = ChrW(508)
                Else
                    frmWorksheetForm.AnswerBox.SelectedText = ChrW(507)
                End If
            Next X
            frmWorksheetForm.AnswerBox.SelectedText = vbLf
            ' Row labels cycle through the word numbers. With TotalWords = 12, rows 1 to 12 use
            ' words 1 to 12, and row 13 starts again at word 1.
            Z = Z + 1 : If Z > TotalWords Then Z = 1
        Next Y
        Z = 1
        For Y = 1 To 30
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont2 : frmWorksheetForm.ActivityBox.SelectedText = Format(Z, "00") & "  "
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            ' Word(Z) is taken by list position, not through GetWordNumber, so the worksheet's
            ' rows and the key's row labels refer to the same words.
            G = Word(Z)
            Dim W As Integer = 1
            For X = 1 To 50
                If PFilled(X, Y) = False Then
                    ' The letter-to-code mapping Asc - 65 + 1057 is the same as MakeBlackOut's,
                    ' with A at 1057 and Z at 1082.
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(Asc(UCase(Mid(G, W, 1))) - 65 + 1057)
                Else
                    H = Chr(Int(Rnd() * 26 + 65))
                    ' The random letter is drawn again until it differs from the word's letter in
                    ' that column, so a filled cell can never show the correct letter.
                    Do While H = UCase(Mid(G, W, 1)) : H = Chr(Int(Rnd() * 26 + 65)) : Loop
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(Asc(UCase(H)) - 65 + 1057)
                End If
                ' W goes back to 1 after the last letter. A five-letter word across the 50 columns
                ' is written out ten times.
                W = W + 1 : If W > Len(G) Then W = 1
            Next X
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            Z = Z + 1 : If Z > TotalWords Then Z = 1
        Next Y
        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        MakeWordBank()
    End Sub
    ''' <summary>
    ''' Builds one panel per word: the hangman picture, a row of blanks and a divider line.
    ''' AnswerBox becomes a call sheet with the title, the directions and the words in panel order.
    ''' OpenWorkSheet skips AddBlanks for this activity, which is why this routine writes both
    ''' titles itself.
    ''' </summary>
    Private Sub MakeHangmanPages()
        Dim NewFile As String
        ' The picture is loaded from images\hangman.jpg under the application folder, with
        ' backslashes swapped for the platform's separator. It goes on the clipboard once and is
        ' pasted for every word, so the clipboard has to hold it until the loop ends.
        NewFile = My.Application.Info.DirectoryPath & "\images\hangman.jpg"
        Dim Current As New Bitmap(NewFile.Replace("\", IO.Path.DirectorySeparatorChar))
        Clipboard.SetDataObject(Current)
        ' Create a DataFormats.Format object to represent the Bitmap format.
        Dim preferredFormat As DataFormats.Format
        preferredFormat = DataFormats.GetFormat(DataFormats.Bitmap)

        WSFont = New Font(PreferredFont, 14, FontStyle.Regular)
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectedText = WSTitle & vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectedText = "Call Sheet" & vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.AnswerBox.SelectionFont = WSFont
        frmWorksheetForm.AnswerBox.SelectedText = WSDirections & vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Left
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = WSTitle & vbLf
        frmWorksheetForm.ActivityBox.SelectionFont = WSFont
        For X = 1 To TotalWords
            GetWordNumber()
            ' The picture is pasted right-aligned, and AddToEnd then moves past it before the
            ' blanks are written on a left-aligned line.
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Right
            frmWorksheetForm.ActivityBox.Paste(preferredFormat)
            AddToEnd()
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectedText = "Word #" & Trim(Str(X)) & ":    "
            ' Each letter becomes "___ ", a space becomes four spaces, and a hyphen stays visible.
            ' For example, "x-ray" becomes "___  - ___ ___ ___ ".
            For Y = 1 To Len(Word(Wordnumber))
                If Mid(Word(Wordnumber), Y, 1) = " " Then
                    frmWorksheetForm.ActivityBox.SelectedText = "    "
                Else
                    If Mid(Word(Wordnumber), Y, 1) = "-" Then
                        frmWorksheetForm.ActivityBox.SelectedText = " - "
                    Else
                        frmWorksheetForm.ActivityBox.SelectedText = "___ "
                    End If
                End If
            Next Y
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
            ' The long underscore line is centred and marks the bottom of each word's panel.
            frmWorksheetForm.ActivityBox.SelectedText = "_________________________________________________________________________________" & vbLf
            frmWorksheetForm.AnswerBox.SelectedText = "Word #" & Trim(Str(X)) & ":  " & Word(Wordnumber) & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Rewrites each word or definition as a license-plate spelling, with a blank line for the
    ''' answer. The key gives both the word and its definition whichever one was encoded.
    ''' </summary>
    Private Sub MakeLicensePlateSheet()
        WSFont = New Font(PreferredFont, 14, FontStyle.Regular)
        For X = 1 To TotalWords
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont
            GetWordNumber()
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & Word(Wordnumber) & "  (" & Definition(Wordnumber) & ")" & vbLf
            ' GiveDef takes precedence over GiveWord. If neither flag is set, G is not assigned
            ' here and keeps whatever it last held.
            If GiveDef = True Then
                G = Definition(Wordnumber)
            Else
                If GiveWord = True Then G = Word(Wordnumber)
            End If
            H = ""
            ' The a's and u's are dropped, an e becomes 3 unless it is last or comes before a
            ' space (then it is dropped), i becomes 1, o becomes 0, and every other character is
            ' uppercased. Examples: "hello" gives "H3LL0", and "cute" gives "CT".
            For Y = 1 To Len(G)
                If LCase(Mid(G, Y, 1)) <> "a" And LCase(Mid(G, Y, 1)) <> "e" And LCase(Mid(G, Y, 1)) <> "i" And LCase(Mid(G, Y, 1)) <> "o" And LCase(Mid(G, Y, 1)) <> "u" Then H = H & UCase(Mid(G, Y, 1))
                If LCase(Mid(G, Y, 1)) = "e" Then
                    If Y <> Len(G) Then
                        If Mid(G, Y + 1, 1) <> " " Then H = H & "3"
                    End If
                End If
                If LCase(Mid(G, Y, 1)) = "i" Then H = H & "1"
                If LCase(Mid(G, Y, 1)) = "o" Then H = H & "0"
            Next Y
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")  ____________  " & H & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Prints each item's definition, either as ransom-note text through MakeRansom or as plain
    ''' text, with space left for the word. The key lists the words.
    ''' </summary>
    Private Sub MakeRansomNotes()
        WSFont = New Font(PreferredFont, 14, FontStyle.Regular)
        For X = 1 To TotalWords
            GetWordNumber()
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            ' With GiveDef, MakeRansom renders the definition with its second argument False.
            ' Otherwise the definition is written as ordinary text.
            If GiveDef = True Then
                MakeRansom(Definition(Wordnumber), False)
            Else
                frmWorksheetForm.ActivityBox.SelectedText = Definition(Wordnumber)
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf & vbLf
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & Word(Wordnumber) & vbLf
        Next X
        ' Option A adds a cut-out section. Each word, taken in list order rather than item order,
        ' is shuffled by ShuffleMe, and the result read back from CurrentWord is rendered by
        ' MakeRansom with True.
        If ActivityOptions = "A" Then
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
            frmWorksheetForm.ActivityBox.SelectedText = "Cut out the letters below to paste on the worksheet and spell your words:" & vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            For X = 1 To TotalWords
                ShuffleMe(Word(X))
                MakeRansom(CurrentWord, True)
            Next X
        End If
    End Sub
    ''' <summary>
    ''' Four-choice spelling quiz. The correct spelling goes in a random slot Z, and the other three
    ''' slots get misspellings from the substitution rules in GetNewSpelling, with ChangeSpelling's
    ''' random edit used when no rule changes the word. Tab stops are set over the quiz text at the
    ''' end, once the longest word is known.
    ''' </summary>
    Private Sub MakeSpellingQuiz()
        Randomize()
        Dim Rule As Integer
        Dim Choices(4) As String, Repeated As Boolean, TabWidth, L, N As Integer
        Dim NextRule, QuizStart As Integer
        ' The text length before the quiz, so the tab stops set at the end apply only to the quiz.
        QuizStart = frmWorksheetForm.ActivityBox.TextLength
        ' FindBiggestWordNumber is called first because BiggestWordNumber controls both the line
        ' breaks between choices and the final tab widths.
        FindBiggestWordNumber()
        ' The loop counts with L, not X, because GetNewSpelling and ChangeSpelling both assign the
        ' shared X.
        For L = 1 To TotalWords
            GetWordNumber()
            Array.Clear(Choices, 0, Choices.Length)
            ' Once a rule gives a usable misspelling, NextRule moves past it, so the distractors for
            ' one word come from different, later rules.
            NextRule = 1
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold)
            ' With WordsOnly the prompt is just the number, and the four choices follow on the
            ' same line.
            If WordsOnly = False Then
                frmWorksheetForm.ActivityBox.SelectedText = "_____ " & Trim(Str(L)) & ") """ & Definition(Wordnumber) & """" & vbLf
            Else
                frmWorksheetForm.ActivityBox.SelectedText = "_____ " & Trim(Str(L)) & ") "
            End If
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            ' Z is the slot of the right answer, from 1 to 4. The key turns it into a letter from
            ' A to D.
            Z = Int(4 * Rnd() + 1)
            For Y = 1 To 4
                Select Case Y
                    Case Z : Choices(Y) = Word(Wordnumber)
                    Case Else
                        CurrentWord = Word(Wordnumber)
                        If NextRule < 63 Then
                            For Rule = NextRule To 63
                                ' CurrentWord is reset before each rule, so every rule works on
                                ' the original word and not on the output of the rule before it.
                                CurrentWord = Word(Wordnumber)
                                GetNewSpelling(Rule)
                                If CurrentWord <> Word(Wordnumber) Then
                                    Repeated = False
                                    If Y > 1 Then
                                        ' The check covers every earlier slot, including the
                                        ' correct one. Example for "coffee": rule 1 gives
                                        ' "cophfee" and moves NextRule to 2. The next distractor
                                        ' finds nothing for rules 2 to 5, and rule 6 gives
                                        ' "coffe".
                                        For N = Y - 1 To 1 Step -1
                                            If CurrentWord = Choices(N) Then Repeated = True
                                        Next N
                                    End If
                                    If Repeated = False Then NextRule = Rule + 1 : Exit For
                                End If
                            Next Rule
                        End If
                        ' No rule changed the word, so NextRule is set to 63 to stop further rule
                        ' searches for this item, and a random edit is made instead.
                        If CurrentWord = Word(Wordnumber) Then NextRule = 63 : ChangeSpelling(CurrentWord)
                        Choices(Y) = CurrentWord
                End Select
                Select Case Y
                    Case 1 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "A. " & Choices(Y)
                    Case 2 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "B. " & Choices(Y)
                        ' When the longest word is over 15 characters, C and D go on a second line
                        ' so that four choices don't crowd one row.
                        If Len(Word(BiggestWordNumber)) > 15 Then frmWorksheetForm.ActivityBox.SelectedText = vbLf
                        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                    Case 3 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "C. " & Choices(Y)
                    Case 4 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "D. " & Choices(Y) & vbLf & vbLf : frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                End Select
            Next Y
            Select Case Z
                Case 1 : H = "A"
                Case 2 : H = "B"
                Case 3 : H = "C"
                Case 4 : H = "D"
            End Select
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(L)) & ")  " & H & vbLf
        Next L
        ' Tab stops are sized from the longest word at 9 units per character plus 2. A 10-letter
        ' longest word gives TabWidth = 108 and stops at 100, 208, 316 and 424.
        TabWidth = (Len(Word(BiggestWordNumber)) + 2) * 9
        frmWorksheetForm.ActivityBox.Select(QuizStart, frmWorksheetForm.ActivityBox.TextLength - QuizStart)
        frmWorksheetForm.ActivityBox.SelectionTabs = New Integer() {100, 100 + TabWidth, 100 + TabWidth * 2, 100 + TabWidth * 3}
    End Sub
    ''' <summary>
    ''' Shows each word with some letters replaced by blanks and spaced out, with the definition
    ''' under it when GiveDef is set. The key lists the full words.
    ''' </summary>
    Private Sub MakeCLOZE()
        WSFont = New Font(PreferredFont, 18, FontStyle.Bold)
        WSFont2 = New Font(PreferredFont, 10, FontStyle.Italic)
        For Y = 1 To TotalWords
            GetWordNumber()
            G = Word(Wordnumber)
            ' Worked examples for "planet": style 1 gives "p_____", style 2 gives "pl____", style
            ' 3 gives "p____t", and style 4 blanks the even positions to give "p_a_e_". The length
            ' checks leave one-letter words unchanged in style 1 and words of one or two letters
            ' unchanged in styles 2 and 3. Any other ClozeStyle shows the whole word.
            Select Case ClozeStyle
                Case 1
                    If Len(G) > 1 Then
                        For X = 2 To Len(G) : Mid(G, X, 1) = "_" : Next
                    End If
                Case 2
                    If Len(G) > 2 Then
                        For X = 3 To Len(G) : Mid(G, X, 1) = "_" : Next
                    End If
                Case 3
                    If Len(G) > 2 Then
                        For X = 2 To Len(G) - 1 : Mid(G, X, 1) = "_" : Next
                    End If
                Case 4
                    For X = 1 To Len(G) : If X Mod 2 = 0 Then Mid(G, X, 1) = "_"
                    Next
            End Select
            H = ""
            ' A space is added after each character, so "p____t" prints as "p _ _ _ _ t ".
            For X = 1 To Len(G) : H = H & Mid(G, X, 1) & " " : Next X
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(Y)) & ") " & H & vbLf
            If GiveDef = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
                frmWorksheetForm.ActivityBox.SelectedText = "          (" & Definition(Wordnumber) & ")" & vbLf
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(Y)) & ")  " & Word(Wordnumber) & vbLf
        Next Y
    End Sub
    ''' <summary>
    ''' Builds a colour-by-definition page. The picture ColorInFile.jpg is pasted, the colour of
    ''' every numbered space is read from ColorInFile.cs, each space is given to a word of the same
    ''' colour, and each word is labelled with its colour. The clues list each word's spaces beside
    ''' its definition, and the key maps every space to its labelled word.
    ''' </summary>
    Private Sub MakeColorIN()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
        Dim SpaceWord(), SpaceColor() As Integer
        Dim SpaceCount, SpacesGiven As Integer
        Dim SpaceTaken() As Boolean
        Dim ColorinPic As New Bitmap((ColorInFile & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        Clipboard.SetDataObject(ColorinPic)
        ' Create a DataFormats.Format object to represent the Bitmap format.
        Dim preferredFormat As DataFormats.Format
        preferredFormat = DataFormats.GetFormat(DataFormats.Bitmap)
        frmWorksheetForm.ActivityBox.Paste(preferredFormat)
        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        Dim StrInput As StreamReader
        ' The arrays hold 50 entries, so a map may number at most 50 spaces. WordSpaces(word) lists
        ' a word's space numbers, SpaceWord(space) gives the word for a space, and WordColor(word)
        ' gives the word's colour.
        Dim WordSpaces(50) As String, WordColor(50) As Integer
        ReDim SpaceWord(50), SpaceColor(50), SpaceTaken(50)
        Array.Clear(WordSpaces, 0, WordSpaces.Length) : Array.Clear(SpaceTaken, 0, SpaceTaken.Length) : Array.Clear(WordColor, 0, WordColor.Length) : Array.Clear(SpaceWord, 0, SpaceWord.Length)
        ' The .cs file holds one colour number per non-blank line, and line k gives the colour of
        ' space k. Val reads the leading number of each line.
        StrInput = New StreamReader(ColorInFile & ".cs")
        Y = 1
        Do Until StrInput.Peek = -1
            G = StrInput.ReadLine
            If Trim(G) <> "" Then SpaceColor(Y) = Val(G) : Y = Y + 1
        Loop
        StrInput.Close()
        SpaceCount = Y - 1
        ' Each word needs at least one space of its own, so the word count is cut down to the
        ' number of spaces.
        If TotalWords > SpaceCount Then TotalWords = SpaceCount
        Y = 1 : X = 1
        ' The first pass goes through colours 1 to 8 and gives the first space of each colour that
        ' is used to a new word, so every colour in the picture gets a word. Example: colours 3,
        ' 1, 3, 2 for spaces 1 to 4 give word 1 space 2, word 2 space 4 and word 3 space 1.
        Do While X < 9
            For Z = 1 To SpaceCount
                If SpaceColor(Z) = X Then Exit For
            Next Z
            ' When no space has colour X, the For loop leaves Z = SpaceCount + 1. That SpaceColor
            ' entry is still 0 (as long as SpaceCount is below 50), so the test fails and nothing is
            ' assigned.
            If SpaceColor(Z) = X Then
                WordSpaces(Y) = Trim(Str(Z)) : SpaceWord(Z) = Y : WordColor(Y) = SpaceColor(Z) : SpaceTaken(Z) = True : Y = Y + 1
            End If
            X = X + 1
        Loop
        SpacesGiven = Y - 1
        ' The remaining words each take a random space that is not yet taken. The cap above
        ' guarantees there are enough free spaces for this search to finish.
        For X = Y To TotalWords
            Z = Int(Rnd() * SpaceCount + 1)
            Do While SpaceTaken(Z) = True : Z = Int(Rnd() * SpaceCount + 1) : Loop
            SpaceTaken(Z) = True : WordSpaces(X) = Trim(Str(Z)) : SpaceWord(Z) = X : WordColor(X) = SpaceColor(Z) : SpacesGiven = SpacesGiven + 1
        Next X
        ' Leftover spaces are attached to a random word of the same colour. The search ends only
        ' if such a word exists, which the first pass provides because frmChooseColorIn asks for
        ' at least as many words as colours used.
        If SpacesGiven < SpaceCount Then
            For X = SpacesGiven + 1 To SpaceCount
                Z = Int(Rnd() * SpaceCount + 1)
                Do While SpaceTaken(Z) = True
                    Z = Int(Rnd() * SpaceCount + 1)
                Loop
                SpaceTaken(Z) = True
                Y = Int(Rnd() * TotalWords + 1)
                Do While WordColor(Y) <> SpaceColor(Z)
                    Y = Int(Rnd() * TotalWords + 1)
                Loop
                ' A word's list of spaces grows as a comma-separated string. Continuing the
                ' example with three words, the leftover space 3 (colour 3) joins word 3, so
                ' WordSpaces(3) becomes "1, 3".
                WordSpaces(Y) = WordSpaces(Y) & ", " & Trim(Str(Z)) : SpaceWord(Z) = Y
            Next
        End If
        ' Word is reloaded from WordsHold before the colour labels are added, so each label goes
        ' on the held spelling.
        For X = 1 To TotalWords
            Word(X) = WordsHold(X)
        Next X
        For X = 1 To TotalWords
            ' Colour numbers 1 to 8 match the labels below. The same numbering drives the first
            ' pass above.
            Select Case WordColor(X)
                Case 1 : G = "(BLUE)-"
                Case 2 : G = "(YELLOW)-"
                Case 3 : G = "(ORANGE)-"
                Case 4 : G = "(GREEN)-"
                Case 5 : G = "(RED)-"
                Case 6 : G = "(BROWN)-"
                Case 7 : G = "(PURPLE)-"
                Case 8 : G = "(BLACK)-"
            End Select
            Word(X) = G & Word(X)
        Next X
        WSFont = New Font(PreferredFont, 10, FontStyle.Bold)
        ' The word bank lists the colour-labelled words, and AddToEnd then moves past it.
        MakeWordBank()
        AddToEnd()
        ' The bank used up every word, so WordUsed is cleared for the clues below.
        Array.Clear(WordUsed, 0, WordUsed.Length)
        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        ' Clues come in GetWordNumber order, but WordSpaces, Definition and Word are all indexed
        ' by the word number, so each clue stays matched to its own spaces.
        For Y = 1 To TotalWords
            GetWordNumber()
            X = Wordnumber
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectedText = "(Space # " & WordSpaces(X) & ") " & Definition(X)
        Next Y
        ' The key goes space by space and prints the labelled word that owns each space, using
        ' SpaceWord.
        For X = 1 To SpaceCount
            frmWorksheetForm.AnswerBox.SelectedText = "Space #" & Trim(Str(X)) & " -- " & Word(SpaceWord(X)) & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until frmWheelSearch closes. AddToEnd then moves past whatever that dialog
    ''' put into ActivityBox, and the word bank is added after it.
    ''' </summary>
    Private Sub MakeWheelSearch()
        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        frmWheelSearch.ShowDialog()
        AddToEnd()
        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        MakeWordBank()
    End Sub
    ''' <summary>
    ''' Gives each word a strip of handwriting guide lines, with the word traced in a pale colour
    ''' when ShowTrace is set. PictureBox2_Paint draws the strip, FormToClipBoard copies PictureBox2
    ''' to the clipboard, and the strip is pasted under the word's number, word and definition.
    ''' </summary>
    Private Sub MakeHandwritingSheet()
        If ExtraLarge = True Then
            F = 50
        Else
            F = 36
        End If
        Dim G2 As System.Drawing.Graphics
        Dim X1 As SizeF
        ' The tracing font comes from pFC.Families(0): 50 point with ExtraLarge and 36 point
        ' otherwise. F keeps the size chosen.
        WSFont = New Font(pFC.Families(0).Name, F, FontStyle.Regular)
        WSFont2 = New Font(PreferredFont, 12, FontStyle.Bold)
        Dim WSFont3 = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Italic)
        G2 = PictureBox2.CreateGraphics()
        X1 = G2.MeasureString("X", WSFont)
        I = X1.Height
        PictureBox2.Height = I
        PictureBox2.Width = frmWorksheetForm.ActivityBox.Width * 0.8
        For X = 1 To TotalWords
            GetWordNumber()
            H = Word(Wordnumber)
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            If GiveWord = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont2
                frmWorksheetForm.ActivityBox.SelectedText = H & "          "
            End If
            If GiveDef = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
                frmWorksheetForm.ActivityBox.SelectedText = "(" & Definition(Wordnumber) & ")"
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            ' Refresh repaints with the new H before the copy, so each pasted strip traces the
            ' word of its own item.
            PictureBox2.Refresh()
            FormToClipBoard(PictureBox2)
            ' Paste with no format argument takes whatever FormToClipBoard has just put on the
            ' clipboard, and AddToEnd moves past it.
            frmWorksheetForm.ActivityBox.Paste()
            AddToEnd()
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Draws the guide lines from I, with a top offset L of 5% of the box height. For I = 60 and a
    ''' box height of 60, L = 3, the dashed middle line is at y = 21 and the lower solid line is at
    ''' y = 3 + 36 - 3 = 36.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        Dim GuidePen As Pen = New Pen(Color.LightSkyBlue, 1)
        Dim L As Integer = PictureBox2.Height * 0.05
        e.Graphics.DrawLine(GuidePen, 0, L, PictureBox2.Width, L)
        e.Graphics.DrawLine(GuidePen, 0, CInt(L + I * 0.6 - 3), PictureBox2.Width, CInt(L + I * 0.6 - 3))
        Dim Dashes() As Single
        ReDim Dashes(1)
        ' The dash pattern of 20 on and 10 off gives the middle line its broken look.
        Dashes(0) = 20 : Dashes(1) = 10
        Dim DashPen As Pen = New Pen(Color.LightSkyBlue, 1)
        DashPen.DashPattern = Dashes
        e.Graphics.DrawLine(DashPen, 0, CInt(L + I * 0.3), PictureBox2.Width, CInt(L + I * 0.3))
        ' The traced word is drawn at (5, L - 3), in light gray normally or in yellow when
        ' UltraLight is set.
        If ShowTrace = True Then
            If UltraLight = False Then
                e.Graphics.DrawString(H, WSFont, System.Drawing.Brushes.LightGray, 5, L - 3)
            Else
                e.Graphics.DrawString(H, WSFont, System.Drawing.Brushes.Yellow, 5, L - 3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows each word with every letter moved one step up or down the alphabet. The optional hint
    ''' says, letter by letter, which way to move back; non-letters stay as they are and get "Same".
    ''' </summary>
    Private Sub MakeOneAway()
        Dim LC As String

        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        Dim WSFont3 As Font = New Font(PreferredFont, 12, FontStyle.Regular) : Dim WSFont4 As Font = New Font(PreferredFont, 12, FontStyle.Bold) : Dim WSFont5 As Font = New Font(PreferredFont, 12, FontStyle.Italic)
        For X = 1 To TotalWords
            LC = ""
            GetWordNumber()
            G = UCase(Word(Wordnumber))
            For Y = 1 To Len(G)
                H = Mid(G, Y, 1)
                ' A always becomes B and Z always becomes Y, so the shifted letter stays inside A
                ' to Z. Other letters move +1 or -1 at random. "Down" means the real letter is one
                ' before the letter shown. Example: "CAT" can appear as "DBS" with the hint "Down,
                ' Down, Up".
                If Asc(H) >= 65 And Asc(H) <= 90 Then
                    If Asc(H) = 65 Then
                        H = "B" : LC = LC & "Down, "
                    ElseIf Asc(H) = 90 Then
                        H = "Y" : LC = LC & "Up, "
                    Else
                        Z = Int(2 * Rnd() + 1)
                        Select Case Z
                            Case 1 : H = Chr(Asc(H) + 1) : LC = LC & "Down, "
                            Case 2 : H = Chr(Asc(H) - 1) : LC = LC & "Up, "
                        End Select
                    End If
                    Mid(G, Y, 1) = H
                Else
                    LC = LC & "Same, "
                End If
            Next Y
            ' The trailing ", " is cut off before "Hint: " is added in front. A word with no
            ' characters would leave LC empty and make this Substring fail, so words must be
            ' non-empty.
            LC = LC.Substring(0, LC.Length - 2) : LC = "Hint: " & LC
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont4
            frmWorksheetForm.ActivityBox.SelectedText = G & vbLf
            If GiveDef = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont5
                frmWorksheetForm.ActivityBox.SelectedText = "          Definition:  " & Definition(Wordnumber) & vbLf
            End If
            ' The hint line is printed only when MakeEasy is set, and the definition only when
            ' GiveDef is set.
            If MakeEasy = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = WSFont5
                frmWorksheetForm.ActivityBox.SelectedText = "          " & LC & vbLf
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont3
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")   "
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont4
            frmWorksheetForm.AnswerBox.SelectedText = Word(Wordnumber) & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' For each word, in list order, shows the word and its definition in cipher and leaves room
    ''' for the decoded text. The key gives the plain definitions. MakeCodeBank runs once per item
    ''' here, with CurrentWord set to the item number, while MakeCodedRiddle and MakeSecretCodeSheet
    ''' call it once for the whole sheet.
    ''' </summary>
    Private Sub MakeCryptoQuip()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        Dim WSFont3 As Font = New Font(PreferredFont, 12, FontStyle.Regular)
        Dim WSFont4 As Font = New Font(PreferredFont, 12, FontStyle.Bold)
        Dim WSFont5 As Font = New Font(PreferredFont, 12, FontStyle.Italic)
        For X = 1 To TotalWords
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont4
            frmWorksheetForm.ActivityBox.SelectedText = Word(X) & vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont5
            CurrentWord = X
            MakeCodeBank()
            frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
            H = UCase(Definition(X))
            For Y = 1 To Len(H)
                If Asc(Mid(H, Y, 1)) > 64 And Asc(Mid(H, Y, 1)) < 91 Then
                    ' Code is indexed 0 to 25 by letter, and an entry k becomes Chr(64 + k), so 1
                    ' gives A. Only A to Z after UCase are encoded; digits, spaces and punctuation
                    ' pass through unchanged.
                    Mid(H, Y, 1) = Chr(Code(Asc(Mid(H, Y, 1)) - 65) + 64)
                End If
            Next Y
            frmWorksheetForm.ActivityBox.SelectedText = "         " & H & vbLf & vbLf
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")    """ & Definition(X) & """" & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Shows each word, in list order, with its definition enciphered by the single code from
    ''' MakeCodeBank. Because the whole sheet shares one code, letters solved in one item help with
    ''' the rest.
    ''' </summary>
    Private Sub MakeCodedRiddle()
        MakeCodeBank()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        Dim WSFont3 As Font = New Font(PreferredFont, 12, FontStyle.Regular)
        Dim WSFont4 As Font = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Italic)
        For X = 1 To TotalWords
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")   "
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont4
            frmWorksheetForm.ActivityBox.SelectedText = Word(X) & vbLf & vbLf & vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont3
            H = UCase(Definition(X))
            For Y = 1 To Len(H)
                If Asc(Mid(H, Y, 1)) > 64 And Asc(Mid(H, Y, 1)) < 91 Then
                    Mid(H, Y, 1) = Chr(Code(Asc(Mid(H, Y, 1)) - 65) + 64)
                End If
            Next Y
            frmWorksheetForm.ActivityBox.SelectedText = "         " & H & vbLf & vbLf
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")    """ & Definition(X) & """" & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' One code serves the whole sheet. Option A enciphers each definition and leaves a blank for
    ''' the word, option B enciphers the word itself, and any other option writes nothing.
    ''' </summary>
    Private Sub MakeSecretCodeSheet()
        MakeCodeBank()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        Randomize()
        Select Case ActivityOptions
            Case "A"
                For X = 1 To TotalWords
                    GetWordNumber()
                    H = UCase(Definition(Wordnumber))
                    For Y = 1 To Len(H)
                        If Asc(Mid(H, Y, 1)) > 64 And Asc(Mid(H, Y, 1)) < 91 Then
                            Mid(H, Y, 1) = Chr(Code(Asc(Mid(H, Y, 1)) - 65) + 64)
                        End If
                    Next Y
                    G = "_______________ " & Trim(Str(X)) & ")  " & H
                    frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                    ' The key for option A shows the word in parentheses before the plain
                    ' definition.
                    frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & "(" & Word(Wordnumber) & ")  " & Definition(Wordnumber) & vbLf
                    frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
                Next X
            Case "B"
                For X = 1 To TotalWords
                    GetWordNumber()
                    H = UCase(Word(Wordnumber))
                    For Y = 1 To Len(H)
                        If Asc(Mid(H, Y, 1)) > 64 And Asc(Mid(H, Y, 1)) < 91 Then
                            Mid(H, Y, 1) = Chr(Code(Asc(Mid(H, Y, 1)) - 65) + 64)
                        End If
                    Next Y
                    G = "______________________" & Trim(Str(X)) & ")  " & H
                    frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                    frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & Word(Wordnumber) & vbLf
                    frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
                Next X
        End Select
    End Sub
    ''' <summary>
    ''' Each item pairs a word with either its own definition or another word's, chosen by a coin
    ''' flip, and the key records True or False.
    ''' </summary>
    Private Sub MakeTrueFalse()
        Randomize()
        Dim IsTrue As Boolean
        For X = 1 To TotalWords
            GetWordNumber()
            ' Int(Rnd() * 2) is 0 or 1 with equal chance, so about half the items are true.
            IsTrue = Not (Int(Rnd() * 2) = 0)
            G = ""
            Select Case IsTrue
                Case True
                    G = "______ " & Trim(Str(X)) & ")  " & """" & Word(Wordnumber) & """ means " & Definition(Wordnumber)
                    frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                    frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  True" & vbLf
                    frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
                Case False
                    ' The wrong definition is picked by list position and must differ from
                    ' Wordnumber. This needs TotalWords of at least 2, or the redraw never ends.
                    Y = Int(Rnd() * TotalWords + 1)
                    Do While Y = Wordnumber : Y = Int(Rnd() * TotalWords + 1) : Loop
                    G = "______ " & Trim(Str(X)) & ")  " & """" & Word(Wordnumber) & """ means " & Definition(Y)
                    frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  False" & vbLf
                    frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
            End Select
        Next X
    End Sub
    ''' <summary>
    ''' Definitions go on the left in GetWordNumber order, wrapped to 60 characters. Words go on the
    ''' right in list order, one per output line, each with a letter label. DefWord records which
    ''' word each definition belongs to so the key can look up that word's label.
    ''' </summary>
    Private Sub MakeMatching()
        ' Lines is filled first with all the wrapped definition text, and then the lines are
        ' written out with the word labels.
        Randomize()
        Dim DefWord(), BreakAt As Integer
        Dim LineCount As Integer
        Dim Lines(2000) As String
        Dim FirstPiece As Boolean
        Dim WordLabel() As String
        Dim LineLength As Integer = 60
        Dim Indent As String
        ReDim DefWord(TotalWords), WordLabel(TotalWords)
        Array.Clear(Lines, 0, Lines.Length)
        Array.Clear(WordLabel, 0, WordLabel.Length)
        LineCount = 1
        Array.Clear(DefWord, 0, DefWord.Length)
        For X = 1 To TotalWords
            GetWordNumber()
            G = "_______" & Trim(Str(X)) & ")  " & Definition(Wordnumber)
            DefWord(X) = Wordnumber
            ' Item numbers of two digits push the text right, so the indent for continuation lines
            ' grows from 19 to 21 spaces to keep wrapped text lined up.
            If X < 10 Then
                Indent = "                   "
            Else
                Indent = "                     "
            End If
            ' A line longer than LineLength is cut at the last space within its first 60 characters.
            ' Continuation lines are indented with Indent, which is two spaces wider from item 10
            ' on.
            If Len(G) > LineLength Then
                FirstPiece = True
                Do While Len(G) > LineLength
                    BreakAt = Len(G.Substring(0, LineLength))
                    ' The cut needs a space within the first 60 characters of the text that
                    ' remains. If BreakAt reaches 0, nothing is cut off.
                    Do While BreakAt >= 1
                        If Mid(G, BreakAt, 1) = " " Then Exit Do
                        BreakAt = BreakAt - 1
                    Loop
                    ' The space stays at the end of the printed piece, and the rest starts at the
                    ' next character. Example: a 70-character line whose last space in its first
                    ' 60 characters is at position 57 prints 57 characters and carries 13 to the
                    ' next line.
                    H = G.Substring(0, BreakAt)
                    G = G.Substring(BreakAt, Len(G) - BreakAt)
                    If FirstPiece <> True Then H = Indent & H
                    ' Lines holds display lines, not items, so a wrapped definition takes several
                    ' slots out of the 2000 available.
                    FirstPiece = False : Lines(LineCount) = H : LineCount = LineCount + 1
                Loop
                Lines(LineCount) = Indent & G : LineCount = LineCount + 1
            Else
                Lines(LineCount) = G : LineCount = LineCount + 1
            End If
        Next X
        ' Y marks where the matching block starts in ActivityBox, so that the tab stop and font
        ' set at the end cover only this block.
        Y = Len(frmWorksheetForm.ActivityBox.Text)
        H = ""
        Z = 1
        ' LineCount ends one past the last line stored, so the loop also writes the empty
        ' Lines(LineCount).
        For X = 1 To LineCount
            If X = 27 Then
                Z = 1
            Else
                If X > 27 And X Mod 26 = 0 Then Z = 1
            End If
            If X \ 27 > 0 Then H = Chr(X \ 26 + 64)
            ' Only the first TotalWords lines carry a word. When definitions wrap, a word can sit
            ' beside a continuation line, but the key still matches because it goes by label and
            ' not by line.
            If X <= TotalWords Then
                frmWorksheetForm.ActivityBox.SelectedText = Lines(X) & vbTab & H & Chr(64 + Z) & ") " & Word(X) & vbLf
                ' LineCount = TotalWords + 1 means no definition wrapped. In that case, with fewer
                ' than 20 words, a blank line follows each row.
                If LineCount = TotalWords + 1 And TotalWords < 20 Then frmWorksheetForm.ActivityBox.SelectedText = vbLf
                WordLabel(X) = H & Chr(64 + Z)
            Else
                frmWorksheetForm.ActivityBox.SelectedText = Lines(X) & vbLf
            End If
            Z = Z + 1
        Next X
        For X = 1 To TotalWords
            ' DefWord(X) is the list index of the word for definition X, and WordLabel holds the
            ' label printed beside that word.
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ") " & WordLabel(DefWord(X)) & vbLf
        Next X
        Z = Len(frmWorksheetForm.ActivityBox.Text)
        frmWorksheetForm.ActivityBox.Select(Y, Z - Y)
        ' Fewer than 30 lines get 14-point text with the word column at 500. Longer blocks drop to
        ' 12 point with the column at 420.
        If LineCount < 30 Then
            frmWorksheetForm.ActivityBox.SelectionTabs = New Integer() {500} : frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Regular)
        Else
            frmWorksheetForm.ActivityBox.SelectionTabs = New Integer() {420} : frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
        End If
    End Sub
    ''' <summary>
    ''' Prints a blank, a number and the quoted definition for each word, in GetWordNumber order.
    ''' The key lists the words in the same order.
    ''' </summary>
    Private Sub MakeFillIn()
        For X = 1 To TotalWords
            GetWordNumber()
            G = "_________________" & Trim(Str(X)) & ")  """ & Definition(Wordnumber) & """"
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ") " & Word(Wordnumber) & vbLf
            frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
        Next X
    End Sub
    Private Sub MakeWordBankQuiz()
        ' ActivityOptions is set to "A" for MakeWordBank and keeps that value after this routine
        ' returns.
        ActivityOptions = "A"
        MakeWordBank()
        AddToEnd()
        ' The bank marked words as used, so WordUsed is cleared to let GetWordNumber hand out
        ' every word again for the definitions.
        Array.Clear(WordUsed, 0, WordUsed.Length)
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
        ' The rule line is PageWidth underscores long and separates the bank from the questions.
        For Y = 1 To PageWidth : H = H & "_" : Next Y
        frmWorksheetForm.ActivityBox.SelectedText = vbLf & H & vbLf & vbLf
        For X = 1 To TotalWords
            GetWordNumber()
            G = "_________________" & Trim(Str(X)) & ")  """ & Definition(Wordnumber) & """"
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ") " & Word(Wordnumber) & vbLf
            frmWorksheetForm.ActivityBox.SelectedText = G & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Prints the word bank, then numbered blanks for the words in order. With more than 15 words
    ''' the blanks are laid out in three columns, numbered down each column.
    ''' </summary>
    Private Sub MakeAlphabetize()
        ActivityOptions = "A"
        MakeWordBank()
        AddToEnd()
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
        Dim H1, H2, H3, H4 As Integer
        For Y = 1 To PageWidth : H = H & "_" : Next Y
        frmWorksheetForm.ActivityBox.SelectedText = vbLf & H & vbLf & vbLf
        ' H3 marks where the blanks start, so the tab stops set below apply only to them.
        H3 = frmWorksheetForm.ActivityBox.TextLength
        If TotalWords > 15 Then
            ' Y is TotalWords rounded down to a multiple of 3, and H1 and H2 add a row to the
            ' first and second columns for any remainder. Example with 17 words: Y = 15, giving 5
            ' full rows of 1, 7, 13 through 5, 11, 17, then a last row with 6 and 12.
            Y = TotalWords - (TotalWords Mod 3)
            If TotalWords Mod 3 > 0 Then H1 = 1 Else H1 = 0
            If TotalWords Mod 3 > 1 Then H2 = 1 Else H2 = 0
            For X = 1 To Y \ 3
                frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str(X)) & ")___________________"
                frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str(X + (Y \ 3) + H1)) & ")___________________"
                frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str(X + ((Y \ 3) * 2) + H2 + H1)) & ")___________________" & vbLf & vbLf
            Next X
            If TotalWords Mod 3 = 1 Then frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str((Y \ 3) + 1)) & ")___________________"
            If TotalWords Mod 3 = 2 Then frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str((Y \ 3) + 1)) & ")___________________" & vbTab & Trim(Str(((Y \ 3) * 2) + 2)) & ")___________________"
        Else
            For X = 1 To TotalWords : frmWorksheetForm.ActivityBox.SelectedText = vbTab & Trim(Str(X)) & ")___________________" & vbLf & vbLf : Next X
        End If
        ' The column width scales with PageWidth. For example, PageWidth 75 gives H4 = 200 and tab
        ' stops at 20, 220 and 420.
        H4 = PageWidth / 3 * 8
        frmWorksheetForm.ActivityBox.Select(H3, frmWorksheetForm.ActivityBox.TextLength - H3)
        frmWorksheetForm.ActivityBox.SelectionTabs = New Integer() {20, 20 + H4, 20 + H4 * 2}
        lstAlphabetize.Items.Clear()
        For X = 1 To TotalWords : lstAlphabetize.Items.Add(Word(X)) : Next X
        ' The key is read back from lstAlphabetize.Items, so its order is whatever order that list
        ' keeps.
        For X = 1 To TotalWords : frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) + ") " + lstAlphabetize.Items(X - 1) + vbLf : Next X
    End Sub
    ''' <summary>
    ''' Each word is followed by a full-width underscore line where the student writes a sentence.
    ''' There is no key for this activity.
    ''' </summary>
    Private Sub MakeSentenceWS()
        AddToEnd()
        For X = 1 To TotalWords
            GetWordNumber()
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(X)) & ")  "
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Italic)
            frmWorksheetForm.ActivityBox.SelectedText = Word(Wordnumber) & vbLf & vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            H = ""
            For Y = 1 To PageWidth : H = H & "_" : Next Y
            frmWorksheetForm.ActivityBox.SelectedText = H & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Multiple-choice quiz with four choices and distractors taken from other words in the list.
    ''' Option B gives the definition and asks for the word. Any other option gives the word and
    ''' asks for the definition, and option A also puts each choice on its own line.
    ''' </summary>
    Private Sub MakeQuiz()
        Randomize()
        Dim Other As Integer, Choices(4) As String, Offered(1000) As Boolean
        Dim QuizStart As Integer = frmWorksheetForm.ActivityBox.TextLength
        FindBiggestWordNumber()
        For X = 1 To TotalWords
            GetWordNumber()
            ' Offered is indexed by word number, so words must be numbered 1000 or lower. It is
            ' cleared for each question, so a word can be a distractor again in later questions.
            Array.Clear(Offered, 0, Offered.Length)
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold)
            If ActivityOptions = "B" Then
                frmWorksheetForm.ActivityBox.SelectedText = "_____ " & Trim(Str(X)) & ") """ & Definition(Wordnumber) & """" & vbLf
            Else
                frmWorksheetForm.ActivityBox.SelectedText = "_____ " & Trim(Str(X)) & ") """ & Word(Wordnumber) & """" & vbLf
            End If
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            ' Z is the slot of the right answer, and the key turns it into a letter from A to D.
            Z = Int(4 * Rnd() + 1)
            For Y = 1 To 4
                Select Case Y
                    Case Z
                        If ActivityOptions = "B" Then Choices(Y) = Word(Wordnumber) Else Choices(Y) = Definition(Wordnumber)
                        Offered(Wordnumber) = True
                    Case Else
                        Other = Int(Rnd() * TotalWords + 1)
                        ' Distractor picks skip the correct word and those already offered, which
                        ' needs TotalWords of at least 4.
                        Do While Offered(Other) = True Or Other = Wordnumber : Other = Int(Rnd() * TotalWords + 1) : Loop
                        Offered(Other) = True
                        If ActivityOptions = "B" Then Choices(Y) = Word(Other) Else Choices(Y) = Definition(Other)
                End Select
                Select Case Y
                    ' With option A each choice ends its own line. Otherwise, B ends a line only
                    ' when the longest word is over 15 characters, which gives two rows of two.
                    Case 1 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "A. " & Choices(Y) : If ActivityOptions = "A" Then frmWorksheetForm.ActivityBox.SelectedText = vbLf
                    Case 2 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "B. " & Choices(Y) : If Len(Word(BiggestWordNumber)) > 15 Or ActivityOptions = "A" Then frmWorksheetForm.ActivityBox.SelectedText = vbLf
                        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                    Case 3 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "C. " & Choices(Y) : If ActivityOptions = "A" Then frmWorksheetForm.ActivityBox.SelectedText = vbLf
                    Case 4 : frmWorksheetForm.ActivityBox.SelectedText = vbTab & "D. " & Choices(Y) & vbLf & vbLf : frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
                End Select
            Next Y
            Select Case Z
                Case 1 : H = "A"
                Case 2 : H = "B"
                Case 3 : H = "C"
                Case 4 : H = "D"
            End Select
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & H & vbLf
        Next X
        ' The tab width is sized as in MakeSpellingQuiz, with Y reused to hold it.
        Y = (Len(Word(BiggestWordNumber)) + 2) * 9
        frmWorksheetForm.ActivityBox.Select(QuizStart, frmWorksheetForm.ActivityBox.TextLength - QuizStart)
        frmWorksheetForm.ActivityBox.SelectionTabs = New Integer() {100, 100 + Y, 100 + Y * 2, 100 + Y * 3}
    End Sub
    ''' <summary>
    ''' When MakeCrosswordPuzzle sets Failure, the worksheet closes, a message is shown, the title
    ''' screen comes back and this form closes. Timer1_Tick then sees IsDisposed and stops.
    ''' </summary>
    Private Sub MakeCrossword()
        MakeCrosswordPuzzle()
        If Failure = True Then
            frmWorksheetForm.Close()
            MsgBox("The program was unable to make this puzzle. You could try again with fewer words, but it's possible that the words on this list cannot be made into a workable crossword.")
            frmTitle.Visible = True
            Me.Close()
        End If
        AddToEnd()
    End Sub
    Private Sub MakeScramble()
        For X = 1 To TotalWords
            GetWordNumber()
            ' ShuffleMe rearranges the letters, and the shuffled form is read back from
            ' CurrentWord.
            CurrentWord = Word(Wordnumber) : ShuffleMe(CurrentWord)
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Regular)
            frmWorksheetForm.ActivityBox.SelectedText = "____________________ " & Trim(Str(X)) & ") " & CurrentWord & vbLf
            ' With GiveDef, the definition is printed under the scrambled word as a smaller italic
            ' hint.
            If GiveDef = True Then
                frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 10, FontStyle.Italic)
                frmWorksheetForm.ActivityBox.SelectedText = "                    Hint: " & Definition(Wordnumber) & vbLf
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(X)) & ")  " & Word(Wordnumber) & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Each word is followed by a line to write its definition on, and the key gives the definition
    ''' after the bold, underlined word.
    ''' </summary>
    Private Sub MakeDefinitionFillIN()
        AddToEnd()
        For X = 1 To TotalWords
            GetWordNumber()
            G = Trim(Str(X)) & ")  "
            frmWorksheetForm.ActivityBox.SelectedText = G
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold)
            H = ""
            ' The line length is PageWidth minus the lengths of the word and the number text. For
            ' example, with PageWidth 70, "3)  " and "planet", 70 - 10 gives 60 underscores. A
            ' word long enough to reach PageWidth gets no underscores.
            For Y = 1 To PageWidth - Len(Word(Wordnumber) + G) : H = H & "_" : Next Y
            frmWorksheetForm.ActivityBox.SelectedText = Word(Wordnumber) & ":" & H & vbLf & vbLf
            frmWorksheetForm.AnswerBox.SelectedText = G
            frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Underline)
            frmWorksheetForm.AnswerBox.SelectedText = Word(Wordnumber)
            frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.AnswerBox.SelectedText = ":  " & Definition(Wordnumber) & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Shows each definition with a partly hidden word for students to find in a dictionary. The
    ''' key gives the full word.
    ''' </summary>
    Private Sub MakeDictionaryHunt()
        AddToEnd()
        For X = 1 To TotalWords
            GetWordNumber()
            G = Trim(Str(X)) & ")  "
            frmWorksheetForm.ActivityBox.SelectedText = G
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold)
            H = ""
            For Y = 1 To Len(Word(Wordnumber))
                ' Worked examples for "giraffe" (7 letters): option 1 keeps the first two letters,
                ' option 2 keeps letters up to half the length (3, since 4 > 3.5), option 3 keeps
                ' the odd positions, and option 4 keeps only the first letter. Each hidden letter
                ' prints as " _ ".
                Select Case DHClueOption
                    Case 1 : If Y > 2 Then H = H & " _ " Else H = H & Mid(Word(Wordnumber), Y, 1)
                    Case 2 : If Y > Len(Word(Wordnumber)) / 2 Then H = H & " _ " Else H = H & Mid(Word(Wordnumber), Y, 1)
                    Case 3 : If Y Mod 2 = 0 Then H = H & " _ " Else H = H & Mid(Word(Wordnumber), Y, 1)
                    Case 4 : If Y > 1 Then H = H & " _ " Else H = H & Mid(Word(Wordnumber), Y, 1)
                End Select
            Next Y
            frmWorksheetForm.ActivityBox.SelectedText = H
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.ActivityBox.SelectedText = ":  " & Definition(Wordnumber) & vbLf & vbLf
            frmWorksheetForm.AnswerBox.SelectedText = G
            frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Underline)
            frmWorksheetForm.AnswerBox.SelectedText = Word(Wordnumber)
            frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            frmWorksheetForm.AnswerBox.SelectedText = ":  " & Definition(Wordnumber) & vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Lists every word in list order, not through GetWordNumber, with its definition unless
    ''' WordsOnly is set. No key is written.
    ''' </summary>
    Private Sub MakeStudyGuide()
        AddToEnd()
        For X = 1 To TotalWords
            G = Trim(Str(X)) & ")  "
            frmWorksheetForm.ActivityBox.SelectedText = G
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Underline)
            frmWorksheetForm.ActivityBox.SelectedText = Word(X)
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
            If WordsOnly = False Then frmWorksheetForm.ActivityBox.SelectedText = ":  " & Definition(X)
            frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
        Next X
    End Sub
    ''' <summary>
    ''' Makes the worksheet visible, writes the shared header for every activity except hangman
    ''' (which builds its own), and leaves ActivityBox at the end in left-aligned 12-point text.
    ''' </summary>
    Private Sub OpenWorkSheet()
        frmWorksheetForm.Visible = True
        If ActivityNumber <> 35 Then AddBlanks()
        AddToEnd()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
    End Sub
    ''' <summary>
    ''' Writes the header: the optional lines BL1 and BL2, the title with clip art on both sides
    ''' when AutoClipArt is set, the answer key's title, and the directions.
    ''' </summary>
    Private Sub AddBlanks()
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
        ' A header line is written only when it holds more than spaces.
        If Len(Trim(BL1)) > 0 Then frmWorksheetForm.ActivityBox.SelectedText = BL1 & vbLf
        If Len(Trim(BL2)) > 0 Then frmWorksheetForm.ActivityBox.SelectedText = BL2 & vbLf

        If AutoClipArt = True Then
            ' The same picture is loaded and pasted before the title and again after it. Each
            ' paste replaces the clipboard contents, and AddToEnd then moves past the picture.
            Dim ClipArtPic As New Bitmap(AutoClipArtFile.Replace("\", IO.Path.DirectorySeparatorChar))
            Clipboard.SetDataObject(ClipArtPic)
            ' Create a DataFormats.Format object to represent the Bitmap format.
            Dim preferredFormat As DataFormats.Format
            preferredFormat = DataFormats.GetFormat(DataFormats.Bitmap)
            frmWorksheetForm.ActivityBox.Paste(preferredFormat)
        End If

        AddToEnd()
        If Len(WSTitle) > 30 Then
            F = 14
        Else
            F = 16
        End If
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = " " & WSTitle & " "
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)

        If AutoClipArt = True Then
            Dim ClipArtPic As New Bitmap(AutoClipArtFile.Replace("\", IO.Path.DirectorySeparatorChar))
            Clipboard.SetDataObject(ClipArtPic)
            ' Create a DataFormats.Format object to represent the Bitmap format.
            Dim preferredFormat As DataFormats.Format
            preferredFormat = DataFormats.GetFormat(DataFormats.Bitmap)
            frmWorksheetForm.ActivityBox.Paste(preferredFormat)
        End If

        frmWorksheetForm.ActivityBox.SelectedText = vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectedText = vbLf & WSTitle & vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Regular)
        frmWorksheetForm.AnswerBox.SelectedText = "(Answer Key)" & vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Left
        AddToEnd()
        ' Activities 6, 17 and 41 get 10-point directions, and all others get 12-point.
        If ActivityNumber = 6 Or ActivityNumber = 17 Or ActivityNumber = 41 Then
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 10, FontStyle.Bold Or FontStyle.Italic)
        Else
            frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Italic)
        End If
        ' For ransom notes with GiveWord, the directions themselves are rendered through
        ' MakeRansom. Otherwise they are plain text, and blank directions are left out.
        If ActivityNumber = 25 Then
            If GiveWord = True Then
                MakeRansom(WSDirections, False) : AddToEnd()
                frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
            Else
                If Trim(WSDirections) <> "" Then
                    frmWorksheetForm.ActivityBox.SelectedText = WSDirections
                    frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
                End If
            End If
        Else
            If Trim(WSDirections) <> "" Then
                frmWorksheetForm.ActivityBox.SelectedText = WSDirections
                frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
            End If
        End If
    End Sub
    ''' <summary>
    ''' SelectedText inserts at the current selection, so this puts a zero-length selection at the
    ''' very end. It is needed after anything that may leave the caret elsewhere, such as a paste, a
    ''' dialog or another routine's writes.
    ''' </summary>
    Private Sub AddToEnd()
        frmWorksheetForm.ActivityBox.Select(frmWorksheetForm.ActivityBox.Text.Length, 0)
    End Sub
    ''' <summary>
    ''' Drives the whole build. The timer is disabled first so the build runs once. Both boxes are
    ''' emptied, the header is written, and the worksheet is hidden while MakeActivity fills it. At
    ''' the end both boxes are set to the top, the worksheet is shown, and this form closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        frmWorksheetForm.ActivityBox.Text = "" : frmWorksheetForm.AnswerBox.Text = ""
        frmWorksheetForm.Hide() : Me.Focus() : OpenWorkSheet() : frmWorksheetForm.Visible = False : Me.Focus() : MakeActivity()
        ' A crossword or snake search that failed has closed this form and gone back to the title.
        If Me.IsDisposed Then Exit Sub
        frmWorksheetForm.ActivityBox.Select(0, 0) : frmWorksheetForm.AnswerBox.Select(0, 0)
        frmWorksheetForm.Show() : Me.Close()
    End Sub
    ''' <summary>
    ''' Applies misspelling Rule (1..63) to CurrentWord and writes the result back to
    ''' CurrentWord; if the pattern is absent, the word comes back unchanged. Matching is
    ''' case-sensitive, so only lowercase patterns are found. Rules 30 to 53 repeat most of the
    ''' earlier substitutions but search from the end. For example, "coffee" becomes "cophfee" under
    ''' rule 1 and "cofphee" under rule 30.
    ''' </summary>
    Private Sub GetNewSpelling(ByVal Rule As Integer)
        Dim Spelling As String
        Randomize()
        Spelling = CurrentWord
        Select Case Rule
            Case 1
                ' Each rule changes only the first match (rules from 30 to 53, plus 54 and 63,
                ' search from the end) and stops with Exit For. The two branches give the same
                ' string, because Right(s, 0) is empty when the match sits at the end. Words too
                ' short for the pattern skip the loop and come back unchanged.
                For X = 1 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "f" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ph" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ph"
                            Exit For
                        End If
                    End If
                Next X
            Case 2
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ph" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "f" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "f"
                            Exit For
                        End If
                    End If
                Next X
            Case 3
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ck" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "k" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "k"
                            Exit For
                        End If
                    End If
                Next X
            Case 4
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ck" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "c" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "c"
                            Exit For
                        End If
                    End If
                Next X
            Case 5
                For X = 1 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "k" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "c" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "c"
                            Exit For
                        End If
                    End If
                Next X
            Case 6
                ' Rule 6 drops a final "e" from words longer than two letters, so "coffee" becomes
                ' "coffe".
                If Len(Spelling) > 2 And Right(Spelling, 1) = "e" Then Spelling = Left(Spelling, Len(Spelling) - 1)
            Case 7
                For X = 1 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "o" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "u" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "u"
                            Exit For
                        End If
                    End If
                Next X
            Case 8
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ie" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ei" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ei"
                            Exit For
                        End If
                    End If
                Next X
            Case 9
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ei" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ie" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ie"
                            Exit For
                        End If
                    End If
                Next X
            Case 10
                For X = 1 To Len(Spelling) - 1
                    ' Rule 10 removes one letter of the first doubled pair, so "letter" becomes
                    ' "leter". Rule 38 does the same with the last doubled pair.
                    If Mid(Spelling, X, 1) = Mid(Spelling, X + 1, 1) Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X) & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X)
                            Exit For
                        End If
                    End If
                Next X
            Case 11
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ai" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ia" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ia"
                            Exit For
                        End If
                    End If
                Next X
            Case 12
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ia" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ai" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ai"
                            Exit For
                        End If
                    End If
                Next X
            Case 13
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ou" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "uo" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "uo"
                            Exit For
                        End If
                    End If
                Next X
            Case 14
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "uo" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ou" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ou"
                            Exit For
                        End If
                    End If
                Next X
            Case 15
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "io" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "oi" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "oi"
                            Exit For
                        End If
                    End If
                Next X
            Case 16
                For X = 2 To Len(Spelling)
                    ' Rule 16 starts at the second letter, so a leading y stays. Example: "gym"
                    ' becomes "gim", and a final y turns into "ie", so "happy" becomes "happie".
                    If Mid(Spelling, X, 1) = "y" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "i" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ie"
                            Exit For
                        End If
                    End If
                Next X
            Case 17
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ea" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ee" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ee"
                            Exit For
                        End If
                    End If
                Next X
            Case 18
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "au" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ou" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ou"
                            Exit For
                        End If
                    End If
                Next X
            Case 19
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ou" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "au" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "au"
                            Exit For
                        End If
                    End If
                Next X
            Case 20
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "ee" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ea" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ea"
                            Exit For
                        End If
                    End If
                Next X
            Case 21
                For X = 2 To Len(Spelling)
                    ' Rules 21 to 23 double the first n, s or l from the second letter on. For
                    ' example, "tunic" becomes "tunnic".
                    If Mid(Spelling, X, 1) = "n" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "nn" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "nn"
                            Exit For
                        End If
                    End If
                Next X
            Case 22
                For X = 2 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "s" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ss" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ss"
                            Exit For
                        End If
                    End If
                Next X
            Case 23
                For X = 2 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "l" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ll" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ll"
                            Exit For
                        End If
                    End If
                Next X
            Case 24
                ' Rules 24 and 25 need a word longer than "tion" itself. "nation" becomes "nashon"
                ' under rule 24 and "nashen" under rule 25.
                If Len(Spelling) > 4 And Right(Spelling, 4) = "tion" Then Spelling = Left(Spelling, Len(Spelling) - 4) & "shon"
            Case 25
                If Len(Spelling) > 4 And Right(Spelling, 4) = "tion" Then Spelling = Left(Spelling, Len(Spelling) - 4) & "shen"
            Case 26
                ' Rule 26 turns "boxes" into "boxs", and rule 27 adds an e before a final s, so
                ' "cats" becomes "cates".
                If Len(Spelling) > 2 And Right(Spelling, 2) = "es" Then Spelling = Left(Spelling, Len(Spelling) - 2) & "s"
            Case 27
                If Len(Spelling) > 2 And Right(Spelling, 1) = "s" Then Spelling = Left(Spelling, Len(Spelling) - 1) & "es"
            Case 28
                For X = 1 To Len(Spelling) - 1
                    ' Rule 28 turns "accent" into "ackent". Rule 29 changes the first c to k, and
                    ' rule 53 the last.
                    If Mid(Spelling, X, 2) = "cc" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ck" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ck"
                            Exit For
                        End If
                    End If
                Next X
            Case 29
                For X = 1 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "c" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "k" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "k"
                            Exit For
                        End If
                    End If
                Next X
            Case 30
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "f" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ph" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ph"
                            Exit For
                        End If
                    End If
                Next X
            Case 31
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ph" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "f" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "f"
                            Exit For
                        End If
                    End If
                Next X
            Case 32
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ck" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "k" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "k"
                            Exit For
                        End If
                    End If
                Next X
            Case 33
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ck" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "c" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "c"
                            Exit For
                        End If
                    End If
                Next X
            Case 34
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "k" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "c" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "c"
                            Exit For
                        End If
                    End If
                Next X
            Case 35
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "o" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "u" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "u"
                            Exit For
                        End If
                    End If
                Next X
            Case 36
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ie" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ei" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ei"
                            Exit For
                        End If
                    End If
                Next X
            Case 37
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ei" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ie" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ie"
                            Exit For
                        End If
                    End If
                Next X
            Case 38
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 1) = Mid(Spelling, X + 1, 1) Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X) & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X)
                            Exit For
                        End If
                    End If
                Next X
            Case 39
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ai" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ia" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ia"
                            Exit For
                        End If
                    End If
                Next X
            Case 40
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ia" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ai" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ai"
                            Exit For
                        End If
                    End If
                Next X
            Case 41
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ou" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "uo" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "uo"
                            Exit For
                        End If
                    End If
                Next X
            Case 42
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "uo" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ou" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ou"
                            Exit For
                        End If
                    End If
                Next X
            Case 43
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "io" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "oi" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "oi"
                            Exit For
                        End If
                    End If
                Next X
            Case 44
                ' Rule 44 searches from the front, like rule 16, so the two give the same result.
                For X = 2 To Len(Spelling)
                    If Mid(Spelling, X, 1) = "y" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "i" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ie"
                            Exit For
                        End If
                    End If
                Next X
            Case 45
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ea" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ee" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ee"
                            Exit For
                        End If
                    End If
                Next X
            Case 46
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "au" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ou" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ou"
                            Exit For
                        End If
                    End If
                Next X
            Case 47
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ou" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "au" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "au"
                            Exit For
                        End If
                    End If
                Next X
            Case 48
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "ee" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ea" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ea"
                            Exit For
                        End If
                    End If
                Next X
            Case 49
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "n" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "nn" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "nn"
                            Exit For
                        End If
                    End If
                Next X
            Case 50
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "s" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ss" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ss"
                            Exit For
                        End If
                    End If
                Next X
            Case 51
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "l" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "ll" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ll"
                            Exit For
                        End If
                    End If
                Next X
            Case 52
                For X = Len(Spelling) - 1 To 1 Step -1
                    If Mid(Spelling, X, 2) = "cc" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ck" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ck"
                            Exit For
                        End If
                    End If
                Next X
            Case 53
                For X = Len(Spelling) To 1 Step -1
                    If Mid(Spelling, X, 1) = "c" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "k" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "k"
                            Exit For
                        End If
                    End If
                Next X
            Case 54
                For X = Len(Spelling) - 1 To 1 Step -1
                    ' Rule 54 changes the last "ce" to "se", so "dance" becomes "danse".
                    If Mid(Spelling, X, 2) = "ce" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "se" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "se"
                            Exit For
                        End If
                    End If
                Next X
            Case 55
                ' Rule 55 changes only a final y, so "happy" becomes "happie".
                If Len(Spelling) > 2 And Right(Spelling, 1) = "y" Then Spelling = Left(Spelling, Len(Spelling) - 1) & "ie"
            Case 56
                For X = 1 To Len(Spelling)
                    ' Rule 56 spells x as "cks", so "box" becomes "bocks".
                    If Mid(Spelling, X, 1) = "x" Then
                        If X < Len(Spelling) Then
                            Spelling = Left(Spelling, X - 1) & "cks" & Right(Spelling, Len(Spelling) - X)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "cks"
                            Exit For
                        End If
                    End If
                Next X
            Case 57
                For X = 1 To Len(Spelling) - 1
                    ' Rule 57 drops the w of "wr", so "write" becomes "rite". Rule 62 drops the g
                    ' of "gn", so "sign" becomes "sin".
                    If Mid(Spelling, X, 2) = "wr" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "r" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "r"
                            Exit For
                        End If
                    End If
                Next X
            Case 58
                For X = 1 To Len(Spelling) - 1
                    ' Rule 58 turns "night" into "nigt", and rule 59 drops the "gh" altogether,
                    ' giving "nit".
                    If Mid(Spelling, X, 2) = "gh" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "g" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "g"
                            Exit For
                        End If
                    End If
                Next X
            Case 59
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "gh" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1)
                            Exit For
                        End If
                    End If
                Next X
            Case 60
                For X = 1 To Len(Spelling) - 1
                    ' Rule 60 turns "house" into "howse".
                    If Mid(Spelling, X, 2) = "ou" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "ow" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "ow"
                            Exit For
                        End If
                    End If
                Next X
            Case 61
                For X = 1 To Len(Spelling) - 2
                    ' Rule 61 drops the h of "sch", so "school" becomes "scool".
                    If Mid(Spelling, X, 3) = "sch" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "sc" & Right(Spelling, Len(Spelling) - X - 2)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 3) & "sc"
                            Exit For
                        End If
                    End If
                Next X
            Case 62
                For X = 1 To Len(Spelling) - 1
                    If Mid(Spelling, X, 2) = "gn" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "n" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "n"
                            Exit For
                        End If
                    End If
                Next X
            Case 63
                For X = Len(Spelling) - 1 To 1 Step -1
                    ' Rule 63 drops the u of the last "qu", so "queen" becomes "qeen".
                    If Mid(Spelling, X, 2) = "qu" Then
                        If X < Len(Spelling) - 1 Then
                            Spelling = Left(Spelling, X - 1) & "q" & Right(Spelling, Len(Spelling) - X - 1)
                            Exit For
                        Else
                            Spelling = Left(Spelling, X - 1) & "q"
                            Exit For
                        End If
                    End If
                Next X
        End Select
        CurrentWord = Spelling
    End Sub
    ''' <summary>
    ''' Makes one random edit to R and passes the result out through CurrentWord, since R is a
    ''' by-value copy. The four edits are: swap a letter with the one before it (X from 2 to Len -
    ''' 1), delete the letter at X, insert a random lowercase letter after X, or replace the letter
    ''' at X (X from 2 to Len in the last three). The first letter is never changed. Examples for
    ''' "planet": swapping at X = 3 gives "palnet", and deleting at X = 4 gives "plaet".
    ''' </summary>
    Private Sub ChangeSpelling(ByVal R As String)
        Select Case Int(Rnd() * 4 + 1)
            Case 1 : Randomize() : X = Int(Rnd() * (Len(R) - 2) + 2) : R = Left(R, X - 2) + Mid(R, X, 1) + Mid(R, X - 1, 1) + Right(R, Len(R) - X)
            Case 2 : Randomize() : X = Int(Rnd() * (Len(R) - 1) + 2) : R = Left(R, X - 1) + Right(R, Len(R) - X)
            Case 3 : Randomize() : X = Int(Rnd() * (Len(R) - 1) + 2) : R = Left(R, X) + Chr(Int(Rnd() * 26 + 97)) + Right(R, Len(R) - X)
            Case 4 : Randomize() : X = Int(Rnd() * (Len(R) - 1) + 2) : R = Left(R, X - 1) + Chr(Int(Rnd() * 26 + 97)) + Right(R, Len(R) - X)
        End Select
        CurrentWord = R
    End Sub
End Class
