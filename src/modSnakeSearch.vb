''' <summary>
''' Builds a word search in which each word zigzags between two neighbouring rows or columns. It
''' writes a per-word answer key into AnswerBox and the finished letter grid into ActivityBox.
''' Placement starts on a square as large as the word count or the longest word, whichever is
''' bigger. It makes up to nine attempts, growing the grid after each failure and, later on,
''' dropping words. Letters committed so far live in TempLetters, so later words may cross earlier
''' ones only on matching letters, and AddToEnd is called before ActivityBox text is appended.
''' </summary>
Module modSnakeSearch
    ''' <summary>
    ''' Module-level loop counters; every grid loop in MakeSnakeSearch reuses them, so each value
    ''' only matters within the loop that sets it.
    ''' </summary>
    Private X, Y, Z As Integer
    ''' <summary>
    ''' G collects one printed row of the activity grid, and H builds a matching layout with a dot
    ''' in place of every filler letter.
    ''' </summary>
    Private G, H As String

    Public Sub MakeSnakeSearch()
        ' Local shape mask read by the placement checks; every cell is set True on each attempt,
        ' so the whole PuzzleSizeX by PuzzleSizeY rectangle is usable.
        Dim WSShape(100, 100) As Boolean
        ' Letters committed during the current attempt; a single space marks a free cell, which is
        ' what the overlap test compares against.
        Dim TempLetters(100, 100) As String
        Dim JustMoved As Boolean
        Dim xMod, yMod As Integer
        Dim MoveX, MoveY As Integer
        Dim Letter As Integer
        ' Cells of the candidate placement for the current word; an empty string means the word
        ' does not use that cell.
        Dim WordTemp(100, 100) As String
        ' Marks start cells already drawn for the current direction, so each random draw lands on
        ' a new start.
        Dim StartTried(100, 100) As Boolean
        ' LLay counts the two direction tries per word; TLay is the direction, with 1 advancing
        ' along X and 2 along Y.
        Dim LLay, TLay As Integer
        Dim AllPlaced As Boolean
        Dim Tries As Integer
        Dim BoxFont As Font
        Dim LetterSize As Integer
        Dim GridFont As Font
        Dim IsSquare As Boolean
        Dim D As Integer
        ' Length of the answer key before this puzzle, so each failed attempt can cut its own key
        ' text back to this point.
        Dim KeyStart As Integer = frmWorksheetForm.AnswerBox.TextLength

        Dim ClearX As Integer
        Dim ClearY, RandomLetter As Integer
        Dim isok As Boolean


        Tries = 1
        Failure = False
        ' The grid starts square with side TotalWords and is widened to the longest word; for
        ' example, 8 words whose longest has 11 letters give an 11 by 11 grid.
        PuzzleSizeX = TotalWords
        PuzzleSizeY = TotalWords

        For Letter = 1 To TotalWords
            If PuzzleSizeX < Len(Word(Letter)) Then PuzzleSizeX = Len(Word(Letter))
            If PuzzleSizeY < Len(Word(Letter)) Then PuzzleSizeY = Len(Word(Letter))
        Next Letter

        JustASquare = True

        ' Tries runs from 1 to 9, so at most nine placement attempts are made before giving up.
        Do While Tries <> 10
            AllPlaced = True
            ' The key grids of a failed attempt are taken out again.
            frmWorksheetForm.AnswerBox.Select(KeyStart, frmWorksheetForm.AnswerBox.TextLength - KeyStart)
            frmWorksheetForm.AnswerBox.SelectedText = ""
            For ClearX = 1 To PuzzleSizeX
                For ClearY = 1 To PuzzleSizeY
                    TempLetters(ClearX, ClearY) = " "
                Next ClearY
            Next ClearX
            For X = 1 To PuzzleSizeX
                For Y = 1 To PuzzleSizeY
                    ' Both the shared mask and the local copy are filled, but only the local one
                    ' is read below.
                    modVariables.WSShape(X, Y) = True
                    WSShape(X, Y) = True
                Next Y
            Next X
            ' WordUsed is cleared at the start of every attempt, before the words are drawn again.
            Array.Clear(WordUsed, 0, WordUsed.Length)
            For Letter = 1 To TotalWords
                ' The placement below reads Word(Wordnumber) after this call.
                GetWordNumber()
                isok = False
                JustMoved = False
                LLay = 1


                Do
                    Array.Clear(StartTried, 0, StartTried.Length)
                    Array.Clear(WordTemp, 0, WordTemp.Length)
                    ' On the second try the other direction is used, so each word is tested both
                    ' along X and along Y before the attempt fails.
                    If LLay = 2 Then
                        If TLay = 1 Then
                            TLay = 2
                        Else
                            TLay = 1
                        End If
                    Else
                        TLay = Int(Rnd() * 2 + 1)
                    End If

                    ' D picks which neighbouring row or column the even-numbered letters step to:
                    ' 1 for the lower index, 2 for the higher.
                    D = Int(Rnd() * 2 + 1)

                    Select TLay
                        Case 1
                            ' These counters only bound the number of draws, (PuzzleSizeX minus
                            ' length) times PuzzleSizeY, which equals the number of distinct
                            ' starts, so every start is tried once; with width 11 and an 11-letter
                            ' word the count is zero and this direction cannot be used.
                            For X = 1 To PuzzleSizeX - Len(Word(Wordnumber))
                                For Y = 1 To PuzzleSizeY
                                    MoveY = Int(Rnd() * PuzzleSizeY + 1)
                                    ' MoveX stays between 1 and PuzzleSizeX minus the length, so
                                    ' the last letter lands at least one column before the right
                                    ' edge.
                                    MoveX = Int(Rnd() * (PuzzleSizeX - Len(Word(Wordnumber))) + 1)
                                    ' Redraws until an untried start comes up; this ends because
                                    ' the outer loops never draw more times than there are starts.
                                    Do While StartTried(MoveX, MoveY) = True
                                        MoveY = Int(Rnd() * PuzzleSizeY + 1)
                                        MoveX = Int(Rnd() * (PuzzleSizeX - Len(Word(Wordnumber))) + 1)
                                    Loop
                                    StartTried(MoveX, MoveY) = True
                                    Select Case D
                                        Case 1
                                            xMod = -1
                                        Case 2
                                            xMod = 1
                                    End Select
                                    ' On the first or last row the step is forced inward, so the
                                    ' even letters stay inside the grid.
                                    If MoveY = 1 Then xMod = 1
                                    If MoveY = PuzzleSizeY Then xMod = -1
                                    For Z = 1 To Len(Word(Wordnumber))
                                        ' Odd letters sit on row MoveY and even letters on the
                                        ' neighbouring row, each one column further along; for
                                        ' example, CAT starting at (3,5) with xMod 1 uses (3,5),
                                        ' (4,6) and (5,5).
                                        If Z Mod 2 = 0 Then
                                            If Not WSShape(MoveX + Z - 1, MoveY + xMod) Then Exit For
                                            ' A cell may be used only when it is free or already
                                            ' holds the same letter, which is how words cross.
                                            If Not TempLetters(MoveX + Z - 1, MoveY + xMod) = " " And Not TempLetters(MoveX + Z - 1, MoveY + xMod) = Mid(Word(Wordnumber), Z, 1) Then Exit For
                                            WordTemp(MoveX + Z - 1, MoveY + xMod) = Mid(Word(Wordnumber), Z, 1)
                                            ' Success is recorded only when the last letter
                                            ' passes, so a word cut short leaves isok False.
                                            If Z = Len(Word(Wordnumber)) Then isok = True
                                        Else
                                            If Not WSShape(MoveX + Z - 1, MoveY) Then Exit For
                                            If Not TempLetters(MoveX + Z - 1, MoveY) = " " And Not TempLetters(MoveX + Z - 1, MoveY) = Mid(Word(Wordnumber), Z, 1) Then Exit For
                                            WordTemp(MoveX + Z - 1, MoveY) = Mid(Word(Wordnumber), Z, 1)
                                            If Z = Len(Word(Wordnumber)) Then isok = True
                                        End If
                                    Next Z
                                    ' A partial placement is wiped so none of its letters are
                                    ' committed.
                                    If Not isok Then Array.Clear(WordTemp, 0, WordTemp.Length)
                                    If isok Then Exit For
                                Next Y
                                If isok Then Exit For
                            Next X
                        Case 2
                            ' The vertical case mirrors the horizontal one with X and Y swapped:
                            ' letters advance along Y, and even letters step one column aside by
                            ' yMod.
                            For Y = 1 To PuzzleSizeY - Len(Word(Wordnumber))
                                For X = 1 To PuzzleSizeX
                                    MoveY = Int(Rnd() * (PuzzleSizeY - Len(Word(Wordnumber))) + 1)
                                    MoveX = Int(Rnd() * PuzzleSizeX + 1)
                                    Do While StartTried(MoveX, MoveY) = True
                                        MoveY = Int(Rnd() * (PuzzleSizeY - Len(Word(Wordnumber))) + 1)
                                        MoveX = Int(Rnd() * PuzzleSizeX + 1)
                                    Loop
                                    StartTried(MoveX, MoveY) = True
                                    Select Case D
                                        Case 1
                                            yMod = -1
                                        Case 2
                                            yMod = 1
                                    End Select
                                    ' In the first or last column the side step is forced inward.
                                    If MoveX = 1 Then yMod = 1
                                    If MoveX = PuzzleSizeX Then yMod = -1
                                    For Z = 1 To Len(Word(Wordnumber))
                                        If Z Mod 2 = 0 Then
                                            If Not WSShape(MoveX + yMod, MoveY + Z - 1) Then Exit For
                                            If Not TempLetters(MoveX + yMod, MoveY + Z - 1) = " " And Not TempLetters(MoveX + yMod, MoveY + Z - 1) = Mid(Word(Wordnumber), Z, 1) Then Exit For
                                            WordTemp(MoveX + yMod, MoveY + Z - 1) = Mid(Word(Wordnumber), Z, 1)
                                            If Z = Len(Word(Wordnumber)) Then isok = True
                                        Else
                                            If Not WSShape(MoveX, MoveY + Z - 1) Then Exit For
                                            If Not TempLetters(MoveX, MoveY + Z - 1) = " " And Not TempLetters(MoveX, MoveY + Z - 1) = Mid(Word(Wordnumber), Z, 1) Then Exit For
                                            WordTemp(MoveX, MoveY + Z - 1) = Mid(Word(Wordnumber), Z, 1)
                                            If Z = Len(Word(Wordnumber)) Then isok = True
                                        End If
                                    Next Z
                                    If Not isok Then Array.Clear(WordTemp, 0, WordTemp.Length)
                                    If isok Then Exit For
                                Next X
                                If isok Then Exit For
                            Next Y
                    End Select
                    If isok Then Exit Do
                    ' Keeps the wait form repainted during long searches.
                    frmPleaseWait.Refresh()
                    LLay = LLay + 1
                Loop While LLay <= 2

                ' A placed word is committed to TempLetters and printed in the answer key as its
                ' own small grid.
                If isok Then
                    With frmWorksheetForm.AnswerBox
                        .SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Underline)
                        .SelectedText = Word(Wordnumber) & ":" & vbLf
                        For Y = 1 To PuzzleSizeY
                            .SelectionFont = New Font("courier new", 8, FontStyle.Regular)
                            For X = 1 To PuzzleSizeX
                                ' Committing here is what makes this word's letters block, or
                                ' share, cells for the words placed after it.
                                If WordTemp(X, Y) <> "" Then TempLetters(X, Y) = WordTemp(X, Y)
                                If Not WSShape(X, Y) Then
                                    .SelectedText = "  "
                                Else
                                    ' This word's cells print in bold and every other cell as an
                                    ' asterisk, so each key grid shows only one word's path.
                                    If WordTemp(X, Y) <> "" Then
                                        .SelectionFont = New Font("courier new", 8, FontStyle.Bold)
                                        .SelectedText = " " & WordTemp(X, Y)
                                        .SelectionFont = New Font("courier new", 8, FontStyle.Regular)
                                    Else
                                        .SelectedText = " *"
                                    End If
                                End If
                            Next X
                            .SelectedText = vbLf
                        Next Y
                        .SelectedText = vbLf & vbLf
                    End With
                Else
                    ' A single word that fits nowhere abandons the whole attempt; the next try
                    ' starts again from empty grids.
                    AllPlaced = False
                    Exit For
                End If
            Next Letter

            If AllPlaced Then Exit Do
            Tries = Tries + 1
            ' From the seventh attempt on, five words are dropped whenever more than ten remain.
            ' Each side grows by ten while below its cap, so a side of 11 grows to 21, 31, 41 and
            ' 51 in X but stops at 41 in Y.
            If Tries > 6 And TotalWords > 10 Then TotalWords = TotalWords - 5
            If PuzzleSizeX < 45 Then PuzzleSizeX = PuzzleSizeX + 10
            If PuzzleSizeY < 35 Then PuzzleSizeY = PuzzleSizeY + 10
        Loop
        ' After nine failures the worksheet and wait forms are closed, Failure is set and the
        ' title form is shown again.
        If Not AllPlaced Then
            MsgBox("Puzzle creation failed. Please try a bigger puzzle size or fewer words.")
            Failure = True
            frmTitle.Visible = True
            frmWorksheetForm.Close()
            frmPleaseWait.Close()
            Exit Sub
        End If

        ' Moves the caret to the end of ActivityBox so the grid is appended after the existing
        ' text.
        AddToEnd()

        If JustASquare Then
            With frmWorksheetForm
                .ActivityBox.SelectionAlignment = Windows.Forms.HorizontalAlignment.Center
                .AnswerBox.SelectionAlignment = Windows.Forms.HorizontalAlignment.Center
            End With
            IsSquare = True
        Else
            With frmWorksheetForm
                .ActivityBox.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
                .AnswerBox.SelectionAlignment = Windows.Forms.HorizontalAlignment.Left
            End With
        End If

        ' Letters shrink as the grid widens, and the Double result is rounded to an Integer; for
        ' example, width 12 gives 17 and width 32 gives 12.
        LetterSize = 20 - PuzzleSizeX / 4
        ' Both the grid and border fonts use the second family of the private font collection,
        ' which must already be loaded.
        GridFont = New Font(pFC.Families(1).Name, LetterSize, FontStyle.Regular)
        frmWorksheetForm.AnswerBox.SelectionFont = New Font("courier new", LetterSize, FontStyle.Regular)

        G = ""
        H = ""

        BoxFont = New Font(pFC.Families(1).Name, LetterSize, FontStyle.Regular)
        frmWorksheetForm.ActivityBox.SelectionFont = BoxFont


        If IsSquare Then
            ' Top border: an end piece, then one piece per column with a bar between columns, then
            ' the closing piece, all in BoxFont.
            frmWorksheetForm.ActivityBox.SelectedText = Chr(149)
            For X = 1 To PuzzleSizeX
                frmWorksheetForm.ActivityBox.SelectedText = Chr(176)
                If X > 1 Then frmWorksheetForm.ActivityBox.SelectedText = "|"
            Next X
            frmWorksheetForm.ActivityBox.SelectedText = Chr(223) & vbLf
        End If
        For Y = 1 To PuzzleSizeY
            If IsSquare Then
                frmWorksheetForm.ActivityBox.SelectionFont = BoxFont
                ' Each row is framed by the side piece in BoxFont, with the font switched to
                ' GridFont for the letters in between.
                frmWorksheetForm.ActivityBox.SelectedText = Chr(134)
            End If
            frmWorksheetForm.ActivityBox.SelectionFont = GridFont
            For X = 1 To PuzzleSizeX
                If WSShape(X, Y) Then
                    If TempLetters(X, Y) = " " Then
                        ' Free cells get a random capital letter: 64 plus a value from 1 to 26
                        ' gives codes 65 to 90, A to Z.
                        RandomLetter = 64 + Int(26 * Rnd() + 1)
                        ' The first column has no separator; later columns are preceded by @ when
                        ' JustASquare is set and by a space otherwise.
                        If X = 1 Then
                            G = G & Chr(RandomLetter)
                        ElseIf JustASquare Then
                            G = G & "@" & Chr(RandomLetter)
                        Else
                            G = G & " " & Chr(RandomLetter)
                        End If
                        ' H keeps the solution layout, with a dot for every filler letter and the
                        ' placed letters as they are.
                        H = H & " ."
                    Else
                        If X = 1 Then
                            G = G & UCase(TempLetters(X, Y))
                        ElseIf JustASquare Then
                            G = G & "@" & UCase(TempLetters(X, Y))
                        Else
                            G = G & " " & UCase(TempLetters(X, Y))
                        End If
                        H = H & " " & UCase(TempLetters(X, Y))
                    End If
                Else
                    ' Cells outside the shape print as blanks, the same width as a lettered cell.
                    If X = 1 Then
                        G = G & " "
                    Else
                        G = G & "  "
                    End If
                    H = H & "  "
                End If
            Next X
            ' G holds one row at a time and is emptied once that row is written.
            frmWorksheetForm.ActivityBox.SelectedText = G
            G = ""
            If IsSquare Then
                frmWorksheetForm.ActivityBox.SelectionFont = BoxFont
                frmWorksheetForm.ActivityBox.SelectedText = Chr(134)
            End If
            frmWorksheetForm.ActivityBox.SelectedText = vbLf
            H = H & vbLf
        Next Y
        If IsSquare Then
            frmWorksheetForm.ActivityBox.SelectionFont = BoxFont
            ' Bottom border, built the same way as the top one.
            frmWorksheetForm.ActivityBox.SelectedText = Chr(182)
            For X = 1 To PuzzleSizeX
                frmWorksheetForm.ActivityBox.SelectedText = Chr(176)
                If X > 1 Then frmWorksheetForm.ActivityBox.SelectedText = "|"
            Next X
            frmWorksheetForm.ActivityBox.SelectedText = Chr(174) & vbLf
        End If

        AddToEnd()

        ' MakeWordBank runs only after the grid is complete and the caret is back at the end of
        ' ActivityBox.
        MakeWordBank()

    End Sub

    ''' <summary>
    ''' Collapses the selection to the end of ActivityBox, so the next SelectedText assignment
    ''' appends text instead of replacing a selection.
    ''' </summary>
    Private Sub AddToEnd()
        With frmWorksheetForm.ActivityBox
            .Select(.Text.Length, 0)
        End With
    End Sub


End Module
