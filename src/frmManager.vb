''' <summary>
''' The list manager: create, edit or delete a list, and the options that ams.dat holds (worksheet
''' font on line 4, clip art on lines 5 and 6, tips on line 7).
''' </summary>
Public Class frmManager
    ''' <summary>
    ''' True while Load fills in the options, so the change events this raises do not write ams.dat
    ''' back.
    ''' </summary>
    Private Loading As Boolean

    Private Sub frmManager_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        For Each B As Button In New Button() {Button2, btnNewList, btnEditList, btnDeleteList}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        lblLabel2.BackColor = Color.Transparent

        ' The options show what ams.dat holds now.
        Loading = True
        Dim Dat() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\data\ams.dat", System.Text.Encoding.Default)
        For Each Family As FontFamily In FontFamily.Families
            cmbFont.Items.Add(Family.Name)
        Next
        ' A font named in ams.dat but not installed is put at the top, so the current setting
        ' still shows.
        If Not cmbFont.Items.Contains(Dat(3)) Then cmbFont.Items.Insert(0, Dat(3))
        cmbFont.Text = Dat(3)
        chkClipArt.Checked = (Dat(4) = "AutoClipArt")
        rbOwnArt.Checked = (LCase(Dat(5)) <> "default")
        chkTips.Checked = (LCase(Dat(6)) = "tips on")
        Loading = False
    End Sub

    Private Sub btnNewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewList.Click
        ' Unlike Edit and Delete, New List leaves this form open beneath frmCreateList1.
        frmCreateList1.Visible = True
    End Sub

    Private Sub btnEditList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditList.Click
        ' The shared WhereFrom is the only difference between the Edit and Delete paths into
        ' frmChooseList2.
        WhereFrom = "Edit"
        frmChooseList2.Visible = True
        Me.Close()
    End Sub

    Private Sub btnDeleteList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteList.Click
        WhereFrom = "Delete"
        frmChooseList2.Visible = True
        Me.Close()
    End Sub

    Private Sub cmbFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFont.SelectedIndexChanged
        If Not Loading Then ChangeDatFile(4, cmbFont.Text)
    End Sub

    Private Sub chkClipArt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClipArt.CheckedChanged
        If Not Loading Then ChangeDatFile(5, If(chkClipArt.Checked, "AutoClipArt", "NoClipArt"))
    End Sub

    Private Sub rbOwnArt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOwnArt.CheckedChanged
        If Not Loading Then ChangeDatFile(6, If(rbOwnArt.Checked, "autoclipart", "default"))
    End Sub

    Private Sub chkTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTips.CheckedChanged
        If Not Loading Then ChangeDatFile(7, If(chkTips.Checked, "tips on", "tips off"))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmTitle.Visible = True
        Me.Close()
    End Sub
End Class
