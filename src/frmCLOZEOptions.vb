Public Class frmCLOZEOptions

    Private Sub frmCLOZEOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        Button1.Image = My.Resources.NBButton
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Image = My.Resources.NBButton
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Cursor = Cursors.Hand
        Button2.Cursor = Cursors.Hand
        If WordsOnly = True Then CheckBox1.Visible = False
        ' Matches CheckBox1's initial checked state; a words-only list has no definitions to give.
        GiveDef = Not WordsOnly
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' No button starts checked, so ClozeStyle is set here only after the teacher picks one.
        If RB1.Checked = False And RB2.Checked = False And RB3.Checked = False And RB4.Checked = False Then
            MsgBox("You must make one choice before continuing...")
            Exit Sub
        End If
        frmFormatHeadings.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Redraws Label1 for the current ClozeStyle. A value outside 1 to 4 leaves every letter shown.
    ''' </summary>
    Private Sub UpdateExample()
        Dim Sample As String = "EXAMPLE"
        Dim NewSample As String
        Dim ct As Integer

        ' Creates example based on variable Clozestyle.
        ' If Clozestyle=1, App displays first letter plus the
        ' rest of the letters as blanks. If Clozestyle=2, App
        ' displays first two letters plus the rest of the letters
        ' as blanks.  If Clozestyle=3, App displays first letter and last
        ' with the rest of the letters as blank.  If Clozestyle=4, App displays
        ' every other letter and fills in the rest with blanks.

        Select Case ClozeStyle
            Case 1
                If Len(Sample) > 1 Then
                    For ct = 2 To Len(Sample)
                        ' Replaces letter with "_".
                        Mid(Sample, ct, 1) = "_"
                    Next ct
                End If
            Case 2
                If Len(Sample) > 2 Then
                    For ct = 3 To Len(Sample)
                        ' Replaces letter with "_".
                        Mid(Sample, ct, 1) = "_"
                    Next ct
                End If
            Case 3
                ' Needs at least three letters so that a middle exists: EXAMPLE becomes E_____E.
                If Len(Sample) > 2 Then
                    ' Replaces all but the first and last letters with "_".
                    For ct = 2 To Len(Sample) - 1
                        Mid(Sample, ct, 1) = "_"
                    Next ct
                End If
            Case 4
                ' Hides every other letter.
                For ct = 1 To Len(Sample)
                    ' Positions are 1-based, so the even ones are hidden: EXAMPLE becomes E_A_P_E.
                    If ct Mod 2 = 0 Then
                        Mid(Sample, ct, 1) = "_"
                    End If
                Next ct
        End Select

        ' Rebuilds the letters with spaces between them.
        NewSample = ""
        For ct = 1 To Len(Sample)
            ' Each letter gets a trailing space so the blanks stay apart: E_____E becomes "E _ _ _
            ' _ _ E ".
            NewSample = NewSample & Mid(Sample, ct, 1) & " "
        Next ct

        ' Update the example label.
        Label1.Text = NewSample
    End Sub

    ''' <summary>
    ''' Also raised when this button is unchecked. ClozeStyle then keeps the value set by the newly
    ''' checked button, so the extra redraw shows the current style.
    ''' </summary>
    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        If RB1.Checked = True Then ClozeStyle = 1
        UpdateExample()
    End Sub

    Private Sub RB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB2.CheckedChanged
        If RB2.Checked = True Then ClozeStyle = 2
        UpdateExample()
    End Sub

    Private Sub RB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB3.CheckedChanged
        If RB3.Checked = True Then ClozeStyle = 3
        UpdateExample()
    End Sub

    Private Sub RB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB4.CheckedChanged
        If RB4.Checked = True Then ClozeStyle = 4
        UpdateExample()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GiveDef = True
        Else
            GiveDef = False
        End If
    End Sub
End Class
