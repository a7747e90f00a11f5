''' <summary>
''' Collects and checks the name and type of a new vocabulary list, then hands off to
''' frmCreateList2. Load fills LBox from the language code file and stores each code in FLCodes at
''' the same index as its LBox entry. OK rejects a missing language choice, a blank name, or a name
''' already in the list file. It then sets the shared WordsOnly, LangHold, ListName, TotalWords and
''' WhereFrom values before opening the next form. The two check boxes exclude each other.
''' </summary>
Public Class frmCreateList1
    ''' <summary>
    ''' Slot 0 stays empty so that FLCodes(i) matches LBox item i, where item 0 is the placeholder
    ''' prompt.
    ''' </summary>
    Dim FLCodes(10) As String
    Dim G, H As String
    Dim X, Y As Integer

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If CheckBox2.Checked = True And LBox.Text = "Choose a Supported Language..." Then
            MsgBox("Please choose a supported language for your vocabulary list from the drop-down selection box...")
            Exit Sub
        End If

        If Trim(TextBox1.Text) = "" Then
            MsgBox("Type a name for your list before you continue...")
            Exit Sub
        End If
        G = Trim(TextBox1.Text)

        Dim ListFile As New System.IO.StreamReader(ListPath, System.Text.Encoding.Default)

        Do While ListFile.Peek <> -1
            H = ListFile.ReadLine
            ' A name may carry a tag like "[W]Animals"; Substring(3) drops "[W]", leaving
            ' "Animals".
            If H.Substring(0, 1) = "[" And Mid(H, 3, 1) = "]" Then
                H = H.Substring(3)
            End If
            ' The match ignores case and surrounding spaces. Because G was already checked as
            ' non-blank, setting it to "" marks a duplicate for the check after the loop.
            If LCase(G) = Trim(LCase(H)) Then
                G = ""
                Exit Do
            End If
        Loop

        ListFile.Close()

        If G = "" Then
            MsgBox("The list name you typed already exists. Please choose another name " & _
                   "for your new list.")
            Exit Sub
        End If

        If CheckBox1.Checked = True Then
            WordsOnly = True
        Else
            WordsOnly = False
        End If

        If CheckBox2.Checked Then
            ' The codes from the first group in the file go to index 1, so picking the first real
            ' language (SelectedIndex 1) yields FLCodes(1).
            LangHold = FLCodes(LBox.SelectedIndex)
            MsgBox("Tip: When creating your Foreign Language list, the ""word"" should be " & _
                   "the English word and the ""definition"" should be the foreign language" & _
                   " translation.")
        End If

        ListName = TextBox1.Text
        TotalWords = 0
        WhereFrom = "New"
        frmCreateList2.Visible = True
        frmManager.Close()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub frmCreateList1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.BackColor = Color.Transparent
        CheckBox1.BackColor = Color.Transparent
        CheckBox2.BackColor = Color.Transparent

        LBox.Items.Clear()
        LBox.Items.Add("Choose a Supported Language...")

        LangHold = ""

        Array.Clear(FLCodes, 0, FLCodes.Length)
        Dim CodeFile As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\data\flcodelist.dat")
        X = 1
        ' The file is read in groups of three lines: a code, the name shown in LBox, and a third
        ' line that is read into G and not otherwise used here.
        Do While CodeFile.Peek <> -1
            ' Grows the array by one slot when the file holds more than ten codes.
            If X > UBound(FLCodes) Then ReDim Preserve FLCodes(X)
            FLCodes(X) = CodeFile.ReadLine
            LBox.Items.Add(CodeFile.ReadLine)
            G = CodeFile.ReadLine
            X = X + 1
        Loop
        CodeFile.Close()

        LBox.SelectedIndex = 0
        TextBox1.Select()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox1.Checked = False
        End If
        LBox.Visible = CheckBox2.Checked
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK_Button_Click(sender, e)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ' Answering No unchecks the box, which raises this handler again with Checked False,
            ' so nothing further happens.
            If MsgBoxResult.No = MsgBox("Warning: If you create a words-only list with no definitions, this will greatly limit gameplay choices. While some games will still be playable, games which require a definition will not be. Are you sure you want to do this?", MsgBoxStyle.YesNo) Then
                CheckBox1.Checked = False
                Exit Sub
            Else
                CheckBox2.Checked = False
            End If
        End If
    End Sub
End Class
