''' <summary>
''' The activities that pass an options form, from the title screen on the evaluation lists.
''' </summary>
Public Class OptionTests

    ''' <summary>
    ''' Starts the named activity on the given list and returns the shared word-search options form
    ''' that opens next, so callers can set its controls before pressing Button1. Count is passed
    ''' straight to StartActivity. The tests pass a small Count where they want only that many
    ''' words, as in the one-word crossword below.
    ''' </summary>
    Private Shared Function Options(ByVal Activity As String, ByVal List As String, Optional ByVal Count As Integer = 0) As frmOptionsWordSearch1
        StartActivity(Activity, List, Count)
        Return Forms.frmOptionsWordSearch1
    End Function

    ''' <summary>
    ''' Presses Continue and builds the worksheet. This suits only activities whose options form
    ''' leads straight to the sheet; the crossword opens its own colours form in between and so does
    ''' not use this helper.
    ''' </summary>
    Private Shared Function Continued(ByVal Form As frmOptionsWordSearch1) As frmWorksheetForm
        Form.Button1.PerformClick()
        Return MakeSheet()
    End Function

    <Fact>
    Public Sub CrosswordGoesOnToItsColoursAndUsesTheDefinitionClues()
        Ui.Run(Sub()
                   Dim Form = Options("Crossword Puzzle", "Math Words")
                   ' Bank B is recorded as ActivityOptions "B", which is checked below.
                   Form.rbBankB.Checked = True
                   Form.Button1.PerformClick()
                   ' The crossword's own options form follows; its Button1 accepts whatever it
                   ' shows.
                   Forms.frmCrosswordoptions1.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   Assert.Equal("B", ActivityOptions)
                   ' The puzzle may leave out words that do not fit; most are clued by definition.
                   Dim Clued = Enumerable.Range(1, 25).Count(Function(N) Sheet.ActivityBox.Text.Contains(") " & Definition(N)))
                   ' Of the 25 Math Words, at least 12 must be clued by their definition for
                   ' "most" to hold.
                   Assert.True(Clued >= 12, Clued & " clues")
                   ' A clue made of the bare word followed by a line end would give the answer
                   ' away.
                   Assert.DoesNotContain(") " & Word(1) & vbLf, Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CrosswordBreaksLongCluesAndGoesBackToTheTitleWhenItFails()
        Ui.Run(Sub()
                   ' A clue with no space among its first 50 characters is broken after the 50th.
                   Dim Form = Options("Crossword Puzzle", "Math Words")
                   Form.rbBankB.Checked = True
                   For N = 1 To TotalWords
                       ' Every definition becomes one long run with no spaces, so a break can only
                       ' fall by position. A six-letter word such as "finite" gives 8 + 6 + 46 =
                       ' 60 characters, which is over 50.
                       Definition(N) = "see-the-" & Word(N) & "-entry-in-the-glossary-at-the-back-of-the-book"
                   Next
                   Form.Button1.PerformClick()
                   Forms.frmCrosswordoptions1.Button1.PerformClick()
                   ' Only the start is checked, because the break falls inside the run and splits
                   ' the rest.
                   Assert.Contains("see-the-", MakeSheet().ActivityBox.Text)
                   ' One word crosses nothing: the puzzle fails and no empty sheet follows.
                   Options("Crossword Puzzle", "Math Words", 1).Button1.PerformClick()
                   Forms.frmCrosswordoptions1.Button1.PerformClick()
                   Forms.frmFormatHeadings.Button1.PerformClick()
                   ' The build runs while the please-wait form is open, so the assertions wait for
                   ' it to close.
                   WaitFor(Function() Application.OpenForms.OfType(Of frmPleaseWait).Count = 0)
                   ' The messages are joined so that Contains finds the text as a substring of any
                   ' one of them.
                   Assert.Contains("unable to make this puzzle", String.Join("|", Messages))
                   ' A failed build must leave no visible worksheet and must bring the title
                   ' screen back.
                   Assert.False(Application.OpenForms.OfType(Of frmWorksheetForm).Any(Function(W) W.Visible))
                   Assert.True(Forms.frmTitle.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MultipleChoiceQuizAsksTheDefinitionAndOffersWords()
        Ui.Run(Sub()
                   Dim Form = Options("Multiple Choice Quiz", "Math Words")
                   Form.rbChoice3.Checked = True
                   Dim Sheet = Continued(Form)
                   ' The question shows the definition in quotes.
                   Assert.Contains(") ""having limits or an end; able to be counted""", Sheet.ActivityBox.Text)
                   ' Each key line starts with a digit and ends with ")  " and one letter. Math
                   ' Words yields 25 such lines, one per question.
                   Assert.Equal(25, Sheet.AnswerBox.Lines.Count(Function(L) L Like "#*)  [ABCD]"))
                   ' Four different choices per question.
                   Dim Choices = Text.RegularExpressions.Regex.Matches(Sheet.ActivityBox.Text, "\t[ABCD]\. ([^\t\n]*)").Cast(Of Text.RegularExpressions.Match).Select(Function(M) M.Groups(1).Value).ToList()
                   ' 25 questions times 4 choices gives 100 matches.
                   Assert.Equal(100, Choices.Count)
                   For Q = 0 To 24
                       ' Duplicate choices within a question would make Distinct return fewer than
                       ' 4.
                       Assert.Equal(4, Choices.Skip(Q * 4).Take(4).Distinct().Count())
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SecretCodeEncodesTheWords()
        Ui.Run(Sub()
                   Dim Form = Options("Secret Code", "Math Words")
                   Form.rbChoice2.Checked = True
                   Dim Sheet = Continued(Form)
                   ' rbChoice2 is recorded as option "B".
                   Assert.Equal("B", ActivityOptions)
                   Assert.Contains(")  finite", Sheet.AnswerBox.Text)
                   ' The key holds the plain word, while the sheet must not show it spelled out in
                   ' capitals.
                   Assert.DoesNotContain("FINITE", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OneAwayShiftsEveryLetterAndGivesHints()
        Ui.Run(Sub()
                   Dim Form = Options("One Away Worksheet", "Math Words")
                   ' Nothing is set on the form, so GiveDef and MakeEasy come from its defaults.
                   Dim Sheet = Continued(Form)
                   Assert.True(GiveDef And MakeEasy)
                   Assert.Contains("Definition:  having limits or an end", Sheet.ActivityBox.Text)
                   Assert.Contains("Hint: ", Sheet.ActivityBox.Text)
                   Assert.Contains(")   finite", Sheet.AnswerBox.Text)
                   ' The activity text must not reveal the capitalised word.
                   Assert.DoesNotContain("FINITE", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SnakeSearchHidesTheWordsAndPrintsScrambledClues()
        Ui.Run(Sub()
                   ' A grid as wide as "circumference" cannot hold it, so the first attempt fails.
                   Dim Form = Options("Snake Search", "Math Words", 6)
                   ' Bank C is recorded as ActivityOptions "C".
                   Form.rbBankC.Checked = True
                   Dim Sheet = Continued(Form)
                   Assert.Equal("C", ActivityOptions)
                   Assert.Contains("Word Bank:", Sheet.ActivityBox.Text)
                   ' The key holds one grid a word, each as wide as the puzzle on the sheet.
                   Dim Key = Sheet.AnswerBox.Lines.SkipWhile(Function(L) Not L.EndsWith(":")).ToList()
                   Dim Grid = Key.Where(Function(L) L.Length > 0 AndAlso Not L.EndsWith(":")).ToList()
                   ' Six words give six headed grids.
                   Assert.Equal(6, Key.Where(Function(L) L.EndsWith(":")).Count())
                   ' Blank lines are dropped, so only grid rows remain, PuzzleSizeY of them for
                   ' each word.
                   Assert.Equal(6 * PuzzleSizeY, Grid.Count)
                   ' Each cell takes two characters, so a row is twice PuzzleSizeX long.
                   Assert.All(Grid, Sub(L) Assert.Equal(2 * PuzzleSizeX, L.Length))
               End Sub)
    End Sub

    <Fact>
    Public Sub LicensePlatesAreMadeFromTheWords()
        Ui.Run(Sub()
                   Dim Form = Options("License Plates Worksheet", "Math Words")
                   Form.rbChoice2.Checked = True
                   Dim Sheet = Continued(Form)
                   Assert.True(GiveWord And Not GiveDef)
                   Assert.Contains(")  ____________  F1N1T" & vbLf, Sheet.ActivityBox.Text)
                   Assert.Contains(")  finite  (having limits", Sheet.AnswerBox.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The definitions bank has two columns split by a tab, each definition wrapped over lines of
    ''' its column: every definition is there in full.
    ''' </summary>
    Private Shared Sub BankHoldsEveryDefinition(ByVal Sheet As frmWorksheetForm)
        ' Every line after "Word Bank:" is split at the tab. R(0) is the left column and R(1),
        ' when present, is the right.
        Dim Rows = Sheet.ActivityBox.Lines.SkipWhile(Function(L) Not L.StartsWith("Word Bank:")).Skip(1).Select(Function(L) L.Split(vbTab(0))).ToList()
        ' The left column is joined whole before the right one, so a definition wrapped over
        ' several lines of one column reads as one run.
        Dim Columns = String.Join(" ", Rows.Select(Function(R) R(0))) & " " & String.Join(" ", Rows.Where(Function(R) R.Length > 1).Select(Function(R) R(1)))
        Dim Spaces As New Text.RegularExpressions.Regex("\s+")
        For N = 1 To TotalWords
            ' Whitespace is collapsed on both sides, so a wrap such as "3) having limits" followed
            ' by "or an end" compares equal to "3) having limits or an end".
            Assert.Contains(Spaces.Replace(N & ") " & Definition(N), " "), Spaces.Replace(Columns, " "))
        Next
    End Sub

    ''' <summary>Finds a word in the key grid along one of the given steps.</summary>
    Private Shared Function Found(ByVal Grid As List(Of String), ByVal Word As String, ByVal Steps As Integer(,)) As Boolean
        For Y = 0 To Grid.Count - 1
            For X = 0 To Grid(Y).Length - 1
                For S = 0 To Steps.GetUpperBound(0)
                    Dim K = 0
                    Do While K < Word.Length
                        Dim GX = X + K * Steps(S, 0), GY = Y + K * Steps(S, 1)
                        If GY < 0 OrElse GY >= Grid.Count OrElse GX < 0 OrElse GX >= Grid(GY).Length OrElse Grid(GY)(GX) <> Word(K) Then Exit Do
                        K += 1
                    Loop
                    ' All letters matched in this direction.
                    If K = Word.Length Then Return True
                Next
            Next
        Next
        Return False
    End Function

    <Theory>
    <InlineData("Square", True, 10, "Earth Science")>
    <InlineData("Circle", False, 22, "Math Words")>
    Public Sub WordSearchHidesEveryWordInsideTheChosenShape(ByVal Shape As String, ByVal Easy As Boolean, ByVal StartSize As Integer, ByVal List As String)
        Ui.Run(Sub()
                   Dim Form = Options("Word Search", List)
                   ' The square case starts at 10, which is narrower than the 13 letters of
                   ' "precipitation".
                   Form.nudSize.Value = StartSize
                   Form.cmbShape.Text = Shape
                   Form.chkEasy.Checked = Easy
                   ' The circle's bank gives the definitions, the left column of Math Words four lines longer.
                   Form.rbBankB.Checked = Not Easy
                   Dim Sheet = Continued(Form)
                   ' The globals must mirror what the form was set to.
                   Assert.Equal(Shape = "Square", JustASquare)
                   Assert.Equal(Easy, MakeEasy)
                   Assert.Contains("Word Bank:", Sheet.ActivityBox.Text)
                   If Easy Then
                       Assert.Contains("volcano", Sheet.ActivityBox.Text)
                   Else
                       ' The circle case turns off Easy and uses bank B, so its bank is checked
                       ' for every definition.
                       BankHoldsEveryDefinition(Sheet)
                   End If
                   ' A square too small for "precipitation" grows until the words fit.
                   If Shape = "Square" Then Assert.True(PuzzleSizeX >= 13, PuzzleSizeX.ToString())
                   ' The key shows each cell in two characters: blank outside the shape, a dot for a
                   ' filler letter, the letter of a hidden word.
                   Dim Size = PuzzleSizeX
                   ' Key rows are picked out as lines exactly two characters per cell long and not
                   ' blank; Size of them is expected.
                   Dim Rows = Sheet.AnswerBox.Lines.Where(Function(L) L.Length = 2 * Size AndAlso L.Trim().Length > 0).ToList()
                   Assert.Equal(Size, Rows.Count)
                   ' The second character of each two-character cell (index 2I + 1) gives one
                   ' character per cell.
                   Dim Grid = Rows.Select(Function(R) New String(Enumerable.Range(0, Size).Select(Function(I) R(2 * I + 1)).ToArray())).ToList()
                   For Y = 1 To Size
                       For X = 1 To Size
                           ' WSShape is indexed from 1, column first and then row. A cell lies
                           ' inside the shape exactly when its key character is not a blank.
                           Assert.Equal(WSShape(X, Y), Grid(Y - 1)(X - 1) <> " "c)
                       Next
                   Next
                   ' A circle leaves the corner cell outside.
                   If Shape = "Circle" Then Assert.False(WSShape(1, 1))
                   ' Easy puzzles are searched only across and down, forwards or backwards.
                   ' Otherwise the four diagonals are added.
                   Dim Straight = New Integer(,) {{1, 0}, {0, 1}, {-1, 0}, {0, -1}}
                   Dim Any = New Integer(,) {{1, 0}, {0, 1}, {-1, 0}, {0, -1}, {1, 1}, {-1, -1}, {1, -1}, {-1, 1}}
                   For W = 1 To TotalWords
                       ' The key grid has no spaces, so each word is upper-cased and its spaces
                       ' removed before searching.
                       Assert.True(Found(Grid, UCase(Word(W)).Replace(" ", ""), If(Easy, Straight, Any)), Word(W))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub WordsOnlyListTurnsOffTheDefinitionChoices()
        Ui.Run(Sub()
                   Dim Form = Options("Crossword Puzzle", "Spelling List 1")
                   ' Both bank A and bank B are turned off for the crossword, and bank C is
                   ' selected in their place.
                   Assert.False(Form.rbBankA.Enabled Or Form.rbBankB.Enabled)
                   Assert.True(Form.rbBankC.Checked)
                   Form = Options("Word Search", "Spelling List 1")
                   Assert.True(Form.rbBankA.Enabled And Form.rbBankC.Enabled)
                   ' Word Search loses only bank B.
                   Assert.False(Form.rbBankB.Enabled)
                   Form = Options("Secret Code", "Spelling List 1")
                   Assert.False(Form.rbChoice1.Enabled)
                   Assert.True(Form.rbChoice2.Checked)
                   Form = Options("One Away Worksheet", "Spelling List 1")
                   ' With the definition box off and unchecked, the One Away sheet below carries
                   ' no "Definition:" line.
                   Assert.False(Form.chkGiveDef.Enabled Or Form.chkGiveDef.Checked)
                   Dim Sheet = Continued(Form)
                   Assert.DoesNotContain("Definition:", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PicrossHidesThePictureInTheWordRows()
        Ui.Run(Sub()
                   Dim Form = Options("Vocabulary Picross", "Math Words")
                   Assert.Contains("house", Form.lstPictures.Items.Cast(Of String))
                   Dim Sheet = Continued(Form)
                   ' No picture was chosen, yet the file used must be the house picture.
                   Assert.EndsWith("house.pbm", PicrossFileName)
                   ' Every cell of the picture file is read into PFilled(column, row).
                   Dim Bits = String.Concat(File.ReadAllLines(PicrossFileName).Skip(3))
                   For Y = 1 To 30
                       For X = 1 To 50
                           Assert.Equal(Bits((Y - 1) * 50 + X - 1) = "1"c, PFilled(X, Y))
                       Next
                   Next
                   ' Answer-key lines that start with two digits are picture rows; the picture is
                   ' 30 rows high.
                   Dim Rows = Sheet.AnswerBox.Lines.Where(Function(L) L Like "##*").ToList()
                   Assert.Equal(30, Rows.Count)
                   ' Each word of the bank carries the number of its row.
                   Dim Bank = Sheet.ActivityBox.Text.Split(vbTab(0), vbLf(0)).Where(Function(B) B Like "##: *")
                   ' Both sides are sorted, so only the pairing of each word with its two-digit
                   ' number matters. Word 1 appears as "01: ".
                   Assert.Equal(Enumerable.Range(1, TotalWords).Select(Function(N) Format(N, "00") & ": " & Word(N)).OrderBy(Function(B) B), Bank.OrderBy(Function(B) B))
                   ' Row 3 of the house holds the top of its roof.
                   Assert.Equal(New String(ChrW(508), 23) & New String(ChrW(507), 4) & New String(ChrW(508), 23), Rows(2).Substring(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub RiddleBlackoutWithoutAWordBank()
        Ui.Run(Sub()
                   StartActivity("Riddle Blackout", "Math Words")
                   ' The riddle chooser is accepted as it stands, and the shared options form then
                   ' opens with bank C relabelled.
                   Forms.frmChooseRiddle.Button1.PerformClick()
                   Dim Form = Forms.frmOptionsWordSearch1
                   Assert.Equal("No word bank", Form.rbBankC.Text)
                   Form.rbBankC.Checked = True
                   Dim Sheet = Continued(Form)
                   Assert.Contains("The Riddle: What has keys but cannot open a single lock?", Sheet.ActivityBox.Text)
                   ' With no bank chosen, the sheet has no bank header, while the key still gives
                   ' the riddle's answer.
                   Assert.DoesNotContain("Word Bank:", Sheet.ActivityBox.Text)
                   Assert.Contains("The Answer: A piano", Sheet.AnswerBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HandwritingPracticeWritesTheWordsAndDefinitions()
        Ui.Run(Sub()
                   StartActivity("Handwriting Practice", "Math Words")
                   Forms.frmHWOptions.chkGiveDef.Checked = True
                   Forms.frmHWOptions.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   ' Ticking definitions here sets all three flags.
                   Assert.True(ShowTrace And GiveWord And GiveDef)
                   Assert.Contains("finite          (having limits or an end; able to be counted)", Sheet.ActivityBox.Text)
                   ' Handwriting produces no answer key to show.
                   Assert.False(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RansomNotesAddTheCutOutPage()
        Ui.Run(Sub()
                   StartActivity("Ransom Notes Worksheet", "Math Words")
                   Forms.frmRansomOptions.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   ' Accepting the ransom form untouched records option "A".
                   Assert.Equal("A", ActivityOptions)
                   ' Without letter pictures, each ransom letter is plain text and a space is three.
                   Assert.Contains("having   limits   or   an   end;   able   to   be   counted", Sheet.ActivityBox.Text)
                   Assert.Contains("Cut out the letters below", Sheet.ActivityBox.Text)
                   Assert.Contains(")  finite", Sheet.AnswerBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ColorInGivesEverySpaceAWordAndColour()
        Ui.Run(Sub()
                   StartActivity("Vocabulary Color-In", "Math Words")
                   ' Garden is the picture preselected.
                   Assert.Equal("Garden", Forms.frmChooseColorIn.lstPictures.Text)
                   Forms.frmChooseColorIn.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   ' Each non-blank line of the picture's .cs file is one space. The key must list
                   ' exactly one line per space; "[#]" matches a literal "#".
                   Dim Spaces = File.ReadAllLines(ColorInFile & ".cs").Count(Function(L) L.Trim() <> "")
                   Assert.Equal(Spaces, Sheet.AnswerBox.Lines.Count(Function(L) L Like "Space [#]* -- (*)-*"))
                   Assert.Contains("(Space # ", Sheet.ActivityBox.Text)
                   ' A picture of eight colours needs eight words.
                   Dim Pictures = Path.Combine(Dir(), "colorin")
                   ' A second picture, "Rainbow", is made from Garden's image with an eight-line
                   ' colour file.
                   File.Copy(Path.Combine(Pictures, "Garden.jpg"), Path.Combine(Pictures, "Rainbow.jpg"), True)
                   File.WriteAllLines(Path.Combine(Pictures, "Rainbow.cs"), Enumerable.Range(1, 8).Select(Function(N) CStr(N)))
                   Try
                       ' Five words are fewer than the eight colours, so the choice must be
                       ' refused and the chooser must stay open.
                       StartActivity("Vocabulary Color-In", "Math Words", 5)
                       With Forms.frmChooseColorIn
                           .lstPictures.SelectedIndex = .lstPictures.FindStringExact("Rainbow")
                           .Button1.PerformClick()
                           Assert.Contains("This picture uses 8 colors, so you must choose at least 8 words to color it in.", Messages)
                           Assert.True(.Visible)
                       End With
                   Finally
                       ' Removed even if an assertion fails, so that later tests never see the
                       ' extra picture.
                       File.Delete(Path.Combine(Pictures, "Rainbow.jpg"))
                       File.Delete(Path.Combine(Pictures, "Rainbow.cs"))
                   End Try
               End Sub)
    End Sub
End Class
