''' <summary>
''' The title screen: first start, and File > Open a Saved Worksheet with the pair that Save writes.
''' </summary>
Public Class TitleTests

    ''' <summary>
    ''' Reread on every call, so each check sees the latest write.
    ''' </summary>
    Private Shared Function DatLines() As String()
        Return File.ReadAllLines(DataPath("ams.dat"))
    End Function

    <Fact>
    Public Sub FirstStartMakesItsFilesShowsEveryActivityAsDemoAndTheTipOnce()
        Ui.Run(Sub()
                   StartFresh()
                   ' A fresh start must create each of these data files.
                   For Each Name In {"ams.dat", "thelists.dat", "buttons.dbf"}
                       Assert.True(File.Exists(DataPath(Name)), Name)
                   Next
                   Dim Names = File.ReadAllLines(DataPath("buttons.dat"))
                   Dim Shown = Forms.frmTitle.Controls.OfType(Of Button).Where(Function(B) B.Visible).Select(Function(B) B.Text).ToList()
                   ' Order is ignored; only the set of visible button labels must match the names
                   ' listed in buttons.dat.
                   Assert.Equal(Names.OrderBy(Function(N) N), Shown.OrderBy(Function(N) N))
                   Assert.Equal(37, Forms.frmTitle.Controls.OfType(Of Label).Count(Function(L) L.Text = "*"))
                   Assert.Contains("Unregistered", Forms.frmTitle.Text)
                   ' The tip showed on the first start of the day, and the next tip is stored.
                   Assert.Contains("frmTipOfTheDay", Messages)
                   ' After the first start, index 11 holds today's short date, index 7 the next
                   ' tip and index 10 "Font Run".
                   Assert.Equal(Now.ToShortDateString, DatLines()(11))
                   Assert.Equal("2", DatLines()(7))
                   Assert.Equal("Font Run", DatLines()(10))
                   ' Reopening the title screen on the same day shows no tip and leaves the stored
                   ' next tip unchanged.
                   Forms.frmTitle.Close()
                   Messages.Clear()
                   Forms.frmTitle.Show()
                   WaitFor(Function() Forms.frmTitle.Visible)
                   Threading.Thread.Sleep(300) : Application.DoEvents()
                   Assert.DoesNotContain("frmTipOfTheDay", Messages)
                   Assert.Equal("2", DatLines()(7))
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedWorksheetAndKeyOpenAgainFromTheTitleScreen()
        Ui.Run(Sub()
                   Dim Saved = Path.Combine(Path.GetTempPath(), "Unit One.rtf")
                   ' Deleting first means the existence checks below see only this run's files.
                   File.Delete(Saved)
                   StartActivity("Matching Quiz", "Math Words")
                   Dim Sheet = MakeSheet()
                   Dim Worksheet = Sheet.ActivityBox.Text, Key = Sheet.AnswerBox.Text
                   ' FileAnswer supplies the file name; it is set again before Open below.
                   FileAnswer = Saved
                   Sheet.btnSave.PerformClick()
                   Assert.True(File.Exists(Saved))
                   ' Save writes a second file beside the first, named with " (Answer Key)" added.
                   Assert.True(File.Exists(Path.Combine(Path.GetTempPath(), "Unit One (Answer Key).rtf")))
                   Sheet.btnMainMenu.PerformClick()
                   WaitFor(Function() Forms.frmTitle.Visible)
                   FileAnswer = Saved
                   Forms.frmTitle.OpenASavedWorksheetToolStripMenuItem.PerformClick()
                   WaitFor(Function() Application.OpenForms.OfType(Of frmWorksheetForm).Any(Function(W) W.Visible))
                   Dim Opened = Application.OpenForms.OfType(Of frmWorksheetForm).First()
                   ' Trim ignores whitespace differences at the ends after saving and reopening.
                   Assert.Equal(Worksheet.Trim(), Opened.ActivityBox.Text.Trim())
                   Assert.Equal(Key.Trim(), Opened.AnswerBox.Text.Trim())
                   Opened.btnShowKey.PerformClick()
                   ' Show Key swaps the key into view in place of the worksheet.
                   Assert.True(Opened.AnswerBox.Visible)
                   Assert.False(Opened.ActivityBox.Visible)
               End Sub)
    End Sub
End Class
