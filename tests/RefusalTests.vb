''' <summary>
''' The refusals the word and list choices already have.
''' </summary>
Public Class RefusalTests

    <Fact>
    Public Sub TooFewWordsKeepTheTeacherChoosing()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Matching Quiz")
                   ChooseList("Math Words")
                   ' Each refusal must keep the word chooser open without reaching the headings
                   ' form.
                   MarkWords(0)
                   Assert.Contains("You need to choose some words first!", Messages)
                   MarkWords(1)
                   Assert.Contains("ActivityMaker needs at least 2 words selected to make a Matching Quiz", Messages)
                   Assert.True(Forms.frmChooseWords.Visible)
                   Assert.Empty(Application.OpenForms.OfType(Of frmFormatHeadings))
                   ' Every word marked when Next succeeds is on the sheet.
                   Dim Marked = Forms.frmChooseWords.lstWords.Items.Cast(Of String).Take(8).ToList()
                   MarkWords(8)
                   Assert.True(Forms.frmFormatHeadings.Visible)
                   ' TotalWords must equal the number marked.
                   Assert.Equal(8, TotalWords)
                   Dim Sheet = MakeSheet()
                   For Each W In Marked
                       Assert.Contains(W, Sheet.ActivityBox.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub WordsOnlyListIsRefusedWhereDefinitionsAreNeededAndWarnedElsewhere()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("True/False Quiz")
                   ChooseList("Spelling List 1")
                   With Forms.frmChooseList
                       ' True/False refuses a words-only list and leaves the list chooser open.
                       Assert.Contains("This activity requires definitions", Messages.Last())
                       Assert.True(.Visible)
                       .Button2.PerformClick()
                   End With
                   ' Two Button2 presses leave the list form and the activity info form before a
                   ' second activity is chosen.
                   Forms.frmActivityInfo.Button2.PerformClick()
                   ClickActivity("Definition Fill-In")
                   ChooseListAndWords("Spelling List 1")
                   ' Definition Fill-In accepts the same list with a warning, sets WordsOnly,
                   ' leaves blanks on the sheet and hides the key button.
                   Assert.Contains("no answer key will be generated", Messages.Last())
                   Assert.True(WordsOnly)
                   Dim Sheet = MakeSheet()
                   Assert.Contains("because:___", Sheet.ActivityBox.Text)
                   Assert.False(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub
End Class
