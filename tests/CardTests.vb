''' <summary>
''' The printed card activities: the cards their forms lay out, the preview, and the PDF printer.
''' </summary>
Public Class CardTests

    ''' <summary>
    ''' Runs the named activity on the named list through the shared StartActivity helper. It then
    ''' returns the print form left open, so a test can read that form's Cards, Bingo or CallSheet
    ''' and pass it on to PrintedPages.
    ''' </summary>
    Private Shared Function PrintForm(ByVal Activity As String, ByVal List As String) As frmPrintForm
        StartActivity(Activity, List)
        Return Forms.frmPrintForm
    End Function

    ''' <summary>Prints to the default (PDF) printer; returns the number of pages of the PDF.</summary>
    Private Shared Function PrintedPages(ByVal Form As frmPrintForm) As Integer
        ' The PDF printer is expected to write into a folder named PDF under the user profile, and
        ' a new file appearing there is how a finished print is detected.
        Dim Folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The files are counted before the click so that only a file added by this print satisfies
        ' the wait; a folder that does not yet exist counts as zero files.
        Dim Before = If(Directory.Exists(Folder), Directory.GetFiles(Folder).Length, 0)
        Form.btnPrint.PerformClick()
        ' A new file can appear before its contents are complete, which is why the lpstat wait
        ' follows this one.
        WaitFor(Function() Directory.Exists(Folder) AndAlso Directory.GetFiles(Folder).Length > Before, 60)
        ' The PDF printer writes the file while the job runs: wait until CUPS has no job left.
        WaitFor(Function() ProgramOutput("lpstat", "-o") = "", 60)
        ' The newest file by last write time is taken as this job's PDF, because earlier runs may
        ' have left other files in the folder.
        Dim Pdf = Directory.GetFiles(Folder).OrderBy(Function(F) File.GetLastWriteTime(F)).Last()
        ' pdfinfo prints a line such as "Pages: 4". The path is quoted so spaces survive, the
        ' output is split on line feeds, and the text after the six characters of "Pages:" is
        ' trimmed and converted, so that line yields 4.
        Return CInt(ProgramOutput("pdfinfo", """" & Pdf & """").Split(CChar(vbLf)).First(Function(L) L.StartsWith("Pages:")).Substring(6).Trim())
    End Function

    Private Shared Function ProgramOutput(ByVal Program As String, ByVal Arguments As String) As String
        Dim Info = Process.Start(New ProcessStartInfo(Program, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' All output is read before WaitForExit, so the child process never waits on a full output
        ' pipe that nobody is reading.
        Dim Output = Info.StandardOutput.ReadToEnd()
        Info.WaitForExit()
        ' Trimming makes lpstat's report of no jobs compare equal to "", even if the program
        ' prints a trailing newline.
        Return Output.Trim()
    End Function

    <Fact>
    Public Sub FlashCardsPrintEachWordWithItsDefinition()
        Ui.Run(Sub()
                   Dim Form = PrintForm("Flash Cards", "Math Words")
                   ' Each card is a pair with the word at index 0 and the definition at index 1,
                   ' so Math Words gives one card for each of its 25 words.
                   Assert.Equal(25, Form.Cards.Count)
                   Assert.Contains(Form.Cards, Function(C) C(0) = "finite" And C(1) = "having limits or an end; able to be counted")
                   ' The form's own page count for 25 cards must match the page count of the PDF
                   ' that printing actually produces.
                   Assert.Equal(4, Form.PageCount())
                   Assert.Equal(4, PrintedPages(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub MemoryGameHasEveryWordAndEveryDefinitionOnce()
        Ui.Run(Sub()
                   Dim Form = PrintForm("Memory Game", "Math Words")
                   ' Fifty cards is 25 words plus 25 definitions, each on its own card.
                   Assert.Equal(50, Form.Cards.Count)
                   ' Assert.Single fails on zero matches or on two, so every word and every
                   ' definition must appear exactly once, each with the other field left blank.
                   For X = 1 To TotalWords
                       Dim W = Word(X), D = Definition(X)
                       Assert.Single(Form.Cards, Function(C) C(0) = W And C(1) = "")
                       Assert.Single(Form.Cards, Function(C) C(0) = "" And C(1) = D)
                   Next
                   Assert.Equal(5, PrintedPages(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub BingoCardsHaveAFreeCentreAndNoWordTwice()
        Ui.Run(Sub()
                   Dim Form = PrintForm("Vocabulary BINGO", "Vocabulary Set A")
                   Form.nudCards.Value = 3
                   ' Setting nudCards to 3 must rebuild Bingo so that it holds exactly three
                   ' cards.
                   Assert.Equal(3, Form.Bingo.Count)
                   For Each Card In Form.Bingo
                       ' Cast flattens the 5 by 5 grid into 25 strings in one list; Card(2, 2) is
                       ' its centre cell, and the other 24 cells must all be different words.
                       Dim Words = Card.Cast(Of String).ToList()
                       Assert.Equal("FREE", Card(2, 2))
                       Assert.Equal(24, Words.Where(Function(W) W <> "FREE").Distinct().Count())
                       ' Take(TotalWords + 1) covers indices 0 to TotalWords, which includes the 1
                       ' to TotalWords range that the other tests loop over.
                       Assert.All(Words.Where(Function(W) W <> "FREE"), Sub(W) Assert.Contains(W, Word.Take(TotalWords + 1)))
                   Next
                   ' Each call-sheet line joins a word and its definition with two spaces, a
                   ' hyphen and two more spaces.
                   Assert.Contains("access  -  a way of getting into or reaching a place or thing", Form.CallSheet)
                   ' Three cards plus one page for the call sheet give four pages, both on the
                   ' form and in the PDF.
                   Assert.Equal(3 + 1, Form.PageCount())
                   Assert.Equal(4, PrintedPages(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub BingoOnAShortWordsOnlyListRepeatsWordsAndCallsWordsOnly()
        Ui.Run(Sub()
                   Dim Form = PrintForm("Vocabulary BINGO", "Spelling List 1")
                   ' The messages are joined with "|" so that one substring search covers every
                   ' message shown so far.
                   Assert.Contains("call sheet will not contain the definitions", String.Join("|", Messages))
                   For Each Card In Form.Bingo
                       Dim Words = Card.Cast(Of String).Where(Function(W) W <> "FREE").ToList()
                       Assert.Equal(24, Words.Count)
                       ' With 24 cells to fill from 15 words, words must repeat: every one of the
                       ' 15 words is used, and 9 cells repeat one of them.
                       Assert.Equal(15, Words.Distinct().Count())
                   Next
                   ' The call sheet then holds one entry per word, 15 in all, as bare words such
                   ' as "because".
                   Assert.Equal(15, Form.CallSheet.Count)
                   Assert.Contains("because", Form.CallSheet)
               End Sub)
    End Sub

    <Fact>
    Public Sub BulletinBoardSignsShowEachWordLargeAndPrintOneAPage()
        Ui.Run(Sub()
                   StartActivity("Bulletin Board Signs", "Math Words")
                   With Forms.frmCardPreview
                       Assert.Equal("angle", .lblSign.Text)
                       Assert.Equal("the space between two lines that meet at a point", .lblDef.Text)
                       .btnNextSign.PerformClick()
                       Assert.Equal("area", .lblSign.Text)
                       ' Unchecking chkDef blanks the definition shown in the preview, and every
                       ' sign printed afterwards has an empty second field.
                       .chkDef.Checked = False
                       Assert.Equal("", .lblDef.Text)
                       .Button1.PerformClick()
                   End With
                   Dim Form = Forms.frmPrintForm
                   ' Signs are printed one to a page in landscape, so 25 words give 25 pages.
                   Assert.Equal(25, Form.PageCount())
                   Assert.All(Form.Cards, Sub(C) Assert.Equal("", C(1)))
                   Assert.True(Form.PrintDocument1.DefaultPageSettings.Landscape)
                   Assert.Equal(25, PrintedPages(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClassWordChainClosesIntoOneLoop()
        Ui.Run(Sub()
                   StartActivity("Class Word Chain", "Math Words")
                   Forms.frmWordChainOptions.chkShuffle.Checked = True
                   Assert.Equal(25, Forms.frmWordChainOptions.lstChain.Items.Count)
                   Forms.frmWordChainOptions.Button1.PerformClick()
                   Dim Form = Forms.frmPrintForm
                   ' Following "who has" from the first card visits every card once and comes back.
                   Dim Seen As New HashSet(Of Integer), Card = 0
                   Do While Seen.Add(Card)
                       Dim Asked = Form.Cards(Card)(1)
                       ' Finds the card whose word answers this question. It drops the first seven
                       ' characters and any trailing period from a card's first field, looks the
                       ' word up in Word, and rebuilds the question from that word's definition.
                       Card = Form.Cards.FindIndex(Function(C) Asked = "Who has the word that means: " & Definition(Array.IndexOf(Word, C(0).Substring(7).TrimEnd("."c))) & "?")
                   Loop
                   ' A single closed loop ends only by returning to card 0, and only after all 25
                   ' cards were seen; a shorter cycle would end on another index or with fewer
                   ' cards seen.
                   Assert.Equal(0, Card)
                   Assert.Equal(25, Seen.Count)
                   Assert.Equal(5, PrintedPages(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClassWordChainRefusesAWordsOnlyListAndTooFewWords()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Class Word Chain")
                   ChooseList("Spelling List 1")
                   With Forms.frmChooseList
                       ' The refusal leaves frmChooseList open, so another list can be picked from
                       ' it.
                       Assert.Contains("'Class Word Chain' Activity. This activity requires definitions", Messages.Last())
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("Math Words")
                       .Button1.PerformClick()
                   End With
                   ' With only two words marked, the chain is refused and frmChooseWords stays
                   ' open.
                   MarkWords(2)
                   Assert.Contains("You must choose at least 3 words to make a playable Class Word Chain.", Messages)
                   Assert.True(Forms.frmChooseWords.Visible)
               End Sub)
    End Sub
End Class
