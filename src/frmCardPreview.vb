''' <summary>
''' Bulletin Board Signs: shows each chosen word as a large sign, with its definition if the teacher
''' wants it and the list has definitions, then goes on to print one sign a page.
''' </summary>
Public Class frmCardPreview
    ''' <summary>
    ''' The 1-based index into the shared Word and Definition arrays of the sign on screen. ShowSign
    ''' disables the arrow that would take it below 1 or past TotalWords.
    ''' </summary>
    Private Shown As Integer = 1

    Private Sub frmCardPreview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmCardPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        For Each B As Button In New Button() {Button1, Button2, btnPrevSign, btnNextSign}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        lblLabel2.BackColor = Color.Transparent
        chkDef.BackColor = Color.Transparent
        ' The box is unchecked before it is locked, so ShowSign shows blank definitions and
        ' Button1 passes GiveDef as False.
        If WordsOnly Then
            chkDef.Checked = False
            chkDef.Enabled = False
        End If
        ShowSign()
    End Sub

    Private Sub ShowSign()
        lblSign.Text = Word(Shown)
        lblDef.Text = If(chkDef.Checked, Definition(Shown), "")
        ' Trim removes the leading space that Str gives a positive number, so the label reads
        ' "Sign 3 of 10" rather than "Sign  3 of  10".
        lblCount.Text = "Sign " & Trim(Str(Shown)) & " of " & Trim(Str(TotalWords))
        btnPrevSign.Enabled = Shown > 1
        btnNextSign.Enabled = Shown < TotalWords
    End Sub

    Private Sub btnPrevSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevSign.Click
        Shown -= 1
        ShowSign()
    End Sub

    Private Sub btnNextSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSign.Click
        Shown += 1
        ShowSign()
    End Sub

    Private Sub chkDef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDef.CheckedChanged
        ' Redraws only while the form is visible; the first sign is drawn by the ShowSign call at
        ' the end of Load.
        If Me.Visible Then ShowSign()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmChooseWords.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GiveDef carries the check box's state on to frmPrintForm, which is shown next.
        GiveDef = chkDef.Checked
        frmPrintForm.Visible = True
        Me.Close()
    End Sub
End Class
