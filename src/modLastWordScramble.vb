' Builds a "last word" puzzle on the worksheet form. The longest word is taken out of the shared
' word list as the hidden answer. Each remaining word is printed scrambled, next to a row of boxes
' drawn in a special font, with one box per letter. Bold boxes mark the letters that spell the
' answer in order. Answer letters are assigned in three passes: at most one per word in list
' order, then to random words, then by copying an equal letter already placed. The answer key goes
' to AnswerBox. The loop counters and letter holders are module-level and are shared between the
' passes.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modLastWordScramble
  Private W As Integer, X As Integer, Y As Integer, Z As Integer
  Private G As String, H As String
  Public Sub MakeLastWordScramble()
    Dim LetterUsed(50) As Boolean, PositionOfLetter(,) As Integer, TheAnswerLetters() As Integer
    Dim WordUsedForAnswer() As Boolean, AnsFont As Font, RegFont As Font, BoldAnsFont As Font, PlacedLetter As Integer, LongestWord As Integer
    Dim AnswerWord(50) As Integer, N As Integer, FontSize As Integer, FontSize2 As Integer
    ' Sizes depend on the word count before the answer is removed. For example, 12 words give 18
    ' and 12, and 16 words give 14 and 10.
    If TotalWords < 11 Then FontSize = 22 : FontSize2 = 14
    If TotalWords > 10 Then FontSize = 18 : FontSize2 = 12
    If TotalWords > 15 Then FontSize = 14 : FontSize2 = 10
    AnsFont = New Font(pFC.Families(1).Name, FontSize, FontStyle.Regular)
    RegFont = New Font(PreferredFont, FontSize2, FontStyle.Regular)
    BoldAnsFont = New Font(pFC.Families(1).Name, FontSize, FontStyle.Bold)
    Array.Clear(WordUsed, 0, WordUsed.Length)
    LongestWord = 1
    ' The strict comparison keeps the earliest word when lengths tie.
    For X = 2 To TotalWords
      If Len(Word(X)) > Len(Word(LongestWord)) Then LongestWord = X
    Next X
    TheAnswer = Word(LongestWord)
    Y = 1
    For X = 1 To TotalWords
      If X <> LongestWord Then
        WordsHold(Y) = Word(X)
        Y += 1
      End If
    Next X
    ' This changes the shared list: Word is compacted through WordsHold, and TotalWords drops by
    ' one, so later code sees only the clue words.
    TotalWords -= 1
    For X = 1 To TotalWords
      Word(X) = WordsHold(X)
    Next X
    LongestWord = 1
    For X = 2 To TotalWords
      If Len(Word(X)) > Len(Word(LongestWord)) Then LongestWord = X
    Next X
    ' The first index is a word number and the second is a letter position, so the longest
    ' remaining word sets the width. A cell holds the order number of the answer letter assigned
    ' there, or 0.
    ReDim PositionOfLetter(50, Len(Word(LongestWord)))
    ReDim TheAnswerLetters(Len(TheAnswer))
    ReDim WordUsedForAnswer(TotalWords)
    Array.Clear(PositionOfLetter, 0, PositionOfLetter.Length)
    Array.Clear(TheAnswerLetters, 0, TheAnswerLetters.Length)
    Array.Clear(AnswerWord, 0, AnswerWord.Length)
    Array.Clear(LetterUsed, 0, LetterUsed.Length)
    frmWorksheetForm.ActivityBox.SelectionFont = RegFont
    frmWorksheetForm.AnswerBox.SelectionFont = RegFont
    'the array is filled with wordnumbers, basically in order, thus creating our bank - the array will just be the words. they will be randomized later.
    For X = 1 To TotalWords
        GetWordNumber()
        ' AnswerWord(X) is the word number listed as item X, so the printed order follows this
        ' array.
        AnswerWord(X) = Wordnumber
    Next X

    'scan answer, marked in answerletters
    PlacedLetter = 1
    ' First pass: each answer letter goes to the first unused word in listed order that contains
    ' it, at that letter's first occurrence. LetterUsed is indexed by word number, so each word
    ' supplies at most one letter here.
    For X = 1 To Len(TheAnswer)
      G = UCase(Mid(TheAnswer, X, 1))
      For Y = 1 To TotalWords
        If Not LetterUsed(AnswerWord(Y)) Then
          For Z = 1 To Len(Word(AnswerWord(Y)))
            If UCase(Mid(Word(AnswerWord(Y)), Z, 1)) = G Then
              PositionOfLetter(AnswerWord(Y), Z) = PlacedLetter
              TheAnswerLetters(X) = PlacedLetter
              LetterUsed(AnswerWord(Y)) = 1
              PlacedLetter += 1
              GoTo LetterPlaced
            End If
          Next Z
        End If
      Next Y
LetterPlaced:
    Next X
    'totally random letter placement routine
    For X = 1 To Len(TheAnswer)
        ' Second pass, for letters still unplaced: every listed item is tried once in random
        ' order, with no one-letter-per-word limit. The retry loop draws again until it finds an
        ' item not yet tried.
        If TheAnswerLetters(X) < 1 Then
            Array.Clear(WordUsedForAnswer, 0, WordUsedForAnswer.Length)
            G = UCase(Mid(TheAnswer, X, 1))
            For N = 1 To TotalWords
                Y = Int(Rnd() * TotalWords + 1)
                Do While WordUsedForAnswer(Y)
                    Y = Int(Rnd() * TotalWords + 1)
                Loop
                WordUsedForAnswer(Y) = 1
                For Z = 1 To Len(Word(AnswerWord(Y)))
                    If UCase(Mid(Word(AnswerWord(Y)), Z, 1)) = G Then
                        PositionOfLetter(AnswerWord(Y), Z) = PlacedLetter
                        TheAnswerLetters(X) = PlacedLetter
                        PlacedLetter += 1
                        GoTo LetterPlaced2
                    End If
                Next Z
            Next N
        End If
LetterPlaced2:
    Next X

    ' Third pass: a letter that is still unplaced borrows the number of an equal letter already
    ' placed. A repeated letter then shares that box.
    For X = 1 To Len(TheAnswer)
        If TheAnswerLetters(X) < 1 Then
            G = UCase(Mid(TheAnswer, X, 1))
            For Y = 1 To Len(TheAnswer)
                H = UCase(Mid(TheAnswer, Y, 1))
                If G = H And TheAnswerLetters(Y) > 0 Then
                    TheAnswerLetters(X) = TheAnswerLetters(Y)
                    Exit For
                End If
            Next Y
        End If
    Next X

    For W = 1 To TotalWords
        Wordnumber = AnswerWord(W)
        frmWorksheetForm.ActivityBox.SelectionFont = RegFont
        frmWorksheetForm.ActivityBox.SelectedText = Trim$(Str$(W)) + ") "
        CurrentWord = Word(Wordnumber)
        ' Reshuffles until the scrambled form differs from the word itself.
        Do While CurrentWord = Word(Wordnumber)
            ShuffleMe(CurrentWord)
        Loop
        frmWorksheetForm.ActivityBox.SelectedText = CurrentWord + "    "
        frmWorksheetForm.ActivityBox.SelectionFont = AnsFont
        For X = 1 To Len(Word(Wordnumber))
            ' Positions with no assigned number get a plain box; assigned positions get the bold
            ' box.
            If PositionOfLetter(Wordnumber, X) = 0 Then
                frmWorksheetForm.ActivityBox.SelectedText = "Ǽ"
            Else
                frmWorksheetForm.ActivityBox.SelectionFont = BoldAnsFont
                frmWorksheetForm.ActivityBox.SelectedText = "Г"
                frmWorksheetForm.ActivityBox.SelectionFont = AnsFont
            End If
        Next X
        frmWorksheetForm.ActivityBox.SelectionFont = RegFont
        ' Activity 6 adds the word's definition as a clue.
        If ActivityNumber = 6 Then
            frmWorksheetForm.ActivityBox.SelectedText = " (" + Definition(Wordnumber) + ")" + vbLf + vbLf
        Else
            frmWorksheetForm.ActivityBox.SelectedText = vbLf + vbLf
        End If
        frmWorksheetForm.AnswerBox.SelectionFont = RegFont
        ' The key lists each word unscrambled, under the same item number.
        frmWorksheetForm.AnswerBox.SelectedText = Trim$(Str$(W)) + ") " & Word(Wordnumber) + vbLf
    Next W
    frmWorksheetForm.ActivityBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
    frmWorksheetForm.ActivityBox.SelectedText = "The Last Word: " + vbLf
    frmWorksheetForm.ActivityBox.SelectionFont = AnsFont
    For X = 1 To Len(TheAnswer)
      ' In the final line, letters with no box are printed as given, and placed letters appear as
      ' empty boxes.
      If TheAnswerLetters(X) = 0 Then
        If Asc(UCase(Mid(TheAnswer, X, 1))) > 64 And Asc(UCase(Mid(TheAnswer, X, 1))) < 91 Then
          Y = Asc(UCase(Mid(TheAnswer, X, 1)))
          ' Maps A to Z onto code points 1057 to 1082. For example, "C" is 67, which gives 67 - 65
          ' + 1057 = 1059.
          Y = Y - 65 + 1057
          frmWorksheetForm.ActivityBox.SelectedText = ChrW(Y)
        Else
          frmWorksheetForm.ActivityBox.SelectedText = Mid(TheAnswer, X, 1)
        End If
      Else
        frmWorksheetForm.ActivityBox.SelectedText = "Ǽ"
      End If
    Next X
    frmWorksheetForm.ActivityBox.SelectedText = vbLf + vbLf
    frmWorksheetForm.AnswerBox.SelectedText = vbLf
    frmWorksheetForm.AnswerBox.SelectionFont = New Font(PreferredFont, 14, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
    frmWorksheetForm.AnswerBox.SelectedText = "The Last Word: " + TheAnswer
  End Sub
End Module
