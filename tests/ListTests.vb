''' <summary>
''' Vocabulary Lists and Options: making, renaming, editing and deleting lists, the options in
''' ams.dat, folders, and the language question of a tagged list.
''' </summary>
Public Class ListTests

    Private Shared Function ListFile() As String()
        ' As the assertions below show, each list in the file is a name line followed by
        ' alternating word and definition lines, and "<New List>" separates one list from the
        ' next.
        Return File.ReadAllLines(DataPath("thelists.dat"))
    End Function

    ''' <summary>Answers the program's own dialog: types into its first text box and clicks OK.</summary>
    Private Shared Sub TypeAndOk(ByVal F As Form, ByVal Text As String)
        ' Each top-level control and its direct children are collected, so a text box or button
        ' inside a panel or group box is found; controls nested any deeper are not searched.
        Dim All = F.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(C.Controls.Cast(Of Control))).ToList()
        All.OfType(Of TextBox).First().Text = Text
        All.OfType(Of Button).First(Function(B) B.Text = "OK").PerformClick()
    End Sub

    ''' <summary>From the title screen: Vocabulary Lists and Options, then Create a New List.</summary>
    Private Shared Function NewList(ByVal Name As String, Optional ByVal Setup As Action(Of frmCreateList1) = Nothing) As frmCreateList2
        ' Opens the manager from the title screen only when it is not already open, so the helper
        ' can be called again while the manager is showing.
        If Application.OpenForms.OfType(Of frmManager).Count = 0 Then Forms.frmTitle.VocabularyListsAndOptionsToolStripMenuItem.PerformClick()
        Forms.frmManager.btnNewList.PerformClick()
        Dim Create = Forms.frmCreateList1
        Create.TextBox1.Text = Name
        If Setup IsNot Nothing Then Setup(Create)
        Create.OK_Button.PerformClick()
        ' A refused name leaves frmCreateList1 showing. The helper then cancels and returns
        ' Nothing, which tests check with Assert.Null.
        If Create.Visible Then
            Create.Cancel_Button.PerformClick()
            Return Nothing
        End If
        ' An accepted name closes the manager while the list editor is open.
        Assert.Empty(Application.OpenForms.OfType(Of frmManager))
        Return Forms.frmCreateList2
    End Function

    ''' <summary>
    ''' The definition defaults to "" so that words-only lists can be filled in with a word alone.
    ''' </summary>
    Private Shared Sub AddWord(ByVal Editor As frmCreateList2, ByVal W As String, Optional ByVal D As String = "")
        Editor.WordBox.Text = W
        Editor.DefBox.Text = D
        Editor.AddWordToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub NewListIsSavedAfterTheOthersWithAMarker()
        Ui.Run(Sub()
                   StartFresh()
                   Dim Editor = NewList("Weather Words")
                   AddWord(Editor, "drizzle", "light rain in fine drops")
                   AddWord(Editor, "gust", "a sudden strong rush of wind")
                   Editor.SaveAndQuitToolStripMenuItem.PerformClick()
                   Assert.Contains("List Successfully Saved!", Messages)
                   Dim Lines = ListFile()
                   ' The new list is appended after the existing lists, preceded by the "<New
                   ' List>" marker, with its word and definition pairs following its name line.
                   Assert.Equal(New String() {"<New List>", "Weather Words", "drizzle", "light rain in fine drops", "gust", "a sudden strong rush of wind"}, Lines.Skip(Lines.Length - 6).ToArray())
                   ' The first list has no marker in front of it, because the marker only
                   ' separates lists.
                   Assert.Equal("My First List", Lines(0))
                   Assert.True(Forms.frmManager.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub WordsOnlyAndForeignListsAreStoredWithTheirMarks()
        Ui.Run(Sub()
                   StartFresh()
                   ' No to the words-only warning leaves a list with meanings.
                   Answers.Enqueue(DialogResult.No)
                   Dim Editor = NewList("Sight Words", Sub(C) C.CheckBox1.Checked = True)
                   Assert.True(Editor.DefBox.Visible)
                   ' The first list is quit unsaved, and the same name is tried again with Yes to
                   ' the warning.
                   Editor.QuitToolStripMenuItem.PerformClick()
                   Answers.Enqueue(DialogResult.Yes)
                   Editor = NewList("Sight Words", Sub(C) C.CheckBox1.Checked = True)
                   Assert.False(Editor.DefBox.Visible)
                   AddWord(Editor, "where")
                   AddWord(Editor, "there")
                   Editor.SaveAndQuitToolStripMenuItem.PerformClick()
                   ' A words-only list stores "-----" on each definition line, so the file keeps
                   ' its word and definition line pairs.
                   Assert.Equal(New String() {"Sight Words", "where", "-----", "there", "-----"}, ListFile().Skip(ListFile().Length - 5).ToArray())
                   Forms.frmManager.Button2.PerformClick()
                   ' CheckBox2 together with the Spanish choice makes a tagged list: LangHold is
                   ' set to "S" and the saved name gets the "[S]" prefix.
                   Editor = NewList("Colores", Sub(C)
                                                  C.CheckBox2.Checked = True
                                                  C.LBox.SelectedIndex = C.LBox.FindString("Spanish")
                                              End Sub)
                   Assert.Equal("S", LangHold)
                   ' The symbols dialog types into the box the teacher was typing in.
                   Editor.WordBox.Text = "brown"
                   Editor.DefBox.Text = "marr"
                   Editor.DefBox.Select()
                   ' The caret is placed after the fourth character of "marr", so the symbol lands
                   ' at the end of the text being typed.
                   Editor.DefBox.SelectionStart = 4
                   ' DialogHandler answers the next dialog shown, and it clears itself first so
                   ' that any later dialog is not answered by the same code.
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       CType(F, frmAddSymbol).Controls.OfType(Of Button).First(Function(B) B.Text = "ó").PerformClick()
                                       CType(F, frmAddSymbol).Close_Button.PerformClick()
                                   End Sub
                   Editor.SymbolsToolStripMenuItem.PerformClick()
                   ' "marr" plus the inserted "ó" plus "n" gives "marrón", as stored in the file
                   ' below.
                   Editor.DefBox.AppendText("n")
                   Editor.AddWordToolStripMenuItem.PerformClick()
                   Editor.SaveAndQuitToolStripMenuItem.PerformClick()
                   Assert.Equal(New String() {"<New List>", "[S]Colores", "brown", "marrón"}, ListFile().Skip(ListFile().Length - 4).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub NamesAndWordsAreRefusedWhenBlankOrTaken()
        Ui.Run(Sub()
                   StartFresh()
                   Assert.Null(NewList(""))
                   Assert.Contains("Type a name for your list before you continue...", Messages)
                   ' Name checks ignore case, so "my first list" is refused because of "My First
                   ' List".
                   Assert.Null(NewList("my first list"))
                   Assert.Contains("The list name you typed already exists. Please choose another name for your new list.", Messages)
                   ' A name taken by a tagged list is taken too.
                   File.WriteAllLines(DataPath("thelists.dat"), ListFile().Concat({"<New List>", "[S]Colores", "rojo", "red"}))
                   Assert.Null(NewList("colores"))
                   Dim Editor = NewList("Pond Life")
                   AddWord(Editor, "frog", "an animal that hops")
                   ' Word checks also ignore case, so "Frog" is refused after "frog" even with a
                   ' different definition, and the list keeps one item.
                   AddWord(Editor, "Frog", "a green jumper")
                   Assert.Contains("You have alreay entered that word and/or definition to the list!", Messages)
                   Assert.Equal(1, Editor.TheList.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ListIsRenamedEditedAndQuitWithoutSavingRestoresIt()
        Ui.Run(Sub()
                   StartFresh()
                   Forms.frmTitle.VocabularyListsAndOptionsToolStripMenuItem.PerformClick()
                   Forms.frmManager.btnEditList.PerformClick()
                   With Forms.frmChooseList2
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("My First List")
                       .Button1.PerformClick()
                   End With
                   Dim Editor = Forms.frmCreateList2
                   Assert.Equal(5, Editor.TheList.Items.Count)
                   ' Quit without saving puts the list back as it was, its name included.
                   DialogHandler = Sub(F) TypeAndOk(F, "Fish Friends")
                   Editor.RenameListToolStripMenuItem.PerformClick()
                   DialogHandler = Nothing
                   Editor.TheList.SelectedIndex = 0
                   Editor.DeleteWordToolStripMenuItem.PerformClick()
                   Answers.Enqueue(DialogResult.Yes)
                   Editor.QuitToolStripMenuItem.PerformClick()
                   ' After quitting without saving, the list file must be identical, line for
                   ' line, to thelists.new, with the rename and the deletion both undone.
                   Assert.Equal(File.ReadAllLines(DataPath("thelists.new")), ListFile())
                   ' Rename, add, change and delete, then save.
                   Forms.frmManager.btnEditList.PerformClick()
                   ' Index 0 is the first list again, since the quit restored its name.
                   Forms.frmChooseList2.lstTheLists.SelectedIndex = 0
                   Forms.frmChooseList2.Button1.PerformClick()
                   Editor = Forms.frmCreateList2
                   DialogHandler = Sub(F) TypeAndOk(F, "Animal Words")
                   Editor.RenameListToolStripMenuItem.PerformClick()
                   DialogHandler = Nothing
                   Assert.Contains("List name changed successfully.", Messages)
                   AddWord(Editor, "burrow", "a hole dug by an animal")
                   Editor.TheList.SelectedIndex = Editor.TheList.FindStringExact("prey")
                   ' EditWord loads the selected word into the boxes; adding it again with a
                   ' changed definition replaces the old entry instead of adding a duplicate.
                   Editor.EditWordToolStripMenuItem.PerformClick()
                   Editor.DefBox.Text = "an animal hunted for food"
                   Editor.AddWordToolStripMenuItem.PerformClick()
                   Editor.TheList.SelectedIndex = Editor.TheList.FindStringExact("habitat")
                   Editor.DeleteWordToolStripMenuItem.PerformClick()
                   Editor.SaveAndQuitToolStripMenuItem.PerformClick()
                   Dim Lines = ListFile()
                   Assert.Equal("Animal Words", Lines(0))
                   ' Eleven lines is the name plus five word and definition pairs: the five
                   ' original words, plus burrow, minus habitat.
                   Assert.Equal(11, Lines.Length)
                   Assert.Contains("burrow", Lines)
                   ' A definition is stored on the line directly after its word.
                   Assert.Equal("an animal hunted for food", Lines(Array.IndexOf(Lines, "prey") + 1))
                   Assert.DoesNotContain("habitat", Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheFirstOrLastListLeavesAWellFormedFile()
        Ui.Run(Sub()
                   StartFresh()
                   ' Three lists, the middle one tagged. In folders.dat a line starting with "^"
                   ' names a folder, and the lines after it name the lists it holds.
                   File.WriteAllLines(DataPath("thelists.dat"), {"One", "a", "b", "<New List>", "[S]Two", "c", "d", "<New List>", "Three", "e", "f"})
                   Dim Folders = DataPath("folders.dat")
                   File.WriteAllLines(Folders, {"^Mine", "One", "Three"})
                   Forms.frmTitle.VocabularyListsAndOptionsToolStripMenuItem.PerformClick()
                   Forms.frmManager.btnDeleteList.PerformClick()
                   With Forms.frmChooseList2
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("One")
                       Answers.Enqueue(DialogResult.Yes)
                       .Button1.PerformClick()
                       Assert.Contains("List successfully deleted.", Messages)
                       ' Deleting the first list removes its lines and the marker after it, so the
                       ' file now starts with the next list's name, tag included.
                       Assert.Equal(New String() {"[S]Two", "c", "d", "<New List>", "Three", "e", "f"}, ListFile())
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("Three")
                       Answers.Enqueue(DialogResult.Yes)
                       .Button1.PerformClick()
                       ' Deleting the last list removes the marker before it, and deleted lists
                       ' are dropped from their folders, leaving only "^Mine".
                       Assert.Equal(New String() {"[S]Two", "c", "d"}, ListFile())
                       Assert.Equal({"^Mine"}, File.ReadAllLines(Folders))
                       ' Answering No to the delete question keeps the list, and the file stays at
                       ' three lines.
                       Answers.Enqueue(DialogResult.No)
                       .lstTheLists.SelectedIndex = 0
                       .Button1.PerformClick()
                       Assert.Equal(3, ListFile().Length)
                       .Button2.PerformClick()
                   End With
                   ' Editing the first tagged list keeps its tag.
                   Forms.frmManager.btnEditList.PerformClick()
                   Forms.frmChooseList2.lstTheLists.SelectedIndex = 0
                   Forms.frmChooseList2.Button1.PerformClick()
                   ' Saving the tagged list without any change must write it back with its "[S]"
                   ' prefix and its lines unchanged.
                   Forms.frmCreateList2.SaveAndQuitToolStripMenuItem.PerformClick()
                   Assert.Equal(New String() {"[S]Two", "c", "d"}, ListFile())
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreWrittenToAmsDatAndUsedAtTheNextStart()
        Ui.Run(Sub()
                   StartFresh()
                   Forms.frmTitle.VocabularyListsAndOptionsToolStripMenuItem.PerformClick()
                   With Forms.frmManager
                       .cmbFont.Text = "DejaVu Sans"
                       .chkClipArt.Checked = True
                       .rbOwnArt.Checked = True
                       .chkTips.Checked = False
                       .Button2.PerformClick()
                   End With
                   Dim Dat = File.ReadAllLines(DataPath("ams.dat"))
                   ' Lines four to seven of ams.dat hold the font, the clip-art flag, the clip-art
                   ' choice and the tips setting, in that order.
                   Assert.Equal({"DejaVu Sans", "AutoClipArt", "autoclipart", "tips off"}, Dat.Skip(3).Take(4).ToArray())
                   ' The shared settings take the new values as soon as the options are saved,
                   ' without a restart.
                   Assert.Equal("DejaVu Sans", PreferredFont)
                   Assert.True(AutoClipArt)
                   Assert.EndsWith("autoclipart.png", AutoClipArtFile)
                   ClickActivity("Study Guide")
                   ChooseListAndWords("Math Words")
                   Dim Sheet = MakeSheet()
                   ' Selecting the first characters of entry "1)  angle" lets the test read the
                   ' font actually used for the sheet's text.
                   Sheet.ActivityBox.Select(Sheet.ActivityBox.Text.IndexOf("1)  angle"), 3)
                   Assert.Equal("DejaVu Sans", Sheet.ActivityBox.SelectionFont.Name)
                   ' No tip at the next start with tips off.
                   Messages.Clear()
                   Sheet.btnMainMenu.PerformClick()
                   ' A short pause and a pass of the message loop let the restart show any tip
                   ' before Messages is checked for the tip form.
                   Threading.Thread.Sleep(300) : Application.DoEvents()
                   Assert.DoesNotContain("frmTipOfTheDay", Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderMadeAndFilledShowsOnlyItsListsInTheChooser()
        Ui.Run(Sub()
                   StartFresh()
                   ' A blank line in the folder file is passed over.
                   File.WriteAllText(DataPath("folders.dat"), vbCrLf)
                   ClickActivity("Study Guide")
                   Forms.frmActivityInfo.Button1.PerformClick()
                   Forms.frmChooseList.Button4.PerformClick()
                   With Forms.frmManageFolders
                       .btnNewFolder.PerformClick()
                       ' A folder with an empty name is refused with a message.
                       Assert.Contains("Type a name for the new folder first.", Messages)
                       .txtFolderName.Text = "Science"
                       .btnNewFolder.PerformClick()
                       .lstAllLists.SelectedIndex = .lstAllLists.FindStringExact("Earth Science")
                       .btnPutIn.PerformClick()
                       .lstAllLists.SelectedIndex = .lstAllLists.FindStringExact("Spanish Numbers and Foods")
                       .btnPutIn.PerformClick()
                       .lstAllLists.SelectedIndex = .lstAllLists.FindStringExact("Math Words")
                       .btnPutIn.PerformClick()
                       .lstInFolder.SelectedIndex = .lstInFolder.FindStringExact("Spanish Numbers and Foods")
                       ' Taking a list out removes it from the folder again, so only two of the
                       ' three lists put in are saved.
                       .btnTakeOut.PerformClick()
                       .Button2.PerformClick()
                   End With
                   ' The folder is saved as its caret line followed by its lists, in the order
                   ' they were put in.
                   Assert.Equal({"^Science", "Earth Science", "Math Words"}, File.ReadAllLines(DataPath("folders.dat")))
                   With Forms.frmChooseList
                       .cmbFolderList.SelectedIndex = .cmbFolderList.FindStringExact("Science")
                       ' The chooser shows only the folder's lists, each with its word count. The
                       ' caption below sums them: 34 + 25 = 59 words in 2 lists.
                       Assert.Equal({"Earth Science (34 words)", "Math Words (25 words)"}, .lstTheLists.Items.Cast(Of String).ToArray())
                       Assert.DoesNotContain("No Lists Found", Messages)
                       Assert.Equal("Choose a list:  59 words available in  2 word lists.", .Text)
                   End With
               End Sub)
    End Sub

    <Theory>
    <InlineData(True, "seven", "siete")>
    <InlineData(False, "siete", "seven")>
    Public Sub TaggedListAsksWhichColumnHoldsTheWords(ByVal SecondColumn As Boolean, ByVal Expected As String, ByVal Meaning As String)
        Ui.Run(Sub()
                   StartFresh()
                   ClickActivity("Study Guide")
                   Forms.frmActivityInfo.Button1.PerformClick()
                   ' Answers the language question that picking a tagged list brings up, and
                   ' checks that it names Spanish and gives an example pair.
                   DialogHandler = Sub(F)
                                       DialogHandler = Nothing
                                       Dim Ask = CType(F, frmLangChoose)
                                       Assert.Contains("Spanish", Ask.lblQuestion.Text)
                                       Assert.Equal("Words like ""uno"", meaning ""one""", Ask.rbFirst.Text)
                                       ' Both radio buttons are set, so the test does not depend
                                       ' on which one starts checked.
                                       Ask.rbSecond.Checked = SecondColumn
                                       Ask.rbFirst.Checked = Not SecondColumn
                                       Ask.OK_Button.PerformClick()
                                   End Sub
                   With Forms.frmChooseList
                       .lstTheLists.SelectedIndex = .lstTheLists.FindString("Spanish")
                       .Button1.PerformClick()
                   End With
                   Forms.frmChooseWords.Button3.PerformClick()
                   Forms.frmChooseWords.Button1.PerformClick()
                   Dim Sheet = MakeSheet()
                   ' Each entry reads ")  word:  meaning" and ends with a line feed. Choosing the
                   ' second column makes "seven" the word and "siete" its meaning; choosing the
                   ' first column swaps them.
                   Assert.Contains(")  " & Expected & ":  " & Meaning & vbLf, Sheet.ActivityBox.Text)
               End Sub)
    End Sub
End Class
