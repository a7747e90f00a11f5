''' <summary>
''' The Registration and Help menus, the reminder at Quit, and the tips.
''' </summary>
Public Class RegistrationTests

    ''' <summary>
    ''' The raw bytes are read so that a file can be compared exactly before and after an action.
    ''' </summary>
    Private Shared Function DataFile(ByVal Name As String) As Byte()
        Return File.ReadAllBytes(DataPath(Name))
    End Function

    <Fact>
    Public Sub WrongCodesAndEmptyNamesAreRefusedAndNothingIsWritten()
        Ui.Run(Sub()
                   StartFresh()
                   ' Snapshots taken before any code is entered.
                   Dim Dat = DataFile("ams.dat"), Dbf = DataFile("buttons.dbf")
                   Assert.Equal("Enter Registration Code(s)", Forms.frmTitle.EnterRegistrationCodesToolStripMenuItem.Text)
                   ' The handler clears itself first, so it runs for the first dialog shown only.
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       With CType(F, frmRegistration)
                                           .txtSuiteName.Text = "Pat Teacher"
                                           .txtSuiteCode.Text = "AMVCE-114-1234567"
                                           .btnSuite.PerformClick()
                                           .txtSuiteName.Text = ""
                                           ' The same code is tried again with an empty name; both
                                           ' tries count among the three refusals.
                                           .btnSuite.PerformClick()
                                           .cmbActivity.Text = "Word Search"
                                           .txtActivityName.Text = "Pat Teacher"
                                           .txtActivityCode.Text = "AMVCE-114-7654321"
                                           .btnActivity.PerformClick()
                                           .Close_Button.PerformClick()
                                       End With
                                   End Sub
                   Forms.frmTitle.EnterRegistrationCodesToolStripMenuItem.PerformClick()
                   ' Two suite attempts plus one activity attempt give three refusals.
                   Assert.Equal(3, Messages.Where(Function(M) M.StartsWith("Unrecognized registration code.")).Count())
                   Assert.Equal(Dat, DataFile("ams.dat"))
                   Assert.Equal(Dbf, DataFile("buttons.dbf"))
                   ' A refused code must change neither data file by a single byte and must leave
                   ' the suite unregistered.
                   Assert.False(FullRegged)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnlockingWordListsIsOffUnlicensedAndRefusesAWrongCode()
        Ui.Run(Sub()
                   StartFresh()
                   ' The menu item is off while unlicensed, so the dialog is opened directly.
                   Assert.False(Forms.frmTitle.UnlockAdditionalWordListsToolStripMenuItem.Enabled)
                   Dim Lists = DataFile("thelists.dat")
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       With CType(F, frmListRegistration)
                                           .NameBox.Text = "Pat Teacher"
                                           .CodeBox.Text = "VES12345678901"
                                           .Button1.PerformClick()
                                           .Cancel_Button.PerformClick()
                                       End With
                                   End Sub
                   Forms.frmListRegistration.ShowDialog()
                   Assert.Contains(Messages, Function(M) M.StartsWith("Unrecognized registration code."))
                   ' The refused code leaves the lists file byte-for-byte the same.
                   Assert.Equal(Lists, DataFile("thelists.dat"))
               End Sub)
    End Sub

    <Fact>
    Public Sub QuitShowsTheReminderAndClosingItEndsTheProgram()
        Ui.Run(Sub()
                   StartFresh()
                   Forms.frmTitle.QuitToolStripMenuItem.PerformClick()
                   ' Quit closes the title screen and leaves exactly one reminder open.
                   Dim Reminder = Application.OpenForms.OfType(Of frmRegReminder).Single()
                   Assert.Contains("not registered", Reminder.lblReminder.Text)
                   Assert.Empty(Application.OpenForms.OfType(Of frmTitle))
                   Reminder.OK_Button.PerformClick()
                   ' Closing the reminder must leave no form open at all.
                   Assert.Empty(Application.OpenForms)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyInformation()
        Ui.Run(Sub()
                   StartFresh()
                   Dim About As frmAboutBox1 = Nothing
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       ' The form is kept in a variable so its labels can be read
                                       ' after the menu click returns.
                                       About = CType(F, frmAboutBox1)
                                       About.OK_Button.PerformClick()
                                   End Sub
                   Forms.frmTitle.AboutThisProgramToolStripMenuItem.PerformClick()
                   ' My.Application.Info describes the running program (here, the test runner's).
                   Dim Info = AMSuite.My.MyProject.Application.Info
                   Assert.Equal(Info.Title, About.lblTitle.Text)
                   ' The full four-part version string follows "Version ".
                   Assert.Equal("Version " & Info.Version.ToString(), About.lblVersion.Text)
                   Assert.Equal(Info.Copyright, About.lblCopyright.Text)
                   Assert.Equal(Info.Description, About.lblDescription.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TipOfTheDayWrapsPastTheLastTipAndCanBeTurnedOff()
        Ui.Run(Sub()
                   StartFresh()
                   Dim Count = File.ReadAllLines(DataPath("tips.dat")).Count(Function(T) T.Trim() <> "")
                   ' Starting at the last tip makes Next wrap around.
                   TipNumber = Count
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       With CType(F, frmTipOfTheDay)
                                           Assert.Equal("Tip " & Count & " of " & Count, .lblHeading.Text)
                                           .btnNextTip.PerformClick()
                                           Assert.Equal("Tip 1 of " & Count, .lblHeading.Text)
                                           Assert.Equal(File.ReadAllLines(DataPath("tips.dat"))(0), .lblTip.Text)
                                           .chkShowTips.Checked = False
                                           .OK_Button.PerformClick()
                                       End With
                                   End Sub
                   Forms.frmTitle.TipOfTheDayToolStripMenuItem.PerformClick()
                   Dim Dat = File.ReadAllLines(DataPath("ams.dat"))
                   ' Turning tips off writes "tips off" at index 6. After the wrap shows tip 1,
                   ' the next tip stored at index 7 is "2".
                   Assert.Equal("tips off", Dat(6))
                   Assert.Equal("2", Dat(7))
                   ' The next start of the program, on a new day, shows no tip.
                   File.WriteAllLines(DataPath("ams.dat"), Dat.Take(11).Concat({"never"}))
                   ShowTips = False
                   Forms.frmTitle.Close()
                   Messages.Clear()
                   Forms.frmTitle.Show()
                   ' The pause and the event pump let any tip that the reshown title would open
                   ' get shown before the check.
                   Threading.Thread.Sleep(300) : Application.DoEvents()
                   Assert.DoesNotContain("frmTipOfTheDay", Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpAndWebPagesGoToTheBrowser()
        Ui.Run(Sub()
                   StartFresh()
                   Dim Log = Path.Combine(Path.GetTempPath(), "xdg-open.log")
                   ' The log is deleted first, so its line count starts at zero.
                   File.Delete(Log)
                   Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Log)
                   ' The stubs directory is put ahead of PATH, joined with ":", so the command
                   ' found there is run instead of the system's and writes to the log named above.
                   Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(Dir(), "..", "..", "..", "..", "stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
                   With Forms.frmTitle
                       Dim Items = {.HelpAndUserGuideToolStripMenuItem, .HowToRegisterToolStripMenuItem, .CyvelorSoftwareHomePageToolStripMenuItem, .CyvelorSoftwareSupportPageToolStripMenuItem}
                       For Each Item In Items
                           ' After the n-th click the log should hold n lines. Waiting for that
                           ' count keeps the entries in the order of Items.
                           Dim Lines = Array.IndexOf(Items, Item) + 1
                           Item.PerformClick()
                           WaitFor(Function() File.Exists(Log) AndAlso File.ReadAllLines(Log).Length = Lines)
                       Next
                   End With
                   Dim Opened = File.ReadAllLines(Log)
                   Assert.Equal(Path.Combine(Dir(), "ams-help", "amsindex.htm"), Opened(0))
                   ' The help entry must be a local file that exists; the other three are web
                   ' addresses.
                   Assert.True(File.Exists(Opened(0)))
                   Assert.Equal({"http://www.gepetosoftware.example/activitymakervs_purchase.htm", "http://www.gepetosoftware.example", "http://www.gepetosoftware.example/supporthome.htm"}, Opened.Skip(1).ToArray())
               End Sub)
    End Sub
End Class
