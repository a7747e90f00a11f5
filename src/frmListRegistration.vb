' Unlocks extra vocabulary list packs for the user. On load the form styles its labels and fills
' the intro text. The button handler normalises the entered code and runs the registration test.
' If the test passes, it reads the pack file for the current language, shifts every character by a
' per-language offset, and appends the result to the file at ListPath under a "<New List>" header.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Printing


Public Class frmListRegistration


    Dim X, Y, Z As Integer
    ''' <summary>
    ''' G is shared scratch text that holds a web address, then a file path, then each line being
    ''' decoded.
    ''' </summary>
    Dim G, H As String
    Private LicenseAgreement As String
    Private Price As RegPriceType
    Structure RegPriceType
        Public AllSingle As String
        Public AllTeacher As String
        Public AllLab As String
        Public AllSite As String
        Public PGSingle As String
        Public PGTeacher As String
        Public PGLab As String
        Public PGSite As String

    End Structure

    Dim DidReg As Boolean

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Both branches close the form, so DidReg does not change the outcome here.
        If DidReg Then
            Me.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub frmRegistration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        'This sub sets some form and label colors, and calls the sub to fill the labels
        DidReg = False
        Label1.BackColor = Color.Transparent
        Label2.BackColor = Color.Transparent
        Label3.BackColor = Color.Transparent
        Label4.BackColor = Color.Transparent
        Label7.BackColor = Color.Transparent
        Label3.Cursor = Cursors.Hand

        Call FillLabel()
    End Sub

    Private Sub FillLabel()
        Label1.Text = "You can unlock several ready-to-use vocabulary list packs, " & _
"including Spanish/English. French/English, and German/English packs for " & _
"foreign language study."

        ' Focus starts in the name box, and the hidden Label7 is not shown at first.
        ActiveControl = NameBox
        Label7.Visible = False
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        G = "http://www.jalvotro.com"
        Call OpenDocument(G)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'This sub checks to see if the registration given by the user is correct
        'If it is, then the next step is to add the data to the customize.lp file

        'Trim input,
        CodeBox.Text = Trim(UCase(CodeBox.Text))
        ' The test's result is read back from RegCheck, so it is cleared first; otherwise a True
        ' left from an earlier attempt would let a wrong code through.
        RegCheck = False
        Call TestListReg(Trim(NameBox.Text), Trim(CodeBox.Text))
        If RegCheck = True Then
            Dim reader As StreamReader
            Dim writer As StreamWriter
            Dim offset As Integer

            ' Each language picks its own pack file and character shift. If LangHold matches no
            ' case, G keeps its previous text and offset stays 0.
            Select Case LangHold
                Case "E"
                    G = My.Application.Info.DirectoryPath & "\data\expand.lp"
                    offset = -1
                Case "F"
                    G = My.Application.Info.DirectoryPath & "\data\expandf.lp"
                    offset = 2
                Case "S"
                    G = My.Application.Info.DirectoryPath & "\data\expands.lp"
                    offset = -1
                Case "G"
                    G = My.Application.Info.DirectoryPath & "\data\expandg.lp"
                    offset = 1
            End Select


            lstDataHold.Items.Clear()

            ' Encoding.Default uses the system ANSI code page, and the writer below uses the same
            ' encoding. Peek returns -1 only at end of file, so every line is collected, including
            ' empty ones.
            reader = New StreamReader(G, System.Text.Encoding.Default)

            'Load array with customize file contents
            Do While Not reader.Peek = -1
                lstDataHold.Items.Add(reader.ReadLine)
            Loop
            reader.Close()

            'unencode array, store in datalist
            For X = 0 To lstDataHold.Items.Count - 1
                G = lstDataHold.Items(X)
                For Y = 1 To Len(G)
                    ' Mid used as a statement overwrites one character in place; for example, with
                    ' offset 2 a character code of 65 becomes 67.
                    Mid(G, Y, 1) = Chr(Asc(Mid(G, Y, 1)) + offset)
                Next
                lstDataHold.Items(X) = G
            Next

            ' Passing True opens the file in append mode, so existing lists are kept and the new
            ' pack follows a blank line and the header.
            writer = New StreamWriter(ListPath, True, System.Text.Encoding.Default)
            writer.WriteLine("")
            writer.WriteLine("<New List>")
            For X = 0 To lstDataHold.Items.Count - 1
                writer.WriteLine(lstDataHold.Items(X))
            Next
            writer.Close()
            MsgBox("Thank you! You have successfully unlocked additional vocabulary lists. These lists will now appear when you create any registered activity.")
        Else
            MsgBox("Unrecognized registration code. Please re-enter the registration information exactly as it was sent by the author. Note that the code is case-sensitive.")
            ' Exit Sub only leaves early, since nothing follows the If anyway.
            Exit Sub
        End If

    End Sub
End Class
