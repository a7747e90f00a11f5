''' <summary>
''' Accented letters and signs a foreign language list needs: a click types the letter into the
''' word or definition box of frmCreateList2 that the teacher was typing in.
''' </summary>
Public Class frmAddSymbol

    Private Sub frmAddSymbol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        lblHint.BackColor = Color.Transparent
    End Sub

    Private Sub Symbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSymbol1.Click, btnSymbol2.Click, btnSymbol3.Click, btnSymbol4.Click, btnSymbol5.Click, btnSymbol6.Click, btnSymbol7.Click, btnSymbol8.Click, btnSymbol9.Click, btnSymbol10.Click, btnSymbol11.Click, btnSymbol12.Click, btnSymbol13.Click, btnSymbol14.Click, btnSymbol15.Click, btnSymbol16.Click, btnSymbol17.Click, btnSymbol18.Click, btnSymbol19.Click, btnSymbol20.Click, btnSymbol21.Click, btnSymbol22.Click, btnSymbol23.Click, btnSymbol24.Click, btnSymbol25.Click, btnSymbol26.Click, btnSymbol27.Click, btnSymbol28.Click, btnSymbol29.Click, btnSymbol30.Click, btnSymbol31.Click, btnSymbol32.Click, btnSymbol33.Click, btnSymbol34.Click, btnSymbol35.Click, btnSymbol36.Click, btnSymbol37.Click, btnSymbol38.Click, btnSymbol39.Click, btnSymbol40.Click
        ' A menu click leaves the focus in the box the teacher was typing in.
        Dim Box As TextBox = If(frmCreateList2.ActiveControl Is frmCreateList2.DefBox, frmCreateList2.DefBox, frmCreateList2.WordBox)
        Box.SelectedText = CType(sender, Button).Text
    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Me.Close()
    End Sub
End Class
