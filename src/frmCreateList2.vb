' Lets the user build or edit one vocabulary list. Words go into TheList and their definitions
' into DefHold at the same index, so every add, edit and delete changes both lists together and
' adjusts the shared TotalWords counter. Saving rebuilds the whole data file in lstDataHold: the
' earlier lines, a "<New List>" separator, the list name, then word and definition lines in turn.
' It then overwrites ListPath. Quitting an edit session reloads the held copy of the list and
' saves it back through the same save handler.
Imports System.IO

Public Class frmCreateList2

    Dim G As String
    Dim H As String
    ''' <summary>
    ''' Form-level loop index, reused by the loops in AddWord, the save handler and the quit
    ''' handler.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer
    ''' <summary>
    ''' Set to True only by the quit-while-editing path, so the save it triggers skips the success
    ''' message.
    ''' </summary>
    Dim CancelEdit As Boolean
    ''' <summary>
    ''' List name as it was on load, put back if an edit session is abandoned.
    ''' </summary>
    Dim NameHold As String

    Private Sub frmCreateList2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ScreenSize(Me)

        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Me.Text = ListName
        NameHold = ListName
        GroupBox1.Text = "Total words in this list: " & Trim(Str(TotalWords))
        ' The label always shows the number the next word will get, TotalWords + 1; with 12 words
        ' it reads "Word Number: 13".
        Label1.Text = "Word Number: " & Trim(Str(TotalWords + 1))
        Label1.BackColor = Color.Transparent
        Label2.BackColor = Color.Transparent

        ' Words-only lists have no definitions, so the definition controls are hidden.
        If WordsOnly = True Then
            Label2.Visible = False
            DefBox.Visible = False
        End If

        DefPreview.Visible = False
        WordBox.Select()
        CancelEdit = False 'to make sure the save and quit doesn't send both saved and finished messages 
    End Sub


    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBoxResult.No = MsgBox("Are you sure you want to quit without saving this list?", MsgBoxStyle.YesNo) Then
            Exit Sub
        Else
            frmManager.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub RenameListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameListToolStripMenuItem.Click
        'VALIDATION PROCEDURE
ValidateList:
        G = ""
        G = InputBox("What would you like to name this list?", "Change Vocabulary List Name", ListName)
        G = Trim(G)

        ' InputBox returns an empty string on Cancel, so cancelling also ends up here.
        If G = "" Or G = ListName Then
            MsgBox("You did not change the list name.")
            Exit Sub
        Else
            Dim R As System.IO.StreamReader
            R = New System.IO.StreamReader(ListPath, System.Text.Encoding.Default)

            ' Every line of the file is checked, including words and definitions, so a name equal
            ' to any stored word also counts as taken.
            While R.Peek <> -1
                H = R.ReadLine()

                ' Strips the three-character "[?]" tag that saving puts before a list name, so
                ' "[Q]Animals" is compared as "Animals".
                If (H.Substring(0, 1) = "[") And (Mid(H, 3, 1) = "]") Then H = H.Substring(3)

                ' The comparison ignores case, so "animals" clashes with "Animals".
                If LCase(G) = Trim(LCase(H)) Then
                    G = ""
                    Exit While
                End If
            End While
            R.Close()

            ' G was emptied above on a clash, so a non-empty G means the name is free.
            If Not G = "" Then
                Me.Text = G
                ' Only the in-memory name changes; the file gets the new name when the list is
                ' saved.
                ListName = G
                MsgBox("List name changed successfully.")
                Exit Sub
            Else
                MsgBox("The list name you typed already exists. Please choose another name for your new list.")
                GoTo ValidateList
            End If
        End If

    End Sub

    Private Sub DeleteWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteWordToolStripMenuItem.Click
        'VALIDATIONS
        If TheList.Text = "" Then
            MsgBox("To delete a word, you must first highlight it in the blue box below.")
            Exit Sub
        End If

        DeleteWord()
    End Sub

    Private Sub DeleteWord()
        ' Set before the decrement so it still shows the new count + 1: with 5 words, deleting one
        ' leaves 4 and the label reads 5.
        Label1.Text = "Word Number: " & Trim(Str(TotalWords))
        ' DefHold goes first because removing the item from TheList changes TheList.SelectedIndex.
        DefHold.Items.RemoveAt(TheList.SelectedIndex)
        TheList.Items.RemoveAt(TheList.SelectedIndex)

        TotalWords -= 1
        GroupBox1.Text = "Total words in this list: " & Trim(Str(TotalWords))
        WordBox.Select()
    End Sub

    Private Sub WordBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WordBox.KeyDown
        ' In a list with definitions, Enter moves on to the definition box; in a words-only list
        ' it adds the word at once.
        If e.KeyCode = Keys.Return Then
            If WordsOnly = False Then
                DefBox.Select()
            Else
                Call AddWord()
            End If
        End If
    End Sub

    Private Sub DefBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DefBox.KeyDown
        If e.KeyCode = Keys.Return Then
            Call AddWord()
        End If
    End Sub

    Private Sub AddWord()
        'VALIDATIONS 
        If Trim(WordBox.Text) = "" Then
            MsgBox("You need to type in the word...")
            Exit Sub
        ElseIf Trim(DefBox.Text) = "" And WordsOnly = False Then
            MsgBox("You need to type in the word meaning...")
            Exit Sub
        End If

        Dim found As Boolean = False

        ' Any case-insensitive match of the word, or of the definition, against any stored entry
        ' rejects the new entry.
        For X = 0 To TheList.Items.Count - 1
            If LCase(TheList.Items(X)) = LCase(Trim(WordBox.Text)) Then
                found = True
            End If
            ' Skipped in words-only lists, where every definition is the same placeholder.
            If LCase(DefHold.Items(X)) = LCase(Trim(DefBox.Text)) And WordsOnly = False Then
                found = True
            End If
        Next

        If found = True Then
            MsgBox("You have alreay entered that word and/or definition to the list!")
            Exit Sub
        ElseIf WordsOnly = True Then
            ' The placeholder keeps DefHold the same length as TheList and gives the file a
            ' definition line for every word.
            DefBox.Text = "-----"
        End If

        TheList.Items.Add(Trim(WordBox.Text))
        DefHold.Items.Add(Trim(DefBox.Text))

        TotalWords += 1

        GroupBox1.Text = "Total words in this list: " & Trim(Str(TotalWords))
        WordBox.Text = ""
        DefBox.Text = ""
        WordBox.Select()
        Label1.Text = "Word Number: " & Trim(Str(TotalWords + 1))
    End Sub

    Private Sub AddWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWordToolStripMenuItem.Click
        Call AddWord()
    End Sub

    Private Sub TheList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TheList.DoubleClick
        If Not TheList.Text = "" Then
            Call EditWord()
        End If
    End Sub

    Private Sub TheList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TheList.KeyDown

        If e.KeyCode = Keys.Delete And Not TheList.Text = "" Then
            Call DeleteWord()
        End If

        If e.KeyCode = Keys.Return And Not TheList.Text = "" Then
            Call EditWord()
        End If

    End Sub

    Private Sub EditWord()
        ' Offers to add only when the typed entry would pass AddWord's empty-field checks.
        If Not (Trim(WordBox.Text) = "") And (Not (Trim(DefBox.Text) = "") Or WordsOnly = True) Then
            If MsgBoxResult.Yes = MsgBox("Do you want to add your currently typed word before you edit this other one?", MsgBoxStyle.YesNo) Then
                Call AddWord()
            End If
        End If

        Label1.Text = "Word Number: " & Trim(Str(TotalWords))
        ' The selected entry moves into the boxes and out of both lists; adding it back appends
        ' it, so an edited word moves to the end.
        WordBox.Text = TheList.SelectedItem
        DefBox.Text = DefHold.Items.Item(TheList.SelectedIndex)
        DefHold.Items.RemoveAt(TheList.SelectedIndex)
        TheList.Items.RemoveAt(TheList.SelectedIndex)

        TotalWords -= 1
        GroupBox1.Text = "Total words in this list: " & Trim(Str(TotalWords))
        WordBox.Select()
    End Sub

    Private Sub EditWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditWordToolStripMenuItem.Click
        If TheList.Text = "" Then
            MsgBox("To edit a word, you must first highlight it in the blue box below.")
            Exit Sub
        Else
            Call EditWord()
            Exit Sub
        End If
    End Sub

    Private Sub SymbolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymbolsToolStripMenuItem.Click
        frmAddSymbol.ShowDialog()
    End Sub

    Private Sub SaveAndQuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndQuitToolStripMenuItem.Click
        ' Flushes a typed word first. If AddWord rejects it, WordBox keeps its text, the check
        ' below fails, and the form stays open without saving.
        If Trim(WordBox.Text) <> "" Then
            Call AddWord()
        End If
        If Trim(WordBox.Text) = "" Then
            ' A language tag goes before the name unless LangHold is blank or "E".
            If Not Trim(LangHold) = "" And Not Trim(LangHold) = "E" Then
                ListName = "[" & Trim(LangHold) & "]" & ListName
            End If

            ' When editing, lstDataHold is used as it is; otherwise it is refilled from the
            ' current file.
            If Not WhereFrom = "Edit" Then
                lstDataHold.Items.Clear()

                Dim R As System.IO.StreamReader
                R = New System.IO.StreamReader(ListPath, System.Text.Encoding.Default)

                Do While R.Peek <> -1
                    lstDataHold.Items.Add(R.ReadLine)
                Loop
                R.Close()
            End If


            ' The separator is added only when more than one line is already there, so an empty or
            ' one-line file gets none.
            If lstDataHold.Items.Count > 1 Then
                lstDataHold.Items.Add("<New List>")
            End If
            lstDataHold.Items.Add(ListName)
            For X = 0 To TheList.Items.Count - 1
                lstDataHold.Items.Add(TheList.Items(X))
                lstDataHold.Items.Add(DefHold.Items(X))
            Next

            Dim sw As System.IO.StreamWriter
            ' False overwrites the file, which is why every earlier line was loaded into
            ' lstDataHold first.
            sw = New System.IO.StreamWriter(ListPath, False, System.Text.Encoding.Default)

            For X = 0 To lstDataHold.Items.Count - 1
                sw.WriteLine(lstDataHold.Items(X))
            Next
            sw.Close()

            If Not CancelEdit Then
                MsgBox("List Successfully Saved!")
            End If

            frmManager.Visible = True
            Me.Close()
        End If
        Exit Sub
    End Sub

    Private Sub TheList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheList.SelectedIndexChanged
        ' The preview shows "word: definition" only when the list has definitions and an item is
        ' selected.
        If WordsOnly = False And Not TheList.Text = "" Then
            DefPreview.Visible = True
            DefPreview.Text = TheList.Text + ": " + DefHold.Items(TheList.SelectedIndex)
        Else
            DefPreview.Visible = False
        End If

    End Sub

    Private Sub QuitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        If MsgBox("Are you sure you want to exit and lose your changes to this list?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Rebuilds the list from HoldWord and HoldDef (indexes 1 to TotalWordsHold) and the held
        ' name, then saves them back so the file keeps the list as it was before editing. WordBox
        ' is cleared so the save handler skips AddWord and goes straight to writing.
        If WhereFrom = "Edit" Then
            WordBox.Clear()
            DefBox.Clear()
            TheList.Items.Clear()
            DefHold.Items.Clear()

            For X = 1 To TotalWordsHold
                TheList.Items.Add(HoldWord(X))
                DefHold.Items.Add(HoldDef(X))
            Next

            TotalWords = TotalWordsHold
            ListName = NameHold
            CancelEdit = True
            ' PerformClick runs the save handler directly, and that handler also closes the form.
            Call SaveAndQuitToolStripMenuItem.PerformClick()

        Else
            frmManager.Visible = True
            Me.Close()
        End If

    End Sub
End Class
