''' <summary>
''' For a list tagged with a language (such as [S]): which column the worksheet uses as the words.
''' Keeping LangHold swaps the columns in frmChooseList.GetWords; "E" leaves them as stored.
''' </summary>
Public Class frmLangChoose

    Private Sub frmLangChoose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        lblQuestion.BackColor = Color.Transparent
        rbFirst.BackColor = Color.Transparent
        rbSecond.BackColor = Color.Transparent
        ' The language is named from flcodelist.dat: a code line, a name line, and a third line.
        Dim Codes() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\data\flcodelist.dat")
        For N As Integer = 0 To Codes.Length - 2 Step 3
            If Codes(N) = LangHold Then lblQuestion.Text = "This is a " & Codes(N + 1) & " list. Which should the worksheet use as the words?"
        Next
        ' The first pair of the list shows which column holds what.
        With frmChooseList.lstTempHold.Items
            For Y As Integer = 0 To .Count - 4
                If .Item(Y) = "<New List>" And .Item(Y + 1) = ListName Then
                    rbFirst.Text = "Words like """ & .Item(Y + 2) & """, meaning """ & .Item(Y + 3) & """"
                    rbSecond.Text = "Words like """ & .Item(Y + 3) & """, meaning """ & .Item(Y + 2) & """"
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbFirst.Checked Then LangHold = "E"
        Me.Close()
    End Sub
End Class
