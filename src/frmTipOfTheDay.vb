''' <summary>
''' Shows tip TipNumber from data\tips.dat (one tip a line), wrapping past the last tip, and
''' stores the number of the next tip in ams.dat line 8. The box turns the tips at start on or off
''' in ams.dat line 7.
''' </summary>
Public Class frmTipOfTheDay
    Private Tips() As String

    Private Sub frmTipOfTheDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        chkShowTips.BackColor = Color.Transparent
        Tips = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\data\tips.dat", System.Text.Encoding.Default).Where(Function(T) Trim(T) <> "").ToArray()
        chkShowTips.Checked = TipsOn
        ShowTip()
    End Sub

    Private Sub ShowTip()
        If TipNumber < 1 Or TipNumber > Tips.Length Then TipNumber = 1
        lblHeading.Text = "Tip " & Trim(Str(TipNumber)) & " of " & Trim(Str(Tips.Length))
        lblTip.Text = Tips(TipNumber - 1)
        ' The next start shows the tip after this one.
        ChangeDatFile(8, Trim(Str(TipNumber + 1)))
    End Sub

    Private Sub btnNextTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextTip.Click
        TipNumber += 1
        ShowTip()
    End Sub

    Private Sub chkShowTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowTips.CheckedChanged
        If chkShowTips.Checked = TipsOn Then Exit Sub
        TipsOn = chkShowTips.Checked
        ChangeDatFile(7, If(TipsOn, "tips on", "tips off"))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
