''' <summary>
''' Lets the user pick a vocabulary list from the list file, then either passes it to frmCreateList2
''' for editing or deletes it, depending on WhereFrom. On load, Initialize reads the list file into
''' lstTempHold behind a leading "&lt;New List&gt;" marker and the folder file into
''' lstTempFolderList, moving any one-letter language prefix on list names into ListLang; GetLists
''' then fills the visible lstTheLists with word counts. Choosing a list strips the count suffix to
''' get ListName, which GetWords, RemoveList and RemoveFolder all match on. The hidden list boxes
''' and the form-level counters X, Y, Z and string G are shared and overwritten by each method, so
''' call order matters: GetWords must read lstTempHold before RemoveList reloads it from disk.
''' </summary>
Public Class frmChooseList2

    ''' <summary>
    ''' Column 1 holds a list's one-character language code and column 2 its name with the prefix
    ''' removed; column 0 is only ever filled with "-".
    ''' </summary>
    Private ListLang(1000, 2) As String
    ''' <summary>
    ''' Number of filled ListLang rows, which is also the next free row; GetWords searches only rows
    ''' below it.
    ''' </summary>
    Private LangCount As Integer

    Private Startup As Boolean
    ''' <summary>
    ''' Shared loop counters; a method that calls another one can find them changed, and GetLists
    ''' reads X after its search loop to tell whether a match was found.
    ''' </summary>
    Private X As Integer
    Private Y As Integer
    Private Z As Integer
    Private G As String
    Private H As String

    ''' <summary>
    ''' Escape leaves without choosing and shows the title form again.
    ''' </summary>
    Private Sub ChooseList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub ChooseList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the new form’s size and position
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Me.Button1.Image = My.Resources.NBButton
        Me.Button1.ImageAlign = ContentAlignment.MiddleLeft
        Me.Button2.Image = My.Resources.NBButton
        Me.Button2.ImageAlign = ContentAlignment.MiddleLeft
        Me.Button1.Cursor = Cursors.Hand
        Me.Button2.Cursor = Cursors.Hand
        Me.lblLabel2.BackColor = Color.Transparent

        'Initialize variables
        LangHold = "E"
        WordsOnly = False
        ListName = ""
        Startup = True

        'Display the form
        Me.Show()
        ' Initialize must run first because GetLists builds the visible list from the lstTempHold
        ' contents that Initialize loads.
        Initialize()
        GetLists()
        Label2.Visible = False
        Me.lstTheLists.Visible = True

        'Change wording for additional forms
        Select Case WhereFrom
            Case "Delete"
                Button2.Text = "Finished"
                Button1.Text = "Delete List"
                Me.Text = "Delete a list..."
                Me.lblLabel2.Text = "Choose a list to delete, then click <Delete List>..."
            Case "Edit"
                Button2.Text = "Cancel"
                Button1.Text = "Edit List"
                Me.Text = "View or Edit a list..."
                Me.lblLabel2.Text = "Choose a list to Edit or View, then click <Edit List>..."
        End Select

    End Sub

    ''' <summary>
    ''' Leaves without acting and returns to the manager form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmManager.Visible = True
        Me.Close()
    End Sub

    Private Sub Initialize()

        ' reading details from the list and folder files into the hidden list boxes
        Dim strmreader As System.IO.StreamReader
        Dim strmreader2 As System.IO.StreamReader
        Dim U, W As Integer

        ' Every slot of every row and column starts as "-".
        For U = 0 To UBound(ListLang)
            For W = 0 To UBound(ListLang, 2)
                ListLang(U, W) = "-"
            Next
        Next

        lstTempHold.Items.Clear()
        ' The list file does not begin with a marker, so adding one here lets the first list name
        ' be found the same way as every later one, as the item following a "<New List>".
        lstTempHold.Items.Add("<New List>")

        strmreader = New System.IO.StreamReader(ListPath, System.Text.Encoding.Default)

        Do While strmreader.Peek <> -1
            G = ""
            G = strmreader.ReadLine()
            ' Blank lines are dropped, so item positions do not match file line numbers.
            If Trim(G) <> "" Then
                lstTempHold.Items.Add(G)
            End If
        Loop
        strmreader.Close()

        'Read the folder file
        strmreader2 = New System.IO.StreamReader(FolderPath, System.Text.Encoding.Default)
        Do While strmreader2.Peek <> -1
            G = ""
            G = strmreader2.ReadLine()
            If Trim(G) <> "" Then
                lstTempFolderList.Items.Add(G)
            End If
        Loop
        strmreader2.Close()

        ' Only the added marker is present, so the file holds no lists; LangCount stays 0 and
        ' GetLists later starts Timer1 to close the form.
        If lstTempHold.Items.Count < 2 Then
            MsgBox("No lists found!")
            Exit Sub
        End If

        ' A name such as "[F]Spanish" (length over 4, "[" first, "]" third) stores "F" and
        ' "Spanish" in the next ListLang row and is rewritten in lstTempHold as "Spanish".
        For Z = 0 To lstTempHold.Items.Count - 1
            If lstTempHold.Items.Item(Z) = "<New List>" Then
                G = lstTempHold.Items.Item(Z + 1)

                If Len(G) > 4 Then

                    If G.Substring(0, 1) = "[" And G.Substring(2, 1) = "]" Then
                        ListLang(LangCount, 1) = G.Substring(1, 1)
                        G = G.Substring(3, Len(G) - 3)
                        ListLang(LangCount, 2) = G
                        LangCount = LangCount + 1
                        lstTempHold.Items.Item(Z + 1) = G
                    End If 'Find if it has a letter in brackets
                End If 'Make sure there's enough letters for it to have a letter
            End If 'Find the label
        Next 'search for the preceding language character
    End Sub

    Private Sub GetLists()

        Dim Cntr As Integer, Change As Boolean
        Dim Tot As Integer, NumWords As Single
        Dim CurrentList As String
        Dim NoDefs As Boolean

        ' Each non-marker item adds half a word, so a word line plus its definition line counts as
        ' one word.
        Tot = 0
        ListName = ""
        CurrentList = ""
        lstTheLists.Items.Clear()
        If lstTempHold.Items.Count < 2 Then
            Timer1.Enabled = True
            Exit Sub
        End If

        For Z = 0 To lstTempHold.Items.Count - 1
            ' Reaching a marker closes the previous list, so that list (CurrentList) gets its
            ' count suffix here, and the new name is added without one.
            If lstTempHold.Items.Item(Z) = "<New List>" Then
                G = lstTempHold.Items.Item(Z + 1)
                ListName = G
                lstTheLists.Items.Add(G)
                If Z > 0 Then ' Checks for words with no definitions-- which will be handled differently
                    ' The item just before a marker is the last line of the previous list; "-----"
                    ' there marks that list as having no definitions.
                    If lstTempHold.Items.Item(Z - 1) = "-----" Then
                        NoDefs = True
                    Else
                        NoDefs = False
                    End If
                End If
                ' This little for loop updates the text presentation for the list of previously counted word lists
                For Cntr = 0 To lstTheLists.Items.Count - 1
                    If CurrentList = lstTheLists.Items.Item(Cntr) Then
                        If NoDefs = False Then
                            ' Str puts a leading space before non-negative numbers, and Trim
                            ' removes it; an odd number of lines shows as a count such as 2.5.
                            lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) + " (" + Trim(Str(NumWords)) + " words)"
                        Else
                            lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) + " (" + Trim(Str(NumWords)) + " words- no definitions)"
                        End If
                        Exit For
                    End If
                Next
                If Change = False Then
                    Tot = Tot + NumWords
                    ' Starting at -0.5 cancels the half that the list name itself adds next.
                    ' Example: name plus 6 lines gives -0.5 + 0.5 + 3 = 3 words.
                    NumWords = -0.5
                    CurrentList = ListName
                End If
            Else
                If Change = False Then
                    NumWords = NumWords + 0.5
                End If
            End If
        Next

        'This loop deals with the last list counted.
        For Cntr = 0 To lstTheLists.Items.Count - 1
            If CurrentList = lstTheLists.Items.Item(Cntr) Then
                Exit For
            End If
        Next Cntr
        If lstTempHold.Items.Item(lstTempHold.Items.Count - 1) = "-----" Then
            NoDefs = True
        Else
            NoDefs = False
        End If
        ' When no entry matches, Cntr ends equal to the item count.
        If Cntr > lstTheLists.Items.Count - 1 Then
            MsgBox("Error-- List file corrupted. Please restore a backup.")
        End If
        If Len(Trim(lstTheLists.Items.Item(Cntr))) > 0 Then
            If NoDefs = False Then
                lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) + " (" + Trim(Str(NumWords)) + " words)"
            Else
                lstTheLists.Items.Item(Cntr) = lstTheLists.Items.Item(Cntr) + " (" + Trim(Str(NumWords)) + " words- no definitions)"
            End If
            Tot = Tot + NumWords
        End If

        Me.Text = "Choose a list: " + Str(Tot) + " words available in " + Str(lstTheLists.Items.Count) + " word lists."

        'highlight the current list name if there is one
        If CurList = "" Then
            lstTheLists.SelectedIndex = 0
        Else
            For X = 0 To lstTheLists.Items.Count - 1
                If LCase(lstTheLists.Items.Item(X)) = LCase(CurList) Then
                    Exit For
                End If
            Next
            ' If nothing matched, X ends at the count and no item is selected.
            If X < lstTheLists.Items.Count Then
                lstTheLists.SelectedIndex = X
            End If
        End If

    End Sub

    Private Sub GetWords()

        Array.Clear(Word, 0, Word.Length)
        Array.Clear(Definition, 0, Definition.Length)

        For X = 0 To LangCount - 1
            ' An "E" code becomes an empty LangHold; a list with no ListLang row leaves LangHold
            ' at its previous value.
            If ListLang(X, 2) = ListName Then
                LangHold = ListLang(X, 1)
                If LangHold <> "E" Then
                    Exit For
                Else
                    LangHold = ""
                    Exit For
                End If
            End If
        Next

        ' Finds the marker whose next item is ListName; Y is that marker's index, so Y + 2 is the
        ' list's first word line.
        For Y = 0 To lstTempHold.Items.Count - 1
            If lstTempHold.Items.Item(Y) = "<New List>" Then
                If ListName = lstTempHold.Items.Item(Y + 1) Then Exit For
            End If
        Next
        X = 0
        ' Items come in word/definition pairs and are stored from index 1 up. Example: "cat",
        ' "gato" gives Word(1) = "cat", Definition(1) = "gato".
        For Z = Y + 2 To lstTempHold.Items.Count - 1 Step 2
            If lstTempHold.Items.Item(Z) = "<New List>" Then Exit For
            X = X + 1
            ' On the 1001st pair, X is set back to 1000 so TotalWords reports only the pairs kept.
            If X > 1000 Then
                MsgBox("There are over 1000 words on this list. The current size limit per list is 1000. Only the first 1000 will be used.")
                X = X - 1
                Exit For
            End If
            ' A pair with a blank word or definition is skipped by undoing the increment, so the
            ' later pairs shift down to fill its index.
            If Trim(lstTempHold.Items.Item(Z)) = "" Or Trim(lstTempHold.Items.Item(Z + 1)) = "" Then
                X = X - 1
            Else
                Definition(X) = lstTempHold.Items.Item(Z + 1)
                Word(X) = lstTempHold.Items.Item(Z)
            End If
        Next Z

        'Check for lists with no definitions
        If Definition(1) = "-----" Then

            WordsOnly = True

        Else

            WordsOnly = False

        End If

        ' X now equals the number of pairs stored.
        TotalWords = X

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If lstTheLists.Text = "" Then

            MsgBox("You need to choose a list!")
            Exit Sub

        Else

            ListName = lstTheLists.Text
            CurList = ListName

            X = Len(ListName)

            ' Scans back from the end for the last "(", so a "(" inside the name itself is kept.
            ' Example: "Animals (12 words)" finds "(" at position 9, Substring(0, 8) gives
            ' "Animals ", and Trim gives "Animals".
            While X >= 1

                If Mid(ListName, X, 1) = "(" Then Exit While

                X = X - 1

            End While

            ListName = ListName.Substring(0, X - 1)
            ListName = Trim(ListName)

        End If

        Select Case WhereFrom

            Case "Edit"

                ' GetWords reads lstTempHold as Initialize left it, with prefixes removed, so it
                ' must run before RemoveList reloads the raw file into the same box.
                GetWords()
                Array.Clear(HoldWord, 0, HoldWord.Length)
                Array.Clear(HoldDef, 0, HoldDef.Length)
                RemoveList()

                frmCreateList2.lstDataHold.Items.Clear()

                For X = 0 To lstTempHold.Items.Count - 1
                    ' Skips a marker at index 0 so the copied data starts with a list name.
                    If X = 0 And lstTempHold.Items.Item(X) = "<New List>" Then X = X + 1
                    frmCreateList2.lstDataHold.Items.Add(lstTempHold.Items.Item(X))
                Next
                ' Word and Definition are 1-based, so the copy runs from 1 to TotalWords.
                For X = 1 To TotalWords
                    HoldWord(X) = Word(X)
                    HoldDef(X) = Definition(X)
                    frmCreateList2.DefHold.Items.Add(Definition(X))
                    frmCreateList2.TheList.Items.Add(Word(X))
                Next X

                TotalWordsHold = TotalWords

                frmCreateList2.Visible = True
                Me.Close()

            Case "Delete"

                If MsgBoxResult.No = MsgBox("WARNING! You are about to delete the vocabulary list called """ + ListName + """!" +
                    ControlChars.Lf + "Are you sure you want to delete this list?", MsgBoxStyle.YesNo) Then
                    Exit Sub
                End If

                X = 0
                ' X is stepped back after each removal so the item that moves into position X is
                ' checked too, which removes every duplicate entry.
                Do While X < lstTempFolderList.Items.Count
                    If lstTempFolderList.Items.Item(X) = ListName Then
                        lstTempFolderList.Items.RemoveAt(X)
                        X = X - 1
                    End If
                    X = X + 1
                Loop

                Dim strmwriter As New System.IO.StreamWriter(FolderPath, False, System.Text.Encoding.Default)
                For X = 0 To lstTempFolderList.Items.Count - 1
                    strmwriter.WriteLine(lstTempFolderList.Items.Item(X))
                Next
                strmwriter.Close()
                strmwriter.Dispose()

                ' RemoveList reloads the list file, then removes the chosen list's lines from
                ' lstTempHold, which is then written back over the file.
                RemoveList()

                'Write over the list file
                Dim strmwriter2 As New System.IO.StreamWriter(ListPath, False, System.Text.Encoding.Default)
                For X = 0 To lstTempHold.Items.Count - 1
                    strmwriter2.WriteLine(lstTempHold.Items.Item(X))
                Next
                strmwriter2.Close()
                strmwriter2.Dispose()

                lstTheLists.Items.RemoveAt(lstTheLists.SelectedIndex)

        End Select

    End Sub

    Private Sub RemoveFolder()

        Dim strmreader As System.IO.StreamReader
        Dim YesSave As Boolean

        'read the folder file
        lstTempHold2.Items.Clear()
        strmreader = New System.IO.StreamReader(FolderPath, System.Text.Encoding.Default)
        Do While strmreader.Peek <> -1
            G = ""
            G = strmreader.ReadLine()
            If G <> "" Then
                lstTempHold2.Items.Add(G)
            End If
        Loop
        strmreader.Close()
        strmreader.Dispose()

        YesSave = False

        ' Walking backwards lets RemoveAt run without shifting items that are still to be checked;
        ' lines starting with "^" are never removed.
        For X = lstTempHold2.Items.Count - 1 To 0 Step -1

            G = lstTempHold2.Items.Item(X)

            If Mid(G, 1, 1) <> "^" Then
                If G = ListName Then
                    lstTempHold2.Items.RemoveAt(X)
                End If
            End If
        Next

        If YesSave = True Then
            Dim strmwriter As New System.IO.StreamWriter(FolderPath, False, System.Text.Encoding.Default)
            For Y = 0 To lstTempHold2.Items.Count - 1
                strmwriter.WriteLine(lstTempHold2.Items.Item(X))
            Next
            strmwriter.Close()
            strmwriter.Dispose()
        End If
    End Sub

    Public Sub RemoveList()

        Dim strmreader As System.IO.StreamReader
        Dim FoundIt As Boolean


        'read the list file
        lstTempHold.Items.Clear()
        strmreader = New System.IO.StreamReader(ListPath, System.Text.Encoding.Default)
        Do While strmreader.Peek <> -1
            G = ""
            G = strmreader.ReadLine()
            If G <> "" Then
                lstTempHold.Items.Add(G)
            End If
        Loop
        strmreader.Close()
        strmreader.Dispose()

        'look for the name
        FoundIt = False
        ' G keeps the latest list name, set at each marker or at index 0, and is compared at once.
        ' A match therefore stops on the list's marker, or on index 0 for the first list.
        For X = 0 To lstTempHold.Items.Count - 1
            If lstTempHold.Items.Item(X) = "<New List>" Then
                G = lstTempHold.Items.Item(X + 1)
            End If
            If X = 0 Then
                G = lstTempHold.Items.Item(X)
            End If
            If Len(G) > 4 Then
                If G.Substring(0, 1) = "[" And G.Substring(2, 1) = "]" Then
                    G = G.Substring(3, Len(G) - 3)
                End If
            End If
            If G = ListName Then
                FoundIt = True
                Exit For
            End If
        Next

        If FoundIt = True Then

            ' For lists after the first, this removes the marker; the loop below then removes the
            ' name and its lines up to the next marker or the final item. Example: deleting B from
            ' A, a1, d1, <New List>, B, b1, d2 leaves A, a1, d1.
            lstTempHold.Items.RemoveAt(X) 'remove the list name
            Do Until (X = lstTempHold.Items.Count - 1) Or (lstTempHold.Items.Item(X) = "<New List>")
                lstTempHold.Items.RemoveAt(X)
            Loop
            If X = lstTempHold.Items.Count - 1 Then
                lstTempHold.Items.RemoveAt(X)
            End If
            ' When the first list is removed, the next list's marker moves to index 0 and is
            ' dropped, so the data again starts with a name.
            If X = 0 And lstTempHold.Items.Count > 0 Then
                If lstTempHold.Items.Item(X) = "<New List>" Then
                    lstTempHold.Items.RemoveAt(X)
                End If
            End If

        Else 'if list is not found
            MsgBox("Error: List name not found or list file corrupted.")
            Exit Sub
        End If

        RemoveFolder()

        If WhereFrom = "Delete" Then
            MsgBox("List successfully deleted.")
        End If

    End Sub

    Private Sub lstTheLists_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTheLists.DoubleClick
        ' Double-clicking a list acts the same as clicking Button1.
        Button1.PerformClick()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled at once so the tick runs only one time; GetLists starts it when there are no
        ' lists, so the form closes on this first tick, after the Load handler has returned.
        Timer1.Enabled = False
        If lstTempHold.Items.Count < 2 Then
            frmManager.Visible = True
            Me.Close()
        End If
    End Sub

End Class
