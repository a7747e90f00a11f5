''' <summary>
''' Edits the folder file FolderPath: each folder is a "^Name" line followed by the names of the
''' lists in it. Every change is written at once.
''' </summary>
Public Class frmManageFolders
    ''' <summary>The folders in file order, each with the names of its lists.</summary>
    Private ReadOnly Folders As New List(Of KeyValuePair(Of String, List(Of String)))

    Private Sub frmManageFolders_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmManageFolders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        For Each B As Button In New Button() {Button2, btnNewFolder, btnRemoveFolder, btnTakeOut, btnPutIn}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        lblLabel2.BackColor = Color.Transparent

        ' A "^" line starts a folder, and the caret is cut off, so "^Spanish" becomes Spanish.
        ' Blank lines, and lines before the first folder, are dropped and so are not written back
        ' by SaveFolders. Reading and writing both use Encoding.Default, so names are written back
        ' in the encoding they were read in.
        For Each Line As String In IO.File.ReadAllLines(FolderPath, System.Text.Encoding.Default)
            If Line.StartsWith("^") Then
                Folders.Add(New KeyValuePair(Of String, List(Of String))(Line.Substring(1), New List(Of String)))
            ElseIf Line <> "" And Folders.Count > 0 Then
                Folders(Folders.Count - 1).Value.Add(Line)
            End If
        Next
        ' The list names are the first line of the list file and each line after a marker, without
        ' a language tag such as "[S]".
        Dim Lines() As String = IO.File.ReadAllLines(ListPath, System.Text.Encoding.Default)
        For N As Integer = 0 To Lines.Length - 1
            ' OrElse matters here: when N is 0 it stops Lines(N - 1) from being read at index -1.
            If N = 0 OrElse Lines(N - 1) = "<New List>" Then
                Dim Name As String = Lines(N)
                ' A tag is three characters with "[" first and "]" third, so "[S]Hola" is listed
                ' as Hola. AndAlso keeps Substring from running on names of three characters or
                ' fewer.
                If Len(Name) > 3 AndAlso Name.Substring(0, 1) = "[" And Name.Substring(2, 1) = "]" Then Name = Name.Substring(3)
                lstAllLists.Items.Add(Name)
            End If
        Next
        ShowFolders()
    End Sub

    Private Sub ShowFolders()
        lstFolders.Items.Clear()
        For Each Folder In Folders
            lstFolders.Items.Add(Folder.Key)
        Next
        ' Setting SelectedIndex after the clear raises SelectedIndexChanged, which fills
        ' lstInFolder. With no folders that event never comes, so the list is cleared here
        ' instead.
        If lstFolders.Items.Count > 0 Then lstFolders.SelectedIndex = 0 Else lstInFolder.Items.Clear()
    End Sub

    Private Sub lstFolders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFolders.SelectedIndexChanged
        lstInFolder.Items.Clear()
        ' Folders and lstFolders hold the same order, so the selected index picks the matching
        ' entry.
        If lstFolders.SelectedIndex >= 0 Then lstInFolder.Items.AddRange(Folders(lstFolders.SelectedIndex).Value.ToArray())
    End Sub

    ''' <summary>
    ''' Rewrites the whole file from Folders: each folder's "^" line followed by its list names. An
    ''' empty folder keeps just its marker line.
    ''' </summary>
    Private Sub SaveFolders()
        Dim Lines As New List(Of String)
        For Each Folder In Folders
            Lines.Add("^" & Folder.Key)
            Lines.AddRange(Folder.Value)
        Next
        IO.File.WriteAllLines(FolderPath, Lines, System.Text.Encoding.Default)
    End Sub

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        Dim Name As String = Trim(txtFolderName.Text)
        If Name = "" Then
            MsgBox("Type a name for the new folder first.")
            Exit Sub
        End If
        ' "All Vocabulary Lists" is refused in any case. Other names are compared exactly, so
        ' "Spanish" and "spanish" can both exist.
        If lstFolders.Items.Contains(Name) Or LCase(Name) = "all vocabulary lists" Then
            MsgBox("There is already a folder with that name.")
            Exit Sub
        End If
        Folders.Add(New KeyValuePair(Of String, List(Of String))(Name, New List(Of String)))
        SaveFolders()
        txtFolderName.Text = ""
        ShowFolders()
        ' ShowFolders selects the first folder, so the new folder, which is last, is selected
        ' after that.
        lstFolders.SelectedIndex = lstFolders.Items.Count - 1
    End Sub

    Private Sub btnRemoveFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFolder.Click
        If lstFolders.SelectedIndex < 0 Then Exit Sub
        ' Only the folder entry is removed and FolderPath rewritten; the list file at ListPath is
        ' not touched.
        If MsgBoxResult.No = MsgBox("Remove the folder """ & lstFolders.Text & """? The lists in it are kept.", MsgBoxStyle.YesNo) Then Exit Sub
        Folders.RemoveAt(lstFolders.SelectedIndex)
        SaveFolders()
        ShowFolders()
    End Sub

    Private Sub btnPutIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutIn.Click
        If lstFolders.SelectedIndex < 0 Or lstAllLists.SelectedIndex < 0 Then
            MsgBox("Choose a folder and a list first.")
            Exit Sub
        End If
        Dim InFolder As List(Of String) = Folders(lstFolders.SelectedIndex).Value
        ' Adding a list that is already in the folder does nothing.
        If InFolder.Contains(lstAllLists.Text) Then Exit Sub
        InFolder.Add(lstAllLists.Text)
        SaveFolders()
        lstInFolder.Items.Add(lstAllLists.Text)
    End Sub

    Private Sub btnTakeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTakeOut.Click
        If lstFolders.SelectedIndex < 0 Or lstInFolder.SelectedIndex < 0 Then Exit Sub
        ' The name is taken out of the folder's list and the file rewritten before the display is
        ' updated.
        Folders(lstFolders.SelectedIndex).Value.Remove(lstInFolder.Text)
        SaveFolders()
        lstInFolder.Items.RemoveAt(lstInFolder.SelectedIndex)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseList.Visible = True
        Me.Close()
    End Sub
End Class
