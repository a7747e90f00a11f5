''' <summary>
''' Class Word Chain: the "I have ... Who has ...?" cards, in the order they will be printed.
''' </summary>
Public Class frmWordChainOptions

    ''' <summary>
    ''' Card N names word N and asks for the word of the next definition; the last card asks for
    ''' the first word, so the chain closes.
    ''' </summary>
    Public Shared Function ChainCard(ByVal N As Integer) As String()
        Dim NextWord As Integer = If(N = TotalWords, 1, N + 1)
        Return New String() {"I have " & Word(N) & ".", "Who has the word that means: " & Definition(NextWord) & "?"}
    End Function

    Private Sub frmWordChainOptions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmWordChainOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        chkShuffle.BackColor = Color.Transparent
        ShowChain()
    End Sub

    Private Sub ShowChain()
        lstChain.Items.Clear()
        For X As Integer = 1 To TotalWords
            lstChain.Items.Add(Trim(Str(X)) & ")  " & String.Join("  ", ChainCard(X)))
        Next
    End Sub

    ''' <summary>Mixes the chosen words, each with its definition, into a new order.</summary>
    Private Sub chkShuffle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShuffle.CheckedChanged
        If Not chkShuffle.Checked Then Exit Sub
        Dim Rand As New Random()
        For X As Integer = TotalWords To 2 Step -1
            Dim Y As Integer = Rand.Next(1, X + 1)
            Dim HoldWord As String = Word(X), HoldDef As String = Definition(X)
            Word(X) = Word(Y) : Definition(X) = Definition(Y)
            Word(Y) = HoldWord : Definition(Y) = HoldDef
        Next
        ShowChain()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmPrintForm.Visible = True
        Me.Close()
    End Sub
End Class
