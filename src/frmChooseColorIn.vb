''' <summary>
''' Lists the color-in pictures in the colorin folder: each is a .jpg picture with a .cs map that
''' gives the colour code (1 to 8) of each numbered space, one a line.
''' </summary>
Public Class frmChooseColorIn

    Private Sub frmChooseColorIn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmChooseColorIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        lblLabel2.BackColor = Color.Transparent
        lstPictures.Items.Clear()
        ' Pictures are listed by their .cs maps, so a .jpg without a map is never offered. The
        ' name is kept without extension so that both file names can be rebuilt from it.
        For Each MapFile As String In IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\colorin", "*.cs")
            lstPictures.Items.Add(IO.Path.GetFileNameWithoutExtension(MapFile))
        Next
        ' Selecting the first entry raises SelectedIndexChanged, which loads its preview and space
        ' count.
        If lstPictures.Items.Count > 0 Then lstPictures.SelectedIndex = 0
    End Sub

    Private Sub lstPictures_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPictures.SelectedIndexChanged
        Dim PicFile As String = My.Application.Info.DirectoryPath & "\colorin\" & lstPictures.Text
        picPreview.Image = Image.FromFile((PicFile & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        ' Blank lines are not counted, so a map with 12 code lines and a trailing empty line
        ' reports 12 spaces.
        Dim Spaces As Integer = IO.File.ReadAllLines(PicFile & ".cs").Count(Function(L) Trim(L) <> "")
        lblSpaces.Text = "This picture has " & Trim(Str(Spaces)) & " spaces to color."
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If lstPictures.SelectedIndex < 0 Then
            MsgBox("You must choose a picture first!")
            Exit Sub
        End If
        ' ColorInFile is a shared path with no extension; here .cs is added to it to read the map.
        ColorInFile = My.Application.Info.DirectoryPath & "\colorin\" & lstPictures.Text
        ' Every colour of the picture needs a word of its own.
        Dim Colours As Integer = IO.File.ReadAllLines(ColorInFile & ".cs").Where(Function(L) Trim(L) <> "").Select(Function(L) Val(L)).Distinct().Count()
        If TotalWords < Colours Then
            MsgBox("This picture uses " & Trim(Str(Colours)) & " colors, so you must choose at least " & Trim(Str(Colours)) & " words to color it in.")
            Exit Sub
        End If
        ' MakeColorIN reloads the words from WordsHold before it tags them with their colours.
        For X As Integer = 1 To TotalWords
            WordsHold(X) = Word(X)
        Next
        ' The headings form comes next; its Back button returns here for activity 17.
        frmFormatHeadings.Visible = True
        Me.Close()
    End Sub
End Class
