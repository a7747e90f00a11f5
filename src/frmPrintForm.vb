Imports System.Drawing.Printing

''' <summary>
''' Lays out the printed cards on pages, shows them in a print preview and prints them: Flash Cards
''' (11), Memory Game (12), Bulletin Board Signs (13, one a page), Vocabulary BINGO (15, cards and
''' a call sheet) and Class Word Chain (39).
''' </summary>
Public Class frmPrintForm
    ''' <summary>Each card: its large text and its small text.</summary>
    Public Cards As New List(Of String())
    ''' <summary>Each BINGO card: 5 x 5 words, "FREE" in the centre.</summary>
    Public Bingo As New List(Of String(,))
    ''' <summary>The lines of the BINGO call sheet.</summary>
    Public CallSheet As New List(Of String)
    ''' <summary>
    ''' Across and Down give the grid of cards on a page and are set by MakeCards; their product is
    ''' the divisor in PageCount. PageNumber is the page being drawn, shared by PrintPage and
    ''' DrawPage, and is reset by both MakeCards and BeginPrint.
    ''' </summary>
    Private Across, Down, PageNumber As Integer
    ''' <summary>
    ''' PageCount and DrawPage both use this, so changing it keeps the page count and the drawn
    ''' lines in step; for example, 25 words fit on Ceiling(25 / 30) = 1 call-sheet page.
    ''' </summary>
    Private Const CallLines As Integer = 30
    ''' <summary>
    ''' One generator serves every shuffle on the form: the card order and each BINGO card.
    ''' </summary>
    Private ReadOnly Rand As New Random()

    ''' <summary>
    ''' The title form is made visible before this form closes, so the program always has a form on
    ''' screen.
    ''' </summary>
    Private Sub frmPrintForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            frmTitle.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frmPrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenSize(Me)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        For Each B As Button In New Button() {Button2, btnPrint, btnPrevPage, btnNextPage}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        Me.Text = ActivityName & ": Print Preview"
        ' The spinner for the number of BINGO cards appears only for activity 15, the only case
        ' that reads nudCards.
        lblCards.Visible = (ActivityNumber = 15)
        nudCards.Visible = (ActivityNumber = 15)
        PrintDocument1.DocumentName = ActivityName
        ' Signs are printed across the long side of the page.
        PrintDocument1.DefaultPageSettings.Landscape = (ActivityNumber = 13)
        ' Builds the cards once at load; after that, only a change to nudCards rebuilds them.
        MakeCards()
    End Sub

    ''' <summary>Builds the cards of the activity from the chosen words, then the preview.</summary>
    Public Sub MakeCards()
        ' All three lists are cleared, because each rebuild, such as one after nudCards changes,
        ' fills only the list of the current activity.
        Cards.Clear()
        Bingo.Clear()
        CallSheet.Clear()
        Select Case ActivityNumber
            Case 11
                ' Two across and four down give 8 flash cards a page.
                Across = 2 : Down = 4
                For X As Integer = 1 To TotalWords
                    ' A words-only list gives an empty small text, so DrawPage prints the word
                    ' alone in the large font.
                    Cards.Add(New String() {Word(X), If(WordsOnly, "", Definition(X))})
                Next
            Case 12
                ' With 12 cards a page and two cards per word, 25 words make 50 cards, which need
                ' Ceiling(50 / 12) = 5 pages.
                Across = 3 : Down = 4
                For X As Integer = 1 To TotalWords
                    Cards.Add(New String() {Word(X), ""})
                    ' The word card has an empty small text and the definition card has an empty
                    ' large text, and DrawPage chooses the font from whichever text is empty.
                    Cards.Add(New String() {"", Definition(X)})
                Next
                ' The shuffle mixes each word's card with its definition card so that matching
                ' pairs aren't printed side by side.
                Shuffle(Cards)
            Case 13
                Across = 1 : Down = 1
                For X As Integer = 1 To TotalWords
                    ' The definition appears on a sign only when GiveDef is set and the list has
                    ' definitions; otherwise the sign prints the word in the large font.
                    Cards.Add(New String() {Word(X), If(GiveDef And Not WordsOnly, Definition(X), "")})
                Next
            Case 15
                Across = 1 : Down = 1
                For C As Integer = 1 To nudCards.Value
                    Bingo.Add(MakeBingoCard())
                Next
                For X As Integer = 1 To TotalWords
                    CallSheet.Add(If(WordsOnly, Word(X), Word(X) & "  -  " & Definition(X)))
                Next
            Case 39
                Across = 2 : Down = 3
                For X As Integer = 1 To TotalWords
                    ' Reads Word and Definition in their current order, so a shuffle made on
                    ' frmWordChainOptions carries into the print.
                    Cards.Add(frmWordChainOptions.ChainCard(X))
                Next
        End Select
        PageNumber = 0
        ppcCards.StartPage = 0
        ' Restarts the preview at the first page and makes it run the document's print events
        ' again with the rebuilt lists.
        ppcCards.InvalidatePreview()
        ' Str puts a leading space before a positive number, and Trim removes it.
        lblPages.Text = Trim(Str(PageCount())) & " page(s)"
    End Sub

    ''' <summary>
    ''' 24 words in random places around the free centre; no word twice on a card unless the list
    ''' has fewer than 24 words.
    ''' </summary>
    Private Function MakeBingoCard() As String(,)
        ' The grid has 5 x 5 cells, indexed as (column, row); DrawBingoCard reads it in the same
        ' order.
        Dim Grid(4, 4) As String
        Dim Pool As New List(Of String)
        ' Each round adds a freshly shuffled copy of the whole list, but only as many words as are
        ' still missing. With 25 words, one round gives 24 different words. With 10 words, the
        ' rounds add 10, 10 and then 4, so a word can appear up to three times.
        Do While Pool.Count < 24
            Dim Round = Enumerable.Range(1, TotalWords).Select(Function(N) Word(N)).ToList()
            Shuffle(Round)
            Pool.AddRange(Round.Take(24 - Pool.Count))
        Loop
        Dim Next1 As Integer = 0
        For Row As Integer = 0 To 4
            For Col As Integer = 0 To 4
                ' The centre cell is skipped when taking from Pool, so Next1 ends at exactly 24.
                If Row = 2 And Col = 2 Then
                    Grid(Col, Row) = "FREE"
                Else
                    Grid(Col, Row) = Pool(Next1) : Next1 += 1
                End If
            Next
        Next
        Return Grid
    End Function

    Private Sub Shuffle(Of T)(ByVal Items As List(Of T))
        For I As Integer = Items.Count - 1 To 1 Step -1
            Dim J As Integer = Rand.Next(I + 1)
            Dim Hold As T = Items(I) : Items(I) = Items(J) : Items(J) = Hold
        Next
    End Sub

    Public Function PageCount() As Integer
        ' Each BINGO card takes one page, and the call sheet follows it; for example, 3 cards and
        ' 25 words give 3 + 1 = 4 pages. Ceiling returns a Double, which is converted to Integer
        ' on return.
        If ActivityNumber = 15 Then Return Bingo.Count + Math.Ceiling(CallSheet.Count / CallLines)
        ' For example, 25 flash cards at 8 a page need Ceiling(25 / 8) = 4 pages.
        Return Math.Ceiling(Cards.Count / (Across * Down))
    End Function

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Each print run, including the one the preview makes, starts from the first page.
        PageNumber = 0
    End Sub

    ''' <summary>
    ''' Each page is drawn on a 150 dpi picture that is then printed: libgdiplus misplaces and
    ''' misscales text drawn straight onto a printer page, but not a picture.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' MarginBounds is measured in hundredths of an inch, so multiplying by 1.5 gives pixels at
        ' 150 dpi; a margin 650 wide becomes 975 pixels.
        Using Page As New Bitmap(CInt(e.MarginBounds.Width * 1.5), CInt(e.MarginBounds.Height * 1.5))
            ' Setting the resolution makes G.DpiX 150, so DrawPage takes U = 1.5 pixels per
            ' hundredth of an inch.
            Page.SetResolution(150, 150)
            Using G As Graphics = Graphics.FromImage(Page)
                G.Clear(Color.White)
                DrawPage(G, New Rectangle(0, 0, Page.Width, Page.Height))
            End Using
            ' The picture is scaled back into the margin area, so the page keeps its printed size
            ' whatever its pixel size.
            e.Graphics.DrawImage(Page, e.MarginBounds)
        End Using
        PageNumber += 1
        ' HasMorePages turns false once the page just drawn was the last one PageCount allows.
        e.HasMorePages = PageNumber < PageCount()
    End Sub

    ''' <summary>Draws page PageNumber into the area; U is a hundredth of an inch.</summary>
    Private Sub DrawPage(ByVal G As Graphics, ByVal Area As Rectangle)
        Dim U As Single = G.DpiX / 100
        Dim Centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        If ActivityNumber = 15 Then
            ' Pages below Bingo.Count are cards, and the pages after them hold the call sheet.
            If PageNumber < Bingo.Count Then
                DrawBingoCard(G, Area, Bingo(PageNumber), U, Centre)
            Else
                ' This is the first call line on this page; with 3 cards, page 4 (counting from 0)
                ' starts at line (4 − 3) × 30 = 30.
                Dim First As Integer = (PageNumber - Bingo.Count) * CallLines
                Using Head As New Font(PreferredFont, 16, FontStyle.Bold), Body As New Font(PreferredFont, 11)
                    G.DrawString(ActivityName & ": Teacher Call Sheet", Head, Brushes.Black, Area.Left, Area.Top)
                    ' Min stops the last page at the final line instead of running past the list.
                    For L As Integer = First To Math.Min(First + CallLines, CallSheet.Count) - 1
                        ' The lines begin 40 hundredths of an inch below the heading's top, and
                        ' each line is 26 hundredths tall.
                        G.DrawString("[  ]  " & CallSheet(L), Body, Brushes.Black, New RectangleF(Area.Left, Area.Top + (40 + (L - First) * 26) * U, Area.Width, 26 * U))
                    Next
                End Using
            End If
        Else
            Dim W As Single = Area.Width / Across, H As Single = Area.Height / Down
            ' Signs use 72-point and 24-point fonts; every other card uses 20 and 11.
            Using Cut As New Pen(Color.Gray) With {.DashStyle = Drawing2D.DashStyle.Dash}, Big As New Font(PreferredFont, If(ActivityNumber = 13, 72, 20), FontStyle.Bold), Small As New Font(PreferredFont, If(ActivityNumber = 13, 24, 11))
                For N As Integer = 0 To Across * Down - 1
                    ' For example, the first card on page 1 of the flash cards, with 8 a page, is
                    ' Index 8.
                    Dim Index As Integer = PageNumber * Across * Down + N
                    ' The last page may be only partly filled, so drawing stops at the end of the
                    ' list.
                    If Index >= Cards.Count Then Exit For
                    ' N Mod Across gives the column and N \ Across the row; with 3 across, N = 4
                    ' is column 1, row 1. The 1-pixel shrink keeps the right and bottom edges
                    ' inside the cell.
                    Dim Box As New RectangleF(Area.Left + (N Mod Across) * W, Area.Top + (N \ Across) * H, W - 1, H - 1)
                    G.DrawRectangle(Cut, Box.X, Box.Y, Box.Width, Box.Height)
                    ' The text stays 8 hundredths of an inch inside the dashed cut line.
                    Dim Inner As RectangleF = RectangleF.Inflate(Box, -8 * U, -8 * U)
                    ' An empty small text means the large text is centred alone, an empty large
                    ' text means the small text is centred alone, and when both texts exist each
                    ' takes half the height.
                    If Cards(Index)(1) = "" Then
                        G.DrawString(Cards(Index)(0), Big, Brushes.Black, Inner, Centre)
                    ElseIf Cards(Index)(0) = "" Then
                        G.DrawString(Cards(Index)(1), Small, Brushes.Black, Inner, Centre)
                    Else
                        G.DrawString(Cards(Index)(0), Big, Brushes.Black, New RectangleF(Inner.X, Inner.Y, Inner.Width, Inner.Height / 2), Centre)
                        G.DrawString(Cards(Index)(1), Small, Brushes.Black, New RectangleF(Inner.X, Inner.Y + Inner.Height / 2, Inner.Width, Inner.Height / 2), Centre)
                    End If
                Next
            End Using
        End If
    End Sub

    Private Sub DrawBingoCard(ByVal G As Graphics, ByVal Area As Rectangle, ByVal Grid As String(,), ByVal U As Single, ByVal Centre As StringFormat)
        ' Cells are square, sized to the smaller of the width and the height left after 80
        ' hundredths of an inch for the heading row.
        Dim Cell As Single = Math.Min(Area.Width - 1, Area.Height - 80 * U) / 5
        ' The grid is centred across the page.
        Dim Left As Single = Area.Left + (Area.Width - Cell * 5) / 2
        Using Head As New Font(PreferredFont, 40, FontStyle.Bold), Body As New Font(PreferredFont, 12, FontStyle.Bold)
            For Col As Integer = 0 To 4
                ' Each column gets one letter of "BINGO" in a band 70 hundredths of an inch high
                ' above the grid.
                G.DrawString("BINGO".Substring(Col, 1), Head, Brushes.Black, New RectangleF(Left + Col * Cell, Area.Top, Cell, 70 * U), Centre)
                For Row As Integer = 0 To 4
                    Dim Box As New RectangleF(Left + Col * Cell, Area.Top + 80 * U + Row * Cell, Cell, Cell)
                    G.DrawRectangle(Pens.Black, Box.X, Box.Y, Box.Width, Box.Height)
                    G.DrawString(Grid(Col, Row), Body, Brushes.Black, RectangleF.Inflate(Box, -4 * U, -4 * U), Centre)
                Next
            Next
        End Using
    End Sub

    Private Sub nudCards_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCards.ValueChanged
        ' Rebuilds only once the form is shown; while the form loads, the Load handler builds the
        ' cards itself.
        If Me.Visible Then MakeCards()
    End Sub

    Private Sub btnPrevPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPage.Click
        ' The preview moves back two pages at a time and stops at page 0.
        ppcCards.StartPage = Math.Max(0, ppcCards.StartPage - 2)
    End Sub

    Private Sub btnNextPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPage.Click
        ' The preview moves forward only while a page exists at StartPage + 2; with 4 pages it
        ' goes from 0 to 2 and stops there.
        If ppcCards.StartPage + 2 < PageCount() Then ppcCards.StartPage += 2
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Cancelling the print dialog prints nothing.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Mono's preview leaves its own print controller on the document, which prints nowhere.
        PrintDocument1.PrintController = New StandardPrintController()
        ' Print raises BeginPrint, which resets PageNumber, and then PrintPage once for each page.
        PrintDocument1.Print()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Going back returns to the form that led here for this activity.
        Select Case ActivityNumber
            Case 13 : frmCardPreview.Visible = True
            Case 39 : frmWordChainOptions.Visible = True
            Case Else : frmChooseWords.Visible = True
        End Select
        Me.Close()
    End Sub
End Class
