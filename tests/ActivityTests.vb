''' <summary>
''' Each activity from the title screen, unlicensed, on the evaluation lists, as a user runs it.
''' </summary>
Public Class ActivityTests

    ''' <summary>
    ''' Runs an activity on a list and returns the finished worksheet form, whose ActivityBox and
    ''' AnswerBox the checks read.
    ''' </summary>
    Private Shared Function Make(ByVal Activity As String, ByVal List As String) As frmWorksheetForm
        StartActivity(Activity, List)
        Return MakeSheet()
    End Function

    <Fact>
    Public Sub StudyGuideListsEveryChosenWordWithItsMeaning()
        Ui.Run(Sub()
                   Dim Sheet = Make("Study Guide", "Math Words")
                   Assert.Contains("Study Guide", Sheet.ActivityBox.Text)
                   Assert.Contains("finite:  having limits or an end; able to be counted", Sheet.ActivityBox.Text)
                   ' The pattern matches a digit, any text, ")", two spaces, text, a colon and two
                   ' spaces: a numbered word line with its meaning. Exactly 25 such lines must
                   ' appear.
                   Assert.Equal(25, Sheet.ActivityBox.Lines.Count(Function(L) L Like "#*)  *:  *"))
                   ' A study guide has no answer key, so its key button stays hidden.
                   Assert.False(Sheet.btnShowKey.Visible)
                   ' A words-only list is printed without its "-----" meanings.
                   Sheet = Make("Study Guide", "Spelling List 1")
                   Assert.Contains("business", Sheet.ActivityBox.Text)
                   Assert.DoesNotContain("-----", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DefinitionFillInLeavesBlanksAndKeysTheMeanings()
        Ui.Run(Sub()
                   Dim Sheet = Make("Definition Fill-In", "Math Words")
                   ' The word is followed straight away by the blank, and its meaning appears only
                   ' in the key.
                   Assert.Contains("finite:___", Sheet.ActivityBox.Text)
                   Assert.DoesNotContain("able to be counted", Sheet.ActivityBox.Text)
                   Assert.Contains("finite:  having limits or an end; able to be counted", Sheet.AnswerBox.Text)
                   Assert.True(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DictionaryHuntShowsOnlyTheChosenClueLetters()
        Ui.Run(Sub()
                   StartActivity("Dictionary Hunt", "Math Words")
                   ' This activity shows the clue-letter choices, and RB4 must be picked before
                   ' the sheet is made.
                   Assert.True(Forms.frmFormatHeadings.GroupBox2.Visible)
                   Forms.frmFormatHeadings.RB4.Checked = True
                   Dim Sheet = MakeSheet()
                   ' With this choice "finite" shows its first letter and then one blank for each
                   ' of its other five letters.
                   Assert.Contains("f _  _  _  _  _ :  having limits or an end; able to be counted", Sheet.ActivityBox.Text)
                   Assert.Contains("finite:  having limits", Sheet.AnswerBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScrambleMixesTheLettersAndGivesTheMeaningAsHint()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Scramble")
                   ' The Yes is queued before the words are chosen; the sheet must later carry the
                   ' hint, so this reply is the one that answers the hint question.
                   Answers.Enqueue(DialogResult.Yes)
                   ChooseListAndWords("Math Words")
                   Assert.Contains("would you like to give the word meaning as a hint?", String.Join("|", Messages))
                   Dim Sheet = MakeSheet()
                   Assert.Contains("Hint: having limits or an end; able to be counted", Sheet.ActivityBox.Text)
                   ' Each scrambled word sits on a line that begins with underscores, one line for
                   ' each of the 25 words.
                   Dim Line = Sheet.ActivityBox.Lines.Where(Function(L) L.StartsWith("____")).ToList()
                   Assert.Equal(25, Line.Count)
                   ' Double spaces are collapsed so that the spacing after ")" doesn't affect the
                   ' match.
                   Assert.Contains(") finite", Sheet.AnswerBox.Text.Replace("  ", " "))
                   ' After that, a words-only list gets no hints.
                   Sheet = Make("Scramble", "Spelling List 1")
                   Assert.DoesNotContain("Hint:", Sheet.ActivityBox.Text)
                   ' The key keeps the spaces of a term of several words.
                   StartFresh()
                   ClickActivity("Scramble")
                   DialogHandler = Sub(F)
                                       ' The handler clears itself first, so it answers only the
                                       ' first dialog, the language choice, and picks the first
                                       ' language.
                                       DialogHandler = Nothing
                                       CType(F, frmLangChoose).rbFirst.Checked = True
                                       CType(F, frmLangChoose).OK_Button.PerformClick()
                                   End Sub
                   ChooseListAndWords("Spanish")
                   Sheet = MakeSheet()
                   ' The line break right after the term shows that the key kept the term's inner
                   ' space and added nothing after it.
                   Assert.Contains(")  el pollo" & vbLf, Sheet.AnswerBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteSentencesGivesEachWordALine()
        Ui.Run(Sub()
                   Dim Sheet = Make("Write Sentences", "Math Words")
                   Assert.Contains("finite", Sheet.ActivityBox.Text)
                   Assert.False(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlphabetizeKeysTheWordsInOrder()
        Ui.Run(Sub()
                   Dim Sheet = Make("Alphabetize", "Math Words")
                   Dim Key = Sheet.AnswerBox.Text
                   Assert.True(Key.IndexOf("angle") < Key.IndexOf("area") AndAlso Key.IndexOf("symmetry") < Key.IndexOf("volume"), Key)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpellingQuizMisspellsAWordBeginningWithSch()
        Ui.Run(Sub()
                   StartActivity("Spelling Quiz", "Spelling List 1")
                   ' As on a teacher's own list; only the "sch" rule gives "schwa" a third misspelling.
                   Word(1) = "schwa"
                   Dim Sheet = MakeSheet()
                   Assert.Contains(". scwa", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Fill-In Quiz")>
    <InlineData("Matching Quiz")>
    <InlineData("True/False Quiz")>
    <InlineData("Word Bank Quiz")>
    <InlineData("Last Word Scramble")>
    <InlineData("Spelling Quiz")>
    <InlineData("Hangman Pages")>
    Public Sub QuizMakesASheetAndItsKey(ByVal Activity As String)
        Ui.Run(Sub()
                   Dim Sheet = Make(Activity, "Vocabulary Set A")
                   Assert.True(Sheet.btnShowKey.Visible)
                   ' The failure message shows the whole text; the length limits only show that
                   ' the sheet and key were filled.
                   Assert.True(Sheet.ActivityBox.Text.Length > 200, Sheet.ActivityBox.Text)
                   Assert.True(Sheet.AnswerBox.Text.Length > 100, Sheet.AnswerBox.Text)
               End Sub)
    End Sub
End Class

Public Class RiddleAndOptionTests

    <Fact>
    Public Sub BlackoutAsksAboutDefinitionsAndHidesTheWords()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Blackout")
                   Answers.Enqueue(DialogResult.Yes)
                   ChooseListAndWords("Math Words")
                   ' The Yes answer leaves ActivityOptions set to "A".
                   Assert.Equal("A", ActivityOptions)
                   Dim Sheet = MakeSheet()
                   Assert.True(Sheet.btnShowKey.Visible)
                   Assert.Contains("(having limits or an end; able to be counted)", Sheet.ActivityBox.Text)
                   ' The key keeps only each word's own letters, in the puzzle font's letter range.
                   Dim Keyed = Sheet.AnswerBox.Lines.Where(Function(L) L Like "#*)   *").Select(Function(L) New String(L.Where(Function(C) AscW(C) >= 1057 And AscW(C) <= 1082).Select(Function(C) ChrW(AscW(C) - 1056 + 64)).ToArray())).ToList()
                   Assert.Equal(25, Keyed.Count)
                   Assert.Contains("FINITE", Keyed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClozeNeedsAStyleThenBlanksAllButTheFirstLetter()
        Ui.Run(Sub()
                   StartActivity("CLOZE Worksheet", "Math Words")
                   ' Clicking before a style is chosen must only raise the message; the second
                   ' click, after RB1, goes on.
                   Forms.frmCLOZEOptions.Button1.PerformClick()
                   Assert.Contains("You must make one choice before continuing...", Messages)
                   Forms.frmCLOZEOptions.RB1.Checked = True
                   Forms.frmCLOZEOptions.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   ' The CLOZE blanks are separated by single spaces; for "finite" that is one
                   ' letter and five blanks.
                   Assert.Contains("f _ _ _ _ _", Sheet.ActivityBox.Text)
                   Assert.Contains("finite", Sheet.AnswerBox.Text)
                   ' A words-only list has no meanings to give as clues.
                   StartActivity("CLOZE Worksheet", "Spelling List 1")
                   Forms.frmCLOZEOptions.RB1.Checked = True
                   Forms.frmCLOZEOptions.Button1.PerformClick()
                   Sheet = MakeSheet()
                   ' "business" has eight letters: a "b" and seven blanks.
                   Assert.Contains("b _ _ _ _ _ _ _", Sheet.ActivityBox.Text)
                   Assert.DoesNotContain("-----", Sheet.ActivityBox.Text)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Riddle Worksheet", 1)>
    <InlineData("Scramble W/ Riddle", 0)>
    Public Sub RiddleSheetCarriesTheChosenRiddle(ByVal Activity As String, ByVal Count As Integer)
        Ui.Run(Sub()
                   StartActivity(Activity, "Math Words", Count)
                   ' Accepts the riddle offered first, whose question and answer the checks
                   ' expect.
                   Forms.frmChooseRiddle.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   Assert.Contains("The Riddle: What has keys but cannot open a single lock?", Sheet.ActivityBox.Text)
                   Assert.Contains("A piano", Sheet.AnswerBox.Text)
                   ' Every symbol of the answer stands in a word, even for the second A of "A piano"
                   ' when "angle" is the only word.
                   Dim Answer = Sheet.ActivityBox.Text.LastIndexOf("The Answer: ")
                   For Each Symbol In Sheet.ActivityBox.Text.Substring(Answer).Where(Function(C) AscW(C) > 508 AndAlso AscW(C) < 1057)
                       ' Each symbol in the answer must also occur in the text before it.
                       Assert.True(Sheet.ActivityBox.Text.Substring(0, Answer).Contains(Symbol), "No word holds " & Symbol)
                   Next
               End Sub)
    End Sub

    <Theory>
    <InlineData("Coded Riddle Worksheet")>
    <InlineData("Crypto-Quip Worksheet")>
    Public Sub CodedRiddlesUseTheRiddlesAdded(ByVal Activity As String)
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity(Activity)
                   Forms.frmActivityInfo.Button1.PerformClick()
                   With Forms.frmChooseRiddle
                       ' The continue button stays disabled until riddles are added; two clicks of
                       ' Button5 add two, so TotalWords becomes 2.
                       Assert.False(.Button1.Enabled)
                       .Button5.PerformClick()
                       .Button5.PerformClick()
                       .Button1.PerformClick()
                   End With
                   Assert.Equal(2, TotalWords)
                   Dim Sheet = MakeSheet()
                   Assert.True(Sheet.btnShowKey.Visible)
                   Assert.Contains("1)   What has keys but cannot open a single lock?", Sheet.ActivityBox.Text)
                   Assert.Contains("2)   What gets wetter the more it dries?", Sheet.ActivityBox.Text)
                   Assert.Contains("""A piano""", Sheet.AnswerBox.Text)
                   ' The answer appears only in the key, quoted, and never on the sheet.
                   Assert.DoesNotContain("A piano", Sheet.ActivityBox.Text)
               End Sub)
    End Sub
End Class
