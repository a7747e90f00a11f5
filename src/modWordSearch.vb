''' <summary>
''' Builds a word-search puzzle by placing each listed word at random in a grid limited to the cells
''' WSShape marks as usable, then writes the grid to the worksheet form. MakeWordSearch makes up to
''' 2499 full layout attempts, and a failed word abandons the whole attempt; for a plain square the
''' grid grows by one cell each way every 50 failures. PuzzleGrid holds the placed letters, with a
''' space meaning empty, and LegalMove mirrors the shape. Once every word fits, the remaining legal
''' cells get random capital letters in ActivityBox, and AnswerBox gets a key showing dots for the
''' filler. AddToEnd puts the ActivityBox caret at the end, so each SelectedText assignment appends,
''' and MakeWordBank runs last.
''' </summary>
Module modWordSearch

    ''' <summary>
    ''' Module-level counters shared by the search, placement and drawing loops; every loop sets
    ''' them afresh, so no value carries meaning between loops.
    ''' </summary>
    Dim X, Y, Z As Integer
    ''' <summary>
    ''' G collects the text of one puzzle row until it is written to ActivityBox; H collects the
    ''' whole answer key and is written once at the end.
    ''' </summary>
    Dim G, H As String

    Sub MakeWordSearch()

        ' Indices run up to 100 and index 0 is never used, so PuzzleSizeX and PuzzleSizeY,
        ' including the growth below, must stay within 100.
        Dim PuzzleGrid(100, 100) As String
        Dim LegalMove(100, 100) As Boolean
        Dim DirectionUsed(4) As Boolean
        Dim Dir, StartX, StartY, Directions As Integer
        Dim Letter As Integer
        Dim ColumnTried(100), RowTried(100) As Boolean
        Dim LWord As Integer
        Dim Failure As Boolean
        Dim TryCounter As Integer
        Dim Def As Font
        Dim Illegal As Boolean
        Dim Group As Integer
        Dim UseBox As Boolean
        Dim WordStartX, WordStartY, WhichDirection As Integer


        TryCounter = 1

        ' Attempts are numbered from 1, so at most 2499 layouts are tried before giving up.
        While TryCounter <> 2500

            Failure = False

            ' A space marks a free cell; the fit checks below accept a cell only if it holds a
            ' space or the same letter.
            For ClearX As Integer = 1 To PuzzleSizeX

                For ClearY As Integer = 1 To PuzzleSizeY

                    PuzzleGrid(ClearX, ClearY) = " "

                Next

            Next

            ' The shape mask is rebuilt on every attempt because PuzzleSizeX and PuzzleSizeY may
            ' have grown since the last one.
            For X = 1 To PuzzleSizeX

                For Y = 1 To PuzzleSizeY

                    If WSShape(X, Y) = True Then

                        LegalMove(X, Y) = True

                    Else

                        LegalMove(X, Y) = False

                    End If


                Next

            Next

            ' Cleared once per attempt, before the word loop, so nothing stored in it during a
            ' failed attempt carries into the next.
            Array.Clear(WordUsed, 0, WordUsed.Length)

            For LWord = 1 To TotalWords

                ' The word to place is then read as Word(Wordnumber) throughout this loop.
                GetWordNumber()

                Array.Clear(ColumnTried, 0, ColumnTried.Length)

                Array.Clear(RowTried, 0, RowTried.Length)

                Array.Clear(DirectionUsed, 0, DirectionUsed.Length)

                Dim Done As Boolean

                Done = False

                Illegal = False

                ' Easy mode allows only direction 1 (across) and 2 (down); otherwise direction 3
                ' (diagonal down-right) is added.
                If MakeEasy = True Then

                    Directions = 2

                Else

                    Directions = 3

                End If


                ' Each pass tries one not-yet-tried direction in random order, so every allowed
                ' direction is tried at most once per word.
                For Group = 1 To Directions


                    If MakeEasy = True Then
                        ' Int(2 * Rnd() + 1) gives 1 or 2, and the 3 version gives 1 to 3; the
                        ' first draw jumps past the redraw label.
                        Dir = CInt(Int((2 - 1 + 1) * Rnd() + 1))
                        GoTo Calculate1
                    Else
                        Dir = CInt(Int((3 - 1 + 1) * Rnd() + 1))
                        GoTo Calculate1
                    End If
Calculate0:
                    If MakeEasy = True Then
                        Dir = CInt(Int((2 - 1 + 1) * Rnd() + 1))
                    Else
                        Dir = CInt(Int((3 - 1 + 1) * Rnd() + 1))
                    End If
Calculate1:

                    ' Redraws until an untried direction comes up; this ends because the Group
                    ' loop never runs more passes than there are directions.
                    If DirectionUsed(Dir) = True Then

                        GoTo Calculate0

                    End If

                    DirectionUsed(Dir) = True

                    Select Case Dir
                            'DOES THE WORD FIT PUZZLE HORIZONTALLY

                        Case 1

                            ' The outer loop visits every row once in random order, and the inner
                            ' loop visits every allowed start column once per row.
                            Array.Clear(RowTried, 0, RowTried.Length)
                            For Y = 1 To PuzzleSizeY

                                Array.Clear(ColumnTried, 0, ColumnTried.Length)
                                StartY = CInt(Int(PuzzleSizeY * Rnd() + 1))

                                ' Rejection sampling over RowTried; the loop runs once per row, so
                                ' an untried row always remains when a draw is made.
                                Do Until RowTried(StartY) = False
                                    StartY = CInt(Int(PuzzleSizeY * Rnd() + 1))
                                Loop

                                RowTried(StartY) = True

                                ' Start columns run from 1 to PuzzleSizeX minus the word length;
                                ' with a width of 12 and a five-letter word, StartX is 1 to 7 and
                                ' the word spans StartX to StartX + 4.
                                For X = 1 To PuzzleSizeX - Len(Word(Wordnumber))

                                    StartX = CInt(Int((PuzzleSizeX - Len(Word(Wordnumber))) * Rnd() + 1))

                                    Do Until ColumnTried(StartX) = False
                                        StartX = CInt(Int((PuzzleSizeX - Len(Word(Wordnumber))) * Rnd() + 1))
                                    Loop

                                    ColumnTried(StartX) = True

                                    For Z = 0 To Len(Word(Wordnumber)) - 1

                                        ' A letter may not land outside the shape, and may land on
                                        ' a filled cell only when that cell already holds the same
                                        ' letter, which lets words cross.
                                        If LegalMove(StartX + Z, StartY) = False Then
                                            Illegal = True
                                            Exit For
                                        End If

                                        If PuzzleGrid(StartX + Z, StartY) <> " " Then

                                            If PuzzleGrid(StartX + Z, StartY) <> Mid(Word(Wordnumber), Z + 1, 1) Then

                                                Illegal = True
                                                Exit For

                                            End If

                                        End If

                                    Next

                                    ' Reset after each rejected start so the next candidate is
                                    ' judged on its own.
                                    If Illegal = False Then
                                        Done = True
                                        WordStartY = StartY
                                        WordStartX = StartX
                                        WhichDirection = Dir
                                        Exit For
                                    Else

                                        Illegal = False

                                    End If

                                Next

                                ' Leaves the row loop once a spot is found; the Group loop then
                                ' stops too.
                                If Done = True Then
                                    Exit For
                                Else
                                    Illegal = False
                                End If

                            Next

                            'DOES THE WORD FIT PUZZLE VERTICALLY

                        Case 2

                            ' Here StartY holds the column and StartX the starting row, so they
                            ' index ColumnTried and RowTried.
                            Array.Clear(ColumnTried, 0, ColumnTried.Length)
                            ' Same search as across, with rows and columns swapped; the start row
                            ' is limited by the word length instead of the column.
                            For X = 1 To PuzzleSizeX

                                Array.Clear(RowTried, 0, RowTried.Length)
                                StartY = CInt(Int(PuzzleSizeX * Rnd() + 1))

                                Do Until ColumnTried(StartY) = False
                                    StartY = CInt(Int(PuzzleSizeX * Rnd() + 1))
                                Loop

                                ColumnTried(StartY) = True

                                For Y = 1 To PuzzleSizeY - Len(Word(Wordnumber))

                                    StartX = CInt(Int((PuzzleSizeY - Len(Word(Wordnumber))) * Rnd() + 1))

                                    Do Until RowTried(StartX) = False
                                        StartX = CInt(Int((PuzzleSizeY - Len(Word(Wordnumber))) * Rnd() + 1))
                                    Loop

                                    RowTried(StartX) = True

                                    For Z = 0 To Len(Word(Wordnumber)) - 1

                                        If LegalMove(StartY, StartX + Z) = False Then
                                            Illegal = True
                                            Exit For
                                        End If

                                        If PuzzleGrid(StartY, StartX + Z) <> " " Then

                                            If PuzzleGrid(StartY, StartX + Z) <> Mid(Word(Wordnumber), Z + 1, 1) Then

                                                Illegal = True
                                                Exit For
                                            End If

                                        End If

                                    Next

                                    If Illegal = False Then
                                        Done = True
                                        ' Swapped back so WordStartX is the column and WordStartY
                                        ' the starting row, matching the placement code.
                                        WordStartX = StartY
                                        WordStartY = StartX
                                        WhichDirection = Dir
                                        Exit For
                                    Else

                                        Illegal = False

                                    End If

                                Next
                                If Done = True Then
                                    Exit For
                                Else
                                    Illegal = False
                                End If

                            Next

                            'DOES THE WORD FIT DIAGONALLY

                        Case 3

                            Array.Clear(RowTried, 0, RowTried.Length)
                            ' Both start coordinates are limited by the word length because the
                            ' word steps one column right and one row down per letter.
                            For Y = 1 To PuzzleSizeY - Len(Word(Wordnumber))

                                Array.Clear(ColumnTried, 0, ColumnTried.Length)
                                StartY = CInt(Int((PuzzleSizeY - Len(Word(Wordnumber))) * Rnd() + 1))

                                Do Until RowTried(StartY) = False
                                    StartY = CInt(Int((PuzzleSizeY - Len(Word(Wordnumber))) * Rnd() + 1))
                                Loop

                                RowTried(StartY) = True

                                For X = 1 To PuzzleSizeX - Len(Word(Wordnumber))

                                    StartX = CInt(Int((PuzzleSizeX - Len(Word(Wordnumber))) * Rnd() + 1))

                                    Do Until ColumnTried(StartX) = False
                                        StartX = CInt(Int((PuzzleSizeX - Len(Word(Wordnumber))) * Rnd() + 1))
                                    Loop

                                    ColumnTried(StartX) = True

                                    For Z = 0 To Len(Word(Wordnumber)) - 1

                                        ' Cell (StartX + Z, StartY + Z) is the Z-th letter along
                                        ' the diagonal, and the same shape and crossing rules
                                        ' apply.
                                        If LegalMove(StartX + Z, StartY + Z) = False Then
                                            Illegal = True
                                            Exit For
                                        End If

                                        If PuzzleGrid(StartX + Z, StartY + Z) <> " " Then

                                            If PuzzleGrid(StartX + Z, StartY + Z) <> Mid(Word(Wordnumber), Z + 1, 1) Then

                                                Illegal = True
                                                Exit For
                                            End If
                                        End If
                                    Next

                                    If Illegal = False Then
                                        Done = True
                                        WordStartY = StartY
                                        WordStartX = StartX
                                        WhichDirection = Dir
                                        Exit For
                                    Else

                                        Illegal = False

                                    End If

                                Next

                                If Done = True Then
                                    Exit For
                                Else
                                    Illegal = False
                                End If

                            Next

                            'END CASE
                    End Select


                    If Done = True Then

                        Exit For

                    End If

                Next

                ' No direction fit this word, so the attempt is abandoned and Exit For leaves the
                ' word loop with the grid only partly filled.
                If Done = False Then

                    Failure = True
                    Exit For

                End If

                ' WhichDirection and the start cell are read only after Done is True, when they
                ' have just been set for this word.
                Select Case WhichDirection

                        'PUT IN WORD HORIZONTALLY
                    Case 1

                        ' Mid is 1-based, so Z runs from 1 and the grid offset is Z - 1.
                        For Z = 1 To Len(Word(Wordnumber))

                            PuzzleGrid(WordStartX + Z - 1, WordStartY) = Mid(Word(Wordnumber), Z, 1)

                        Next
                        'PUT IN WORD VERTICALLY

                    Case 2

                        For Z = 1 To Len(Word(Wordnumber))

                            PuzzleGrid(WordStartX, WordStartY + Z - 1) = Mid(Word(Wordnumber), Z, 1)

                        Next
                        'PUT IN WORD DIAGONALLY

                    Case 3

                        For Z = 1 To Len(Word(Wordnumber))

                            PuzzleGrid(WordStartX + Z - 1, WordStartY + Z - 1) = Mid(Word(Wordnumber), Z, 1)

                        Next
                        'END CASE

                End Select


            Next

            ' Every word was placed, so the grid is kept and the retry loop ends.
            If Failure = False Then

                Exit While

            Else

                TryCounter = TryCounter + 1
                ' Only plain squares grow: after 49 failures the counter reaches 50 and both sides
                ' gain one cell, and again at 100 and so on.
                If JustASquare = True And TryCounter Mod 50 = 0 Then
                    PuzzleSizeX = PuzzleSizeX + 1
                    PuzzleSizeY = PuzzleSizeY + 1
                End If

            End If

        End While

        ' All attempts failed, so the forms are put back and nothing is drawn.
        If Failure = True Then

            MsgBox("Puzzle creation failed. Please try with another list, a different puzzle shape, or fewer words.")
            frmTitle.Visible = True
            frmWorksheetForm.Close()
            frmPleaseWait.Close()
            Exit Sub

        End If

        ' Moves the caret to the end of ActivityBox so the alignment below applies to the text
        ' added next.
        AddToEnd()

        If JustASquare Then
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
            frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
            UseBox = True
        Else
            frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Left
            frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Left
        End If

        Dim ltrSmall As Integer

        ' Larger grids get smaller text; a width of 10 gives 20 - 2.5 = 17.5, which CInt rounds to
        ' the even value 18.
        ltrSmall = CInt(20 - (PuzzleSizeX / 4))

        Def = New Font(pFC.Families(1).Name, ltrSmall)

        ' A fixed-width font keeps the two-character cells of the answer key in columns.
        frmWorksheetForm.AnswerBox.SelectionFont = New Font("courier new", ltrSmall)

        G = ""
        H = ""
        Dim BoxFont As Font

        BoxFont = New Font(pFC.Families(1).Name, ltrSmall)

        frmWorksheetForm.ActivityBox.SelectionFont = BoxFont

        ' The frame is drawn only for plain squares, and its top edge adds one pair of characters
        ' for each column after the first.
        If UseBox Then

            frmWorksheetForm.ActivityBox.SelectedText = Chr(149)

            For X = 1 To PuzzleSizeX

                frmWorksheetForm.ActivityBox.SelectedText = Chr(176)

                If X > 1 Then

                    frmWorksheetForm.ActivityBox.SelectedText = "|"

                End If

            Next

            frmWorksheetForm.ActivityBox.SelectedText = Chr(223) & vbLf

        End If

        ' Each row is written in three parts (left frame piece, letters, right frame piece), and
        ' the font is set before each part because SelectionFont applies only to text inserted
        ' after it.
        For Y = 1 To PuzzleSizeY

            If UseBox Then
                frmWorksheetForm.ActivityBox.SelectionFont = BoxFont

                frmWorksheetForm.ActivityBox.SelectedText = Chr(134)

            End If

            frmWorksheetForm.ActivityBox.SelectionFont = Def

            For X = 1 To PuzzleSizeX

                ' Off-shape cells become blanks in both the puzzle and the key, so the shape stays
                ' visible.
                If LegalMove(X, Y) = True Then

                    If PuzzleGrid(X, Y) = " " Then

                        ' Int(26 * Rnd() + 1) is 1 to 26, so Letter is 65 to 90, a random capital
                        ' A to Z.
                        Letter = CInt(64 + Int((90 - 65 + 1) * Rnd() + 1))

                        ' The first cell has no separator in front; later cells get "@" in a
                        ' square and a space otherwise.
                        If X = 1 Then

                            G = G & Chr(Letter)

                        Else

                            If JustASquare Then
                                G = G & "@" & Chr(Letter)
                            Else
                                G = G & " " & Chr(Letter)
                            End If

                        End If

                        ' The key shows filler as a dot, so only the placed words show as letters.
                        H = H & " ."


                    Else

                        If X = 1 Then
                            G = G & UCase(PuzzleGrid(X, Y))
                        Else
                            If JustASquare Then
                                G = G & "@" & UCase(PuzzleGrid(X, Y))
                            Else
                                G = G & " " & UCase(PuzzleGrid(X, Y))
                            End If

                        End If

                        H = H & " " & UCase(PuzzleGrid(X, Y))

                    End If

                Else

                    If X = 1 Then
                        G = G & " "
                    Else
                        ' Two characters here match the separator plus letter of a filled cell,
                        ' keeping later cells aligned.
                        G = G & "  "
                    End If

                    H = H & "  "

                End If

            Next

            ' The row is appended at the caret, then G is emptied for the next row.
            frmWorksheetForm.ActivityBox.SelectedText = G

            G = ""

            If UseBox Then
                frmWorksheetForm.ActivityBox.SelectionFont = BoxFont
                frmWorksheetForm.ActivityBox.SelectedText = Chr(134)
            End If

            frmWorksheetForm.ActivityBox.SelectedText = vbLf

            ' H keeps growing across all rows and is written to AnswerBox in one step after the
            ' loop.
            H = H & vbLf

        Next

        ' The bottom edge mirrors the top, with one pair of characters for each column after the
        ' first.
        If UseBox Then
            frmWorksheetForm.ActivityBox.SelectionFont = BoxFont
            frmWorksheetForm.ActivityBox.SelectedText = Chr(182)

            For X = 1 To PuzzleSizeX

                frmWorksheetForm.ActivityBox.SelectedText = Chr(176)

                If X > 1 Then

                    frmWorksheetForm.ActivityBox.SelectedText = "|"

                End If

            Next

            frmWorksheetForm.ActivityBox.SelectedText = Chr(174) & vbLf
        End If

        frmWorksheetForm.AnswerBox.SelectedText = H

        ' The caret goes back to the end so MakeWordBank appends after the grid.
        AddToEnd()

        MakeWordBank()

    End Sub

    ''' <summary>
    ''' A zero-length selection at the end of the text puts the caret there, so later SelectedText
    ''' and SelectionFont assignments append and format new text instead of replacing existing text.
    ''' </summary>
    Private Sub AddToEnd()

        frmWorksheetForm.ActivityBox.Select(frmWorksheetForm.ActivityBox.Text.Length, 0)

    End Sub

End Module
