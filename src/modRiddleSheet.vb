' Builds a riddle worksheet in two rich text boxes on the worksheet form. The activity box gets
' numbered clue words whose letters appear as coded glyphs, and the answer box gets the plain
' words and the riddle's answer. MakeRiddleSheet picks TotalWords words through GetWordNumber,
' then gives a running number to each letter of TheAnswer by finding that letter inside one of the
' chosen words. It records each number in LetterPosition for that word, then prints the numbers as
' characters from the first family of pFC. The module-level W, X, Y, Z, G and H are loop state for
' this routine.
Option Strict Off
Option Explicit On

Module modRiddleSheet
    ''' <summary>
    ''' Module-level loop indices that every pass of MakeRiddleSheet reuses; each For loop resets
    ''' its own index, so no pass relies on a value left by an earlier one.
    ''' </summary>
    Dim W, X, Y, Z As Integer
    ''' <summary>
    ''' G holds the uppercase letter of TheAnswer being placed; H holds the letter it is compared
    ''' against in the third pass.
    ''' </summary>
    Private G, H As String
    Public Sub MakeRiddleSheet()
        Dim AnswerWord(50) As Integer
        Dim Used(50) As Boolean
        Dim RegFont As Font
        Dim LetterNumber(), ActivityFontSize, AnswerFontSize, LongestWord, LetterPosition(,) As Integer
        Dim LetterUsed() As Boolean
        Dim Counter As Integer
        Dim AnsFont As Font
        Dim Tries As Integer
        ' Fewer words get larger type; for example, 12 words falls in the second case, giving 18
        ' for the coded glyph font and 12 for the plain text font.
        Select Case TotalWords
            Case Is < 11
                ActivityFontSize = 22
                AnswerFontSize = 14
            Case Is < 16
                ActivityFontSize = 18
                AnswerFontSize = 12
            Case Else
                ActivityFontSize = 14
                AnswerFontSize = 10
        End Select
        AnsFont = New Font(pFC.Families(1).Name, ActivityFontSize, FontStyle.Regular)
        RegFont = New Font(PreferredFont, AnswerFontSize, FontStyle.Regular)
        Array.Clear(WordUsed, 0, WordUsed.Length)
        LongestWord = 1
        ' Finds the longest word so that LetterPosition has a column for every letter position; on
        ' a tie, the earlier index is kept.
        For X = 2 To TotalWords
            If Len(Word(X)) > Len(Word(LongestWord)) Then
                LongestWord = X
            End If
        Next
        ' Rows are word numbers from 0 to 50 and columns are letter positions; a zero cell means
        ' that letter received no number.
        ReDim LetterPosition(50, Len(Word(LongestWord)))
        ReDim LetterNumber(Len(TheAnswer))
        ReDim LetterUsed(TotalWords)
        Array.Clear(LetterPosition, 0, LetterPosition.Length)
        Array.Clear(LetterNumber, 0, LetterNumber.Length)
        Array.Clear(AnswerWord, 0, AnswerWord.Length)
        Array.Clear(Used, 0, Used.Length)
        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = "The Riddle: " & TheRiddle & vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectedText = "The Riddle: " & TheRiddle & vbLf & vbLf
        frmWorksheetForm.ActivityBox.SelectionFont = RegFont
        frmWorksheetForm.AnswerBox.SelectionFont = RegFont

        ' Each GetWordNumber call leaves its pick in Wordnumber, which is copied so that
        ' AnswerWord(X) holds the word for clue X.
        For X = 1 To TotalWords
            GetWordNumber()
            AnswerWord(X) = Wordnumber
        Next

        'generate the numbers for the letters in the word
        Counter = 1
        ' First pass: for each letter of TheAnswer, take the first clue word not yet Used that
        ' contains it. That occurrence is numbered with Counter and the word is marked Used, so
        ' each word supplies at most one letter here.
        For X = 1 To Len(TheAnswer)
            G = UCase(Mid(TheAnswer, X, 1))
            For Y = 1 To TotalWords
                If Not Used(AnswerWord(Y)) Then
                    For Z = 1 To Len(Word(AnswerWord(Y)))
                        If UCase(Mid(Word(AnswerWord(Y)), Z, 1)) = G Then
                            LetterPosition(AnswerWord(Y), Z) = Counter
                            LetterNumber(X) = Counter
                            Used(AnswerWord(Y)) = True
                            Counter += 1
                            GoTo NextAnswerLetter
                        End If
                    Next
                End If
            Next
NextAnswerLetter:
        Next

        ' Second pass: letters still unnumbered are searched for again in clue words taken in
        ' random order. Words already Used are allowed this time, but only at positions that have
        ' no number yet.
        For X = 1 To Len(TheAnswer)
            If LetterNumber(X) < 1 Then
                Array.Clear(LetterUsed, 0, LetterUsed.Length)
                G = UCase(Mid(TheAnswer, X, 1))
                For Tries = 1 To TotalWords
                    Y = Int(Rnd() * TotalWords + 1)
                    While LetterUsed(Y)
                        Y = Int(Rnd() * TotalWords + 1)
                    End While
                    LetterUsed(Y) = True
                    For Z = 1 To Len(Word(AnswerWord(Y)))
                        If UCase(Mid(Word(AnswerWord(Y)), Z, 1)) = G And LetterPosition(AnswerWord(Y), Z) = 0 Then
                            LetterPosition(AnswerWord(Y), Z) = Counter
                            LetterNumber(X) = Counter
                            Counter += 1
                            GoTo NextLetter
                        End If
                    Next
                Next
            End If
NextLetter:
        Next

        ' Third pass: an unnumbered letter borrows the number of an identical letter elsewhere in
        ' TheAnswer, so repeated letters share one code; letters found nowhere stay 0.
        For X = 1 To Len(TheAnswer)
            If LetterNumber(X) < 1 Then
                G = UCase(Mid(TheAnswer, X, 1))
                For Y = 1 To Len(TheAnswer)
                    H = (UCase(Mid(TheAnswer, Y, 1)))
                    If G = H And LetterNumber(Y) > 0 Then
                        LetterNumber(X) = LetterNumber(Y)
                        Exit For
                    End If
                Next
            End If
        Next

        ' Writes one clue line per word: its number, an optional scrambled copy, one glyph per
        ' letter, then a definition or blank lines; the answer box gets the plain word.
        For W = 1 To TotalWords
            Wordnumber = AnswerWord(W)
            frmWorksheetForm.ActivityBox.SelectionFont = RegFont
            frmWorksheetForm.ActivityBox.SelectedText = Trim(Str(W)) & ") "

            ' For activity 27, ShuffleMe is called repeatedly while CurrentWord still equals the
            ' original word, so the printed copy differs from it.
            If ActivityNumber = 27 Then
                CurrentWord = Word(Wordnumber)
                While CurrentWord = Word(Wordnumber)
                    ShuffleMe(CurrentWord)
                End While
                frmWorksheetForm.ActivityBox.SelectedText = CurrentWord & "    "
            End If

            frmWorksheetForm.ActivityBox.SelectionFont = AnsFont
            For X = 1 To Len(Word(Wordnumber))
                ' A letter that carries no number prints a fixed placeholder glyph instead of a
                ' code.
                If LetterPosition(Wordnumber, X) = 0 Then frmWorksheetForm.ActivityBox.SelectedText = "Ǽ" : Continue For
                ' Maps a letter number to a character code by range. For example, 2 gives 510, 5
                ' gives 901, 11 is fixed at 908 and 20 gives 918.
                Select Case LetterPosition(Wordnumber, X)
                    Case Is < 4
                        Z = (508 + LetterPosition(Wordnumber, X))
                    Case Is < 11
                        Z = 896 + LetterPosition(Wordnumber, X)
                    Case 11
                        Z = 908
                    Case Is < 32
                        Z = 898 + LetterPosition(Wordnumber, X)
                    Case Is < 73
                        Z = 899 + LetterPosition(Wordnumber, X)
                    Case Is < 85
                        Z = (952 + LetterPosition(Wordnumber, X))
                    Case Is < 90
                        Z = (953 + LetterPosition(Wordnumber, X))
                End Select

                frmWorksheetForm.ActivityBox.SelectedText = ChrW(Z)
            Next
            frmWorksheetForm.ActivityBox.SelectionFont = RegFont
            ' For activity 6, the word's definition is appended in parentheses after the glyphs.
            If ActivityNumber = 6 Then
                frmWorksheetForm.ActivityBox.SelectedText = " (" & Definition(Wordnumber) & ")" & vbLf & vbLf
            Else
                frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
            End If
            frmWorksheetForm.AnswerBox.SelectionFont = RegFont
            frmWorksheetForm.AnswerBox.SelectedText = Trim(Str(W)) & ") " & Word(Wordnumber) & vbLf
        Next

        frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.ActivityBox.SelectedText = "The Answer: " & vbLf
        frmWorksheetForm.ActivityBox.SelectionFont = AnsFont

        ' Writes the answer phrase in code. Numbered letters use the same mapping as the clue
        ' words, unnumbered A to Z letters shift to a separate range, and other characters print
        ' unchanged.
        For X = 1 To Len(TheAnswer)
            If LetterNumber(X) = 0 Then
                If Asc(UCase(Mid(TheAnswer, X, 1))) > 64 And Asc(UCase(Mid(TheAnswer, X, 1))) < 91 Then
                    Y = Asc(UCase(Mid(TheAnswer, X, 1)))
                    ' Shifts A (65) to 1057, so C (67) becomes 1059.
                    Y = Y - 65 + 1057
                    frmWorksheetForm.ActivityBox.SelectedText = ChrW(Y)
                Else
                    frmWorksheetForm.ActivityBox.SelectedText = Mid(TheAnswer, X, 1)
                End If
            Else
                Select Case LetterNumber(X)
                    Case Is < 4
                        Z = (508 + LetterNumber(X))
                    Case Is < 11
                        Z = 896 + LetterNumber(X)
                    Case 11
                        Z = 908
                    Case Is < 32
                        Z = 898 + LetterNumber(X)
                    Case Is < 73
                        Z = 899 + LetterNumber(X)
                    Case Is < 85
                        Z = (952 + LetterNumber(X))
                    Case Is < 90
                        Z = (953 + LetterNumber(X))
                End Select
                frmWorksheetForm.ActivityBox.SelectedText = ChrW(Z)
            End If
        Next

        frmWorksheetForm.ActivityBox.SelectedText = vbLf & vbLf
        frmWorksheetForm.AnswerBox.SelectedText = vbLf
        ' The answer box ends with the plain answer in the bold heading font, serving as the key
        ' to the coded line.
        frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        frmWorksheetForm.AnswerBox.SelectedText = ("The Answer: " & TheAnswer)
    End Sub
End Module
