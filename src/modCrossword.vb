''' <summary>
''' Grid is indexed CLetter(x, y) with x as column and y as row, both starting at 1; an empty string
''' marks an empty cell.
''' </summary>
Module modCrossword
    'CROSSWORD PUZZLE VARIABLES & SUBROUTINES
    Public WordPosition(2, 1000) As Integer, CLabel(51, 28) As Integer, CLetter(51, 28) As String
    Public HoldWord(1000) As String, HoldDef(1000) As String, CUncrossed(51, 28, 2) As Boolean
    Private Unplaced(1000) As Boolean, CWidth, CHeight, LowestX, HighestX, LowestY, HighestY As Integer
    Private TryTimes As Long, CurWordNum, TotalLetters, PuzzColor, WPos, WTry, YTry, XTry, CurClueNumber As Integer
    Private BigWord, Uncrossed, WordLimit As Integer
    Private TryOn, ItWorks As Boolean
    Public CWColor As Color, CWBackground As Integer, Failure As Boolean

    ''' <summary>
    ''' Rebuilds the whole grid from scratch on each pass through LoopStart. TryTimes caps the total
    ''' passes at 50, shared by the retry for unplaced words and the retry for shape.
    ''' </summary>
    Public Sub MakeCrosswordPuzzle()
        Dim CurrentWord As String, a, x, y, WordWon, CWa, CWb As Integer
        'First initialize variables
        TryTimes = 0 : CWidth = 50 : CHeight = 27 'Subtract 1 to allow for zero position
        For a = 1 To TotalWords 'Remove spaces from Words and store them in CurrentWord
            ' Spaces are dropped so a multiword answer fills one unbroken run of cells.
            CurrentWord = Word(a) : RemoveSpaces(CurrentWord) : Word(a) = CurrentWord
        Next
        WordLimit = TotalWords

LoopStart:
        WordWon = 1 : Failure = False
        For x = 0 To 1000 : WordPosition(1, x) = 0 : WordPosition(2, x) = 0 : Next
        '1st- clue number, 2nd-direction word is facing
        For x = 0 To CWidth : For y = 0 To CHeight : CLetter(x, y) = "" : CLabel(x, y) = 0 : Next : Next
        CurClueNumber = 1
        For a = 1 To TotalWords : Unplaced(a) = True : Next 'Set all words to not placed in puzzle yet
        Call PutFirstWord() 'Call routine to put first word in the puzzle
        ' When every word is placed, GetCrossedWord finds no unplaced word and sets Failure, so
        ' this loop also ends on success. WordWon counts placed words, including the first.
        Do While Failure = False And WordWon < 90 'While we haven't tried over 90 times or quit successfully
            ItWorks = False : Failure = False : Call GetCrossedWord()
            If Failure = False Then WordWon = WordWon + 1 'Put in the next word that crosses one already in puzzle
        Loop

        ' From here Failure reflects only the placed-word thresholds, not the last GetCrossedWord
        ' result.
        Failure = False
        If TotalWords > 10 And WordWon < 5 Then Failure = True
        If WordWon < 2 Then Failure = True
        TryTimes = TryTimes + 1
        ' Regenerates only for lists under 30 words where some word is still unplaced. Longer
        ' lists keep a partial puzzle.
        If TotalWords < 30 And WordWon < TotalWords And TryTimes < 50 Then GoTo LoopStart 'Won't return puzzle if less than 30 words are used

        ' Starting values are set inverted so the first filled cell sets every bound. PutFirstWord
        ' always leaves at least one filled cell.
        LowestX = CWidth : LowestY = CHeight : HighestX = 1 : HighestY = 1 'Get dimensions of puzzle
        For x = 1 To CWidth 'Attempt to center on page by getting smallest rectangle necessary
            For y = 1 To CHeight
                If CLetter(x, y) <> "" Then If x > HighestX Then HighestX = x
                If CLetter(x, y) <> "" Then If y > HighestY Then HighestY = y
                If CLetter(x, y) <> "" Then If x < LowestX Then LowestX = x
                If CLetter(x, y) <> "" Then If y < LowestY Then LowestY = y
            Next
        Next x
        ' CWb is an Integer, so the product is rounded. For example, a span of 20 columns by 12
        ' rows gives CWa = 20 and CWb = 22, and the grid is rebuilt.
        CWa = HighestX - LowestX : CWb = (HighestY - LowestY) * 1.8
        ' Once TryTimes reaches 50, the last grid is printed whatever its shape.
        If CWa < CWb And TryTimes < 50 Then GoTo LoopStart 'Regenerate until X-length is at least 1.8 times Y-length

        Call PrintCrossword() 'Since all's set, print the crossword
    End Sub
    ''' <summary>
    ''' Writes the grid with a one-cell ring into ActivityBox, then the letters into AnswerBox. Each
    ''' cell is a single character, so the grid lines up only when the font draws every glyph at the
    ''' same width.
    ''' </summary>
    Private Sub PrintCrossword()
        Dim FontSize, TextWidth, Glyph, x, y As Integer, WidthText As String = "", TestBox As Graphics 'Variables specific to the clue size
        ' The width string is one character shorter than the number of columns, HighestX - LowestX
        ' + 1.
        For x = 1 To HighestX - LowestX : WidthText = WidthText & "X" : Next 'Temp string variable for calculating width
        TestBox = frmWorksheetForm.ActivityBox.CreateGraphics 'Create graph to calculate activitybox size
        FontSize = 12 : SizeFont(FontSize) 'Start at 12-pt font, then increase to fit
        TextWidth = Int(TestBox.MeasureString(WidthText, WSFont).Width) 'Text size in points is not the actual screen size
        With frmWorksheetForm.ActivityBox 'needed to adjust the point size to current font
            ' The font grows in 2-point steps until the measured width passes 10/14 of the box
            ' width, for example 500 for a box 700 wide. The last size kept is the first one past
            ' that limit, and it never exceeds 62.
            Do While TextWidth <= Int(.Width * 10) / 14 And FontSize <= 60 'Don't let font get too big
                FontSize = FontSize + 2 : SizeFont(FontSize) : TextWidth = Int(TestBox.MeasureString(WidthText, WSFont).Width)
            Loop
        End With : TestBox.Dispose() 'Dispose of activity box object
        'Now, Print the puzzle
        frmWorksheetForm.ActivityBox.SelectionFont = WSFont : frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        frmWorksheetForm.ActivityBox.SelectionColor = CWColor
        ' The ring of background cells is the reason the arrays extend one index past the letter
        ' area on every side.
        For y = LowestY - 1 To HighestY + 1 'Put in blocks that trim the puzzle's outside
            For x = LowestX - 1 To HighestX + 1
                If CLetter(x, y) = "" Then
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(CWBackground)
                ElseIf CLabel(x, y) = 0 Then
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(&H1FC)
                Else
                    ' The label number picks the glyph. Labels 1 to 3 map to &H1FD to &H1FF, label
                    ' 11 maps to &H38C, and each later range adds a larger offset, so some code
                    ' points are skipped between ranges.
                    Select Case CLabel(x, y)
                        Case Is < 4 : Glyph = &H1FC + CLabel(x, y)
                        Case Is < 11 : Glyph = &H380 + CLabel(x, y)
                        Case Is = 11 : Glyph = &H38C
                        Case Is < 32 : Glyph = &H382 + CLabel(x, y)
                        Case Is < 73 : Glyph = &H383 + CLabel(x, y)
                        Case Is < 85 : Glyph = &H3B8 + CLabel(x, y)
                        Case Is < 90 : Glyph = &H3B9 + CLabel(x, y)
                    End Select
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(Glyph)
                End If
            Next x
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            frmWorksheetForm.ActivityBox.SelectionFont = WSFont
            frmWorksheetForm.ActivityBox.SelectionColor = CWColor
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        Next y
        'Now, insert the answers
        frmWorksheetForm.ActivityBox.SelectionColor = Color.Black
        frmWorksheetForm.AnswerBox.SelectionFont = WSFont : frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Left
        ' The answer key has no ring, and empty cells print as spaces.
        For y = LowestY To HighestY
            For x = LowestX To HighestX
                If CLetter(x, y) = "" Then
                    frmWorksheetForm.AnswerBox.SelectedText = " "
                Else
                    frmWorksheetForm.AnswerBox.SelectedText = CLetter(x, y)
                End If
            Next x
            frmWorksheetForm.AnswerBox.SelectedText = vbLf
            frmWorksheetForm.AnswerBox.SelectionFont = WSFont : frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Left
        Next y

        Call PrintCrosswordWordbank() 'Now, print the wordbank itself
    End Sub
    ''' <summary>
    ''' Lists Across clues in column 1 of ClueRows and Down clues in column 2, then writes the two
    ''' columns side by side separated by a tab. Across and Down always hold the next free row of
    ''' each column.
    ''' </summary>
    Private Sub PrintCrosswordWordbank()
        Dim a, b, c, BankStart, BreakAt, tab, Direction As Integer, ClueRows(2000, 2) As String, dtext As String, FirstLine As Boolean, dline, Indent As String
        Dim ClueFound As Boolean, Across As Integer = 1, Down As Integer = 1
        'Print Definitions - print clue# then answer
        'Start with Across and then Down
        Const LineLength As Integer = 50 'Maximum characters on screen per line.

        tab = 330 'Affects how tabs print
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
        frmWorksheetForm.ActivityBox.SelectedText = vbLf 'Moves down page before printing wordbank
        frmWorksheetForm.ActivityBox.SelectionTabs = New Integer(0) {tab}
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Underline Or FontStyle.Bold)
        frmWorksheetForm.ActivityBox.SelectedText = "Across:"
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
        frmWorksheetForm.ActivityBox.SelectedText = vbTab
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Underline Or FontStyle.Bold)
        frmWorksheetForm.ActivityBox.SelectedText = "Down:" & vbLf
        BankStart = Len(frmWorksheetForm.ActivityBox.Text) 'Used to position start of select
        ' Clue numbers are never higher than the number of placed words, so stepping b up to
        ' WordLimit covers every clue.
        For b = 1 To WordLimit 'For all words
            ' The second pass exists because one clue number can label both an across word and a
            ' down word that start on the same cell.
            For c = 1 To 2 'Across then down
                ClueFound = False
                For a = 1 To WordLimit 'Determine if clue/word needs to be printed now
                    If WordPosition(1, a) = b Then ClueFound = True : Exit For
                Next
                ' No word carries number b, so the second pass is skipped as well.
                If ClueFound = False Then Exit For 'end the loop if no clue exists
                Direction = WordPosition(2, a)

                Select Case ActivityOptions 'Select based on current print option
                    Case "A" 'Students DO NOT have to guess the word, or the clue to find matches
                        dtext = Trim(Str(WordPosition(1, a))) & ") " & Word(a) 'Set the print line and column
                        Select Case Direction
                            Case 1 : ClueRows(Across, 1) = dtext : Across = Across + 1
                            Case 2 : ClueRows(Down, 2) = dtext : Down = Down + 1
                        End Select
                    Case "B" 'Students MUST match clue to word & vice versa
                        dtext = Trim(Str(WordPosition(1, a))) & ") " & Definition(a) 'Set the print line and column
                        ' The continuation indent lines wrapped text up under the text after "n) "
                        ' in the first line: five spaces for one-digit numbers, seven otherwise.
                        If b < 10 Then Indent = "     " Else Indent = "       "
                        ' The test uses the definition alone, so a one-line clue can run past 50
                        ' characters by the length of its "n) " prefix.
                        If Len(Definition(a)) > LineLength Then
                            FirstLine = True
                            Do While Len(dtext) > LineLength
                                ' The line breaks at the last space within the first 50
                                ' characters, or after the 50th when there is none. That space
                                ' stays at the end of dline, and the next line starts after it.
                                BreakAt = Len(Microsoft.VisualBasic.Left(dtext, LineLength))
                                Do While BreakAt >= 1
                                    If Mid(dtext, BreakAt, 1) = " " Then Exit Do Else BreakAt = BreakAt - 1
                                Loop
                                If BreakAt = 0 Then BreakAt = LineLength
                                dline = Microsoft.VisualBasic.Left(dtext, BreakAt)
                                dtext = dtext.Substring(BreakAt, Len(dtext) - BreakAt)
                                If FirstLine = False Then dline = Indent & dline
                                FirstLine = False
                                Select Case Direction
                                    Case 1 : ClueRows(Across, 1) = dline : Across = Across + 1
                                    Case 2 : ClueRows(Down, 2) = dline : Down = Down + 1
                                End Select
                            Loop
                            Select Case Direction
                                Case 1 : ClueRows(Across, 1) = Indent & dtext : Across = Across + 1
                                Case 2 : ClueRows(Down, 2) = Indent & dtext : Down = Down + 1
                            End Select
                            GoTo NextPrint
                        Else 'Short definitions take only one line
                            Select Case Direction
                                Case 1 : ClueRows(Across, 1) = dtext : Across = Across + 1
                                Case 2 : ClueRows(Down, 2) = dtext : Down = Down + 1
                            End Select
                        End If
                    Case "C" 'Students MUST match clue to scrambled word & vice versa
                        CurrentWord = Word(a) : ShuffleMe(CurrentWord)
                        dtext = Trim(Str(WordPosition(1, a))) & ") " & CurrentWord 'Set the print line and column
                        Select Case Direction
                            Case 1 : ClueRows(Across, 1) = dtext : Across = Across + 1
                            Case 2 : ClueRows(Down, 2) = dtext : Down = Down + 1
                        End Select
                End Select
' Clearing the number is what lets the second pass find the other word that shares this number. It
' also means WordPosition no longer holds clue numbers once this sub returns.
NextPrint:      WordPosition(1, a) = 0 'Mark this clue as printed
            Next c
        Next b

        ' Both counters point one row past their last entry, so this loop also writes one trailing
        ' row, which is empty.
        For a = 1 To Math.Max(Across, Down)
            frmWorksheetForm.ActivityBox.SelectedText = ClueRows(a, 1) & vbTab & ClueRows(a, 2) & vbLf
        Next a

        'Reselect the wordbank and apply the tab stop to it
        b = Len(frmWorksheetForm.ActivityBox.Text)
        ' BankStart was taken right after the headings, so only the clue rows get the tab stop and
        ' the 12-point font.
        frmWorksheetForm.ActivityBox.Select(BankStart, b - BankStart)
        frmWorksheetForm.ActivityBox.SelectionTabs = New Integer(0) {tab}
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Regular)
    End Sub
    ''' <summary>
    ''' Only space characters are removed; tabs and other whitespace stay.
    ''' </summary>
    Public Sub RemoveSpaces(ByRef G As Object) 'By splitting string with spaces, I can remove them
        Dim CWord As String : CWord = G 'Added to make running the 'split' function possible
        Dim s() As String = CWord.Split(" "c) 'Remove spaces and convert back to string
        CWord = String.Join("", s)
        G = CWord
    End Sub
    ''' <summary>
    ''' Places the first word across with clue number 1. The grid is empty, so no fit checks are
    ''' needed.
    ''' </summary>
    Private Sub PutFirstWord()
        Dim a, StartX, StartY As Integer
        'Pick the biggest word
        BigWord = 1 'Get the largest word.  If TryTimes > 10, then get a random word
        For a = 2 To WordLimit
            ' On ties, the lowest-numbered word is kept.
            If Len(Word(a)) > Len(Word(BigWord)) Then BigWord = a
        Next
        ' After ten failed passes, a random first word varies the layout.
        If TryTimes > 10 Then BigWord = Int(Rnd() * WordLimit + 1) 'Generate at random
        'Now find the best position for the word
        StartX = Int((CWidth - Len(Word(BigWord))) / 2) : StartY = Int(CHeight / 4)
        WordPosition(1, BigWord) = CurClueNumber : CurClueNumber = CurClueNumber + 1 : WordPosition(2, BigWord) = 1 : Unplaced(BigWord) = False
        CLabel(StartX, StartY) = 1
        For a = 1 To Len(Word(BigWord))
            CLetter(StartX + (a - 1), StartY) = Mid(Word(BigWord), a, 1)
        Next
        TotalLetters = Len(Word(BigWord))
    End Sub
    ''' <summary>
    ''' Places one unplaced word crossing any filled cell and clears its Unplaced flag. If no word
    ''' fits anywhere, it sets Failure instead.
    ''' </summary>
    Private Sub GetCrossedWord()
        Dim CWord As String, Untested(1000) As Boolean, Candidate As Integer, direct As Boolean
        Dim a, b, c, x, y, z, h As Integer
        TryOn = False : Randomize() 'Initialize variables
        'Determine which direction to go
        If Int(Rnd() * 2 + 1) = 2 Then a = 1 : b = CHeight : c = 1 Else a = CHeight : b = 1 : c = -1
        For x = 1 To CWidth 'Go through all x's
            For y = a To b Step c 'Go through all y's in reverse depending on direction
                If CLetter(x, y) = "" Then GoTo NextCell
                CWord = CLetter(x, y) 'We have the letter to match (CWord)
                For z = 1 To WordLimit : Untested(z) = Unplaced(z) : Next 'Copy which words are still unplaced
                ' z only counts the iterations: there is one for each unplaced word, and each
                ' iteration tests and clears one entry in Untested. At least one untested word
                ' therefore remains whenever the search below starts, so that search ends.
                For z = 1 To WordLimit
                    If Unplaced(z) = True Then '.......this word is not placed
                        Candidate = Int(Rnd() * 2 + 1) : If Candidate = 1 Then direct = True Else direct = False
                        Candidate = Int(Rnd() * WordLimit + 1) 'Start with random word being tested
' Walks from the random start in a random direction. When it passes either end, it jumps to a new
' random start and reverses.
NextCandidate:          If Untested(Candidate) = False Then 'Find one we haven't tested
                            If direct = True Then  'This controls the sequential testing of unplaced words
                                Candidate = Candidate - 1 : If Candidate < 1 Then Candidate = Int(Rnd() * WordLimit + 1) : direct = False
                            Else
                                Candidate = Candidate + 1 : If Candidate > WordLimit Then Candidate = Int(Rnd() * WordLimit + 1) : direct = True
                            End If
                            GoTo NextCandidate
                        End If
                        Untested(Candidate) = False
                        For h = 1 To Len(Word(Candidate)) 'Find if the letter matches any of this word's letters
                            ' Every position in the word that holds the cell's letter is tried as
                            ' the crossing point. The first placement that fits is kept.
                            If Mid(Word(Candidate), h, 1) = CWord Then 'When a match is found, try to place word here
                                WTry = Candidate : WPos = h : XTry = x : YTry = y
                                Call TryAll() 'Call a subroutine to determine if the word will fit at x,y
                                If ItWorks = True Then Unplaced(Candidate) = False : Exit Sub
                            End If
                        Next
                    End If
                Next
NextCell:   Next
        Next
        Failure = True
    End Sub
    ''' <summary>
    ''' Places word WTry across row YTry so that its letter at WPos sits on column XTry.
    ''' </summary>
    Private Sub TryAcross()
        'Set up some variables for checking if the word fits...Actually only 3 needed
        Dim CWord2 As String = Word(WTry), LettersAfter As String, LettersBefore As String
        Dim z, h, c As Integer
        ' For example, with "PLANE", WPos = 3 and XTry = 10, LettersBefore is "PL" and LettersAfter
        ' is "NE", so the word covers columns 8 to 12.
        LettersAfter = Microsoft.VisualBasic.Right(CWord2, Len(CWord2) - WPos)
        LettersBefore = Microsoft.VisualBasic.Left(CWord2, WPos - 1)
        If XTry + Len(LettersAfter) > CWidth Or XTry - Len(LettersBefore) < 1 Then Exit Sub 'See if it can even fit across
        ' The cells just before and just after the word must be empty, or the word would run into
        ' another word and read as one longer word.
        If XTry - Len(LettersBefore) > 1 Then If CLetter(XTry - Len(LettersBefore) - 1, YTry) <> "" Then Exit Sub 'Check from start to cross to make sure none other crosses
        If XTry + Len(LettersAfter) < CWidth Then If CLetter(XTry + Len(LettersAfter) + 1, YTry) <> "" Then Exit Sub 'Check from cross to end to make sure none other crosses
        z = 0 'Set cycle variable
        For h = XTry - Len(LettersBefore) To XTry + Len(LettersAfter) 'h is an incremental position marker
            z = z + 1 'z is a cycle counter (used in Mid function below)
            If CLetter(h, YTry) <> "" Then 'This section is necessary if the word cannot cross the current word at the given point
                If CLetter(h, YTry) <> Mid(CWord2, z, 1) Then Exit Sub 'See if any letters mismatch
            Else
                ' A new letter must have no neighbour above or below, or it would form an
                ' unintended down run. Cells that already hold a letter are the crossings and are
                ' allowed.
                If YTry > 1 And CLetter(h, YTry - 1) <> "" Then Exit Sub 'make sure that letters around the word aren't real words
                If YTry < CHeight And CLetter(h, YTry + 1) <> "" Then Exit Sub 'Make sure that letters around the word aren't real words
            End If
        Next
        'Update all arrays
        ItWorks = True 'set this variable so program will place the letters requested
        z = 0
        For h = XTry - Len(LettersBefore) To XTry + Len(LettersAfter) 'Now place the letters in the word in the crossword puzzle
            z = z + 1
            If CLetter(h, YTry) = "" Then
                CLetter(h, YTry) = Mid(CWord2, z, 1) 'Insert the letter
                TotalLetters = TotalLetters + 1
                If TryOn = True Then CUncrossed(h, YTry, 1) = True : CUncrossed(h, YTry, 2) = True
            ElseIf CUncrossed(h, YTry, 1) = True And CUncrossed(h, YTry, 2) = False Then 'should I remove this item from options?
                If TryOn = False Then CUncrossed(h, YTry, 1) = False
                c = 1 : Do While CUncrossed(h, YTry - c, 1) = True And YTry - c >= 1
                    CUncrossed(h, YTry - c, 1) = False : c = c + 1
                Loop
                c = 1 : Do While CUncrossed(h, YTry + c, 1) = True And YTry + c <= CHeight
                    CUncrossed(h, YTry + c, 1) = False : c = c + 1
                Loop
                Uncrossed = Uncrossed - 1
            End If
        Next
        WordPosition(2, WTry) = 1 'Update wordposition array
        ' The clue number goes on the start cell. That cell's existing number is reused if it has
        ' one, so numbers follow placement order, not reading order.
        If CLabel(XTry - Len(LettersBefore), YTry) <> 0 Then
            WordPosition(1, WTry) = CLabel(XTry - Len(LettersBefore), YTry)
        Else
            WordPosition(1, WTry) = CurClueNumber
            CLabel(XTry - Len(LettersBefore), YTry) = CurClueNumber : CurClueNumber = CurClueNumber + 1
        End If
    End Sub
    ''' <summary>
    ''' This mirrors TryAcross down column XTry. The new letters must have no neighbour to the left
    ''' or right.
    ''' </summary>
    Private Sub TryDown()
        'Set up some variables for checking if the word fits...Actually only 3 needed
        Dim CWord2 As String = Word(WTry), LettersAfter As String, LettersBefore As String
        Dim z, h, c As Integer
        LettersAfter = Microsoft.VisualBasic.Right(CWord2, Len(CWord2) - WPos)
        LettersBefore = Microsoft.VisualBasic.Left(CWord2, WPos - 1)
        ' The down run must stay within rows 1 to CHeight.
        If YTry + Len(LettersAfter) > CHeight Or YTry - Len(LettersBefore) < 1 Then Exit Sub 'See if it can even fit down
        If YTry - Len(LettersBefore) > 1 Then If CLetter(XTry, YTry - Len(LettersBefore) - 1) <> "" Then Exit Sub 'Check from start to cross to make sure none other crosses
        If YTry + Len(LettersAfter) < CHeight Then If CLetter(XTry, YTry + Len(LettersAfter) + 1) <> "" Then Exit Sub 'Check from cross to end to make sure none other crosses
        z = 0 'Set cycle variable
        For h = YTry - Len(LettersBefore) To YTry + Len(LettersAfter) 'starting point to end point, h is helper
            z = z + 1
            If CLetter(XTry, h) <> "" Then 'This section is necessary if the word cannot cross the current word at the given point
                If CLetter(XTry, h) <> Mid(CWord2, z, 1) Then Exit Sub 'See if any letters mismatch
            Else 'Make sure that letters around the word aren't real words
                If XTry > 1 And CLetter(XTry - 1, h) <> "" Then Exit Sub 'This checks other words that may cross this point
                If XTry < CWidth And CLetter(XTry + 1, h) <> "" Then Exit Sub 'This checks other words that may cross this point
            End If
        Next
        'Update all arrays
        ItWorks = True
        z = 0
        For h = YTry - Len(LettersBefore) To YTry + Len(LettersAfter) 'Now place the letters in the word in the crossword puzzle
            z = z + 1
            If CLetter(XTry, h) = "" Then
                CLetter(XTry, h) = Mid(CWord2, z, 1) 'Insert the letter
                TotalLetters = TotalLetters + 1
                If TryOn = True Then CUncrossed(XTry, h, 1) = True : CUncrossed(XTry, h, 2) = False
            ElseIf CUncrossed(XTry, h, 1) = True And CUncrossed(XTry, h, 2) = True Then 'should I remove this item from options?
                If TryOn = False Then CUncrossed(XTry, h, 1) = False 'I'm still not starting at this location
                c = 1 : Do While CUncrossed(XTry - c, h, 1) = True And XTry - c >= 1
                    CUncrossed(XTry - c, h, 1) = False : c = c + 1
                Loop
                c = 1 : Do While CUncrossed(XTry + c, h, 1) = True And XTry + c <= CWidth
                    CUncrossed(XTry + c, h, 1) = False : c = c + 1
                Loop
                Uncrossed = Uncrossed - 1
            End If
        Next
        WordPosition(2, WTry) = 2 ', which direction the word is facing
        If CLabel(XTry, YTry - Len(LettersBefore)) <> 0 Then
            WordPosition(1, WTry) = CLabel(XTry, YTry - Len(LettersBefore))
        Else
            WordPosition(1, WTry) = CurClueNumber
            CLabel(XTry, YTry - Len(LettersBefore)) = CurClueNumber : CurClueNumber = CurClueNumber + 1
        End If
    End Sub
    ''' <summary>
    ''' Across is always tried first. Down is tried only if across does not fit.
    ''' </summary>
    Private Sub TryAll()
        Call TryAcross() : If ItWorks = False Then Call TryDown()
    End Sub
End Module
