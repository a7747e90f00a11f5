''' <summary>
''' The refusals the word and list choices already have.
''' </summary>
Public Class RefusalTests

    Private Shared Sub Mark(ByVal Count As Integer)
        For I = 0 To Count - 1
            Forms.frmChooseWords.lstWords.SetItemChecked(I, True)
        Next
        Forms.frmChooseWords.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub TooFewWordsKeepTheTeacherChoosing()
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Matching Quiz")
                   Forms.frmActivityInfo.Button1.PerformClick()
                   Forms.frmChooseList.lstTheLists.SelectedIndex = Forms.frmChooseList.lstTheLists.FindString("Math Words")
                   Forms.frmChooseList.Button1.PerformClick()
                   Mark(0)
                   Assert.Contains("You need to choose some words first!", Messages)
                   Mark(1)
                   Assert.Contains("ActivityMaker needs at least 2 words selected to make a Matching Quiz", Messages)
                   Assert.True(Forms.frmChooseWords.Visible)
                   Assert.Empty(Application.OpenForms.OfType(Of frmFormatHeadings))
                   ' Every word marked when Next succeeds is on the sheet.
                   Dim Marked = Forms.frmChooseWords.lstWords.Items.Cast(Of String).Take(8).ToList()
                   Mark(8)
                   Assert.True(Forms.frmFormatHeadings.Visible)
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
                   Forms.frmActivityInfo.Button1.PerformClick()
                   With Forms.frmChooseList
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("Spelling List 1")
                       .Button1.PerformClick()
                       Assert.Contains("This activity requires definitions", Messages.Last())
                       Assert.True(.Visible)
                       .Button2.PerformClick()
                   End With
                   Forms.frmActivityInfo.Button2.PerformClick()
                   ClickActivity("Definition Fill-In")
                   ChooseListAndWords("Spelling List 1")
                   Assert.Contains("no answer key will be generated", Messages.Last())
                   Assert.True(WordsOnly)
                   Dim Sheet = MakeSheet()
                   Assert.Contains("because:___", Sheet.ActivityBox.Text)
                   Assert.False(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub
End Class
