' Shared helpers for the worksheet forms. The registration checks compare a supplied code with one
' rebuilt from the user name and set the globals RegCheck, LicenseType and LangHold. The word bank
' and code chart routines write into frmWorksheetForm.ActivityBox by assigning SelectedText, which
' inserts at the caret, so every call appends to what earlier calls wrote. They share module-level
' state: Word, Definition, TotalWords, WordUsed, Wordnumber, CurrentWord, BiggestWordNumber and
' Code. The font routines read pFC.Families(1), so MakeAMFont has to run before SizeFont or
' MakeCodeBank.
Imports System
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Text

Module modCommonTasks

    ''' <summary>
    ''' Sizes the form to the primary screen and maximizes it, with a fixed border and no maximize
    ''' box; KeyPreview lets the form see key presses before its controls do.
    ''' </summary>
    Public Sub ScreenSize(ByVal Formname As System.Windows.Forms.Form)

        Formname.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Formname.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Formname.WindowState = FormWindowState.Maximized
        Formname.FormBorderStyle = FormBorderStyle.FixedSingle
        Formname.MaximizeBox = False
        Formname.KeyPreview = True

    End Sub

    ''' <summary>
    ''' Sets RegCheck True only when XCode equals a code rebuilt from XUser, XGame and the two
    ''' letters at positions 4 and 5 of XCode. The rebuilt code is "AMV", those two letters, "-",
    ''' the character code of the third character from the end of XUser, "-", then seven digits
    ''' taken from XGame.
    ''' </summary>
    Public Sub TestReg(ByVal XUser As String, ByVal XGame As String, ByVal XCode As String)

        'Procedure to test validity of registration.

        Dim X As String
        Dim Y As Integer

        ' Starts False so that every early Exit Sub below reports a failed check.
        RegCheck = False

        ' Needs at least 3 characters in the user name, because the user segment is read from its
        ' third character from the end.
        If Len(Trim(XUser)) < 3 Or Trim(XCode) = "0" Or Len(Trim(XCode)) < 14 Then Exit Sub
        ' Short game names get a 7-letter prefix so that the four-and-four cut and the seven-digit
        ' loop below have enough characters.
        If Len(XGame) < 8 Then XGame = "ABCDEFG" & XGame

        ' Keeps the first and last four characters, e.g. "ABCDEFGQuiz" becomes "ABCDQuiz";
        ' "AMVSuite" is kept whole.
        If XGame <> "AMVSuite" Then XGame = Left(XGame, 4) & Right(XGame, 4)

        X = "AMV"

        ' Position 4 has to be one of T, S, C or L and position 5 one of E, S, G or F; they are
        ' copied into the rebuilt code, so their values pass through to the comparison.
        If Mid(XCode, 4, 1) <> "T" And Mid(XCode, 4, 1) <> "S" And Mid(XCode, 4, 1) <> "C" And Mid(XCode, 4, 1) <> "L" Then Exit Sub
        X = X & Mid(XCode, 4, 1)

        If Mid(XCode, 5, 1) <> "E" And Mid(XCode, 5, 1) <> "S" And Mid(XCode, 5, 1) <> "G" And Mid(XCode, 5, 1) <> "F" Then Exit Sub
        X = X & Mid(XCode, 5, 1) & "-"
        ' Asc reads only the first character of its argument, so this is the code of the third
        ' character from the end. Str puts a leading space before positive numbers, hence the
        ' Trim. For "Smith" that is "i", giving "105".
        X = X & Trim(Str(Asc(Right(XUser, 3)))) & "-"

        For Y = 1 To 7
            ' Keeps only the last digit of each character code, e.g. "S" (83) gives "3".
            X = X & Trim(Right(Str(Asc(Mid(XGame, Y, 1))), 1))
        Next

        If Trim(X) = Trim(XCode) Then
            RegCheck = True
            ' Only the fourth character chooses the license type; the fifth is only checked above.
            Select Case Mid(XCode, 4, 1)
                Case "C"
                    LicenseType = "Single-User"
                Case "L"
                    LicenseType = "Lab Pack"
                Case "T"
                    LicenseType = "Teacher Special"
                Case "S"
                    LicenseType = "Site"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Tries four code schemes in turn (S, G, F, then E). The first whose candidate equals XCode
    ''' sets RegCheck and LangHold and stops. Each candidate is a prefix followed by one piece per
    ''' name character, added to the front, so the pieces come out in reverse name order.
    ''' </summary>
    Public Sub TestListReg(ByVal XUser As String, ByVal XCode As String)

        'Tests AMStest license numbers.
        Dim X As Integer
        Dim C, Y As String

        RegCheck = False

        ' The same minimum lengths as TestReg apply before any scheme is tried.
        If Len(Trim(XUser)) < 3 Or Trim(XCode) = "0" Or Len(Trim(XCode)) < 14 Then Exit Sub

        'Check for Spanish Test Code
        C = ""
        For X = 1 To Len(XUser)
            ' Takes the last digit of the whole part of the character code times 2.5. For "Ann": A
            ' gives 162 -> "2" and n gives 275 -> "5", so C ends as "552".
            Y = Trim(Str(Int(Asc(Mid(XUser, X, 1)) * 2.5)))
            Y = Right(Y, 1)
            C = Y & C
        Next
        C = "VES" & C
        ' Removes spaces left by Str. The loop bound is fixed at the start, and Mid past the end
        ' returns an empty string, so shortening C here does not raise an error.
        For X = 1 To Len(C)
            If Mid(C, X, 1) = " " Then C = Left(C, X - 1) & Right(C, Len(C) - X)
        Next

        ' Only the first 10 characters of the candidate are compared, whole, with XCode.
        If XCode = Left(C, 10) Then
            RegCheck = True
            LangHold = "S"
            Exit Sub
        End If

        'Check for German Test Code
        C = ""
        For X = 1 To Len(XUser)
            ' Uses the same steps with factor 3.5.
            Y = Trim(Str(Int(Asc(Mid(XUser, X, 1)) * 3.5)))
            Y = Right(Y, 1)
            C = Y & C
        Next
        C = "VEG" & C
        For X = 1 To Len(C)
            If Mid(C, X, 1) = " " Then C = Left(C, X - 1) & Right(C, Len(C) - X)
        Next
        If XCode = Left(C, 10) Then
            RegCheck = True
            LangHold = "G"
            Exit Sub
        End If

        'Check for French Test Code
        C = ""
        For X = 1 To Len(XUser)
            ' Uses the same steps with factor 0.75.
            Y = Trim(Str(Int(Asc(Mid(XUser, X, 1)) * 0.75)))
            Y = Right(Y, 1)
            C = Y & C
        Next
        C = "VEF" & C
        For X = 1 To Len(C)
            If Mid(C, X, 1) = " " Then C = Left(C, X - 1) & Right(C, Len(C) - X)
        Next
        If XCode = Left(C, 10) Then
            RegCheck = True
            LangHold = "F"
            Exit Sub
        End If

        'Check for English Test Code
        C = ""
        For X = 1 To Len(XUser)
            ' The whole number (character code plus 2) is added, not one digit. Its leading space
            ' from Str is removed by the loop below; for "Ab" this gives " 100 67" and then
            ' "VE10067".
            C = Str(Asc(Mid(XUser, X, 1)) + 2) & C
        Next
        C = "VE" & C
        For X = 1 To Len(C)
            If Mid(C, X, 1) = " " Then C = Left(C, X - 1) & Right(C, Len(C) - X)
        Next
        If XCode = Left(C, 10) Then
            RegCheck = True
            LangHold = "E"
            Exit Sub
        End If


    End Sub



    ''' <summary>
    ''' Sets 20 tab stops at whole multiples of T on the current ActivityBox selection; for T = 50
    ''' they are 50, 100, ..., 1000.
    ''' </summary>
    Public Sub MakeSingleTabs(ByVal T As Integer)

        'Makes tabs for 'single' type files
        Dim SingleTabs(19) As Integer

        With frmWorksheetForm
            SingleTabs(0) = T
            SingleTabs(1) = T * 2
            SingleTabs(2) = T * 3
            SingleTabs(3) = T * 4
            SingleTabs(4) = T * 5
            SingleTabs(5) = T * 6
            SingleTabs(6) = T * 7
            SingleTabs(7) = T * 8
            SingleTabs(8) = T * 9
            SingleTabs(9) = T * 10
            SingleTabs(10) = T * 11
            SingleTabs(11) = T * 12
            SingleTabs(12) = T * 13
            SingleTabs(13) = T * 14
            SingleTabs(14) = T * 15
            SingleTabs(15) = T * 16
            SingleTabs(16) = T * 17
            SingleTabs(17) = T * 18
            SingleTabs(18) = T * 19
            SingleTabs(19) = T * 20
            .ActivityBox.SelectionTabs = SingleTabs
        End With


    End Sub


    ''' <summary>
    ''' Writes a "Word Bank:" heading with an underscore line, then the bank in the layout set by
    ''' ActivityOptions. Option A lists the words in random order, option B lists numbered
    ''' definitions in two columns, and option C lists scrambled words. Each layout saves the text
    ''' length first, then selects everything it inserted to apply tabs and font in one step.
    ''' </summary>
    Public Sub MakeWordBank()

        Dim FontSz, S, S2, TabLen, Y, X As Integer
        Dim BankWord, BankLine As String
        Dim Z() As Integer

        'Creates word bank at beginning of 'single' type files
        TabLen = 47
        With frmWorksheetForm
            'Print 'Word Bank' at left of screen
            .ActivityBox.SelectionAlignment = HorizontalAlignment.Left
            .ActivityBox.SelectionFont = New Font(PreferredFont, 12, FontStyle.Bold Or FontStyle.Underline)
            .ActivityBox.SelectedText = "Word Bank:"
            'Underline 'Word Bank:'
            BankLine = ""
            ' The underline is PageWidth minus the 10 heading characters long, so heading and line
            ' together fill PageWidth.
            For S = 1 To (PageWidth - Len("Word Bank:"))
                BankLine = BankLine & "_"
            Next S
            .ActivityBox.SelectedText = BankLine & vbLf 'Put underline in box
            ' Font size falls as the list grows: under 20 words gives 12, 20 to 49 gives 10, and
            ' 50 or more gives 8.
            If TotalWords < 20 Then 'Size font based on size of activity and print words
                FontSz = 12
            ElseIf TotalWords < 50 Then
                FontSz = 10
            Else
                FontSz = 8
            End If
            If ActivityNumber = 17 Then FontSz = 10 'Exception for Color-In
            Select Case ActivityOptions
                Case "A"
                    FindBiggestWordNumber()
                    ' The column width follows the longest word: 8 letters at size 12 gives
                    ' (8+2)*11 = 110.
                    TabLen = (Len(Word(BiggestWordNumber)) + 2) * (FontSz - 1)
                    Z = New Integer() {TabLen, TabLen * 2, TabLen * 3, TabLen * 4, TabLen * 5, TabLen * 6}
                    ' Sets words per line; 710/110 rounds to 6. When TabLen is 1420 or more, S2 is
                    ' 0, Y never equals it, and no line breaks are added.
                    S2 = CInt(710 / TabLen)
                    ' S marks where the bank starts, so the Select below covers only the newly
                    ' inserted text.
                    S = Len(.ActivityBox.Text)
                    Y = 1
                    ' GetWordNumber keeps drawing until it finds an unused number, so the flags
                    ' must be cleared first or the draws would never end once all words are used.
                    Array.Clear(WordUsed, 0, WordUsed.Length)
                    For X = 1 To TotalWords
                        GetWordNumber()
                        BankWord = Word(Wordnumber)
                        ' Activity 41 adds the two-digit word number, e.g. 7 becomes "07: word".
                        If ActivityNumber = 41 Then BankWord = Format(Wordnumber, "00") & ": " & BankWord
                        ' Y counts words on the current line; after the S2-th word a line feed
                        ' replaces the tab and the count starts again.
                        If Y = S2 Then
                            .ActivityBox.SelectedText = BankWord & vbLf
                            Y = 0
                        Else
                            .ActivityBox.SelectedText = BankWord & vbTab
                        End If
                        Y = Y + 1
                    Next
                    Y = Len(.ActivityBox.Text)
                    .ActivityBox.Select(S, Y - S)
                    .ActivityBox.SelectionTabs = Z
                    .ActivityBox.SelectionFont = New Font(PreferredFont, FontSz, FontStyle.Regular)
                Case "B"
                    Dim WordData(2000, 2) As String
                    Dim L3, L1, Y1 As Integer
                    Dim Dash As String
                    Dim Dashed As Boolean
                    L1 = 1
                    L3 = 1
                    Y1 = 1
                    For X = 1 To TotalWords
                        ' Odd-numbered entries go to column 1 and even-numbered entries to column
                        ' 2 (Y1 alternates), with L1 and L3 as each column's next free row.
                        BankWord = Trim(Str(X)) & ")  " & Definition(X)
                        ' Continuation lines are indented to line up past "n)  ": 5 spaces for
                        ' one-digit numbers and 7 for two or more digits.
                        If X < 10 Then Dash = "     " Else Dash = "       "
                        'Make Definitions wrap
                        If Len(Definition(X)) > TabLen Then
                            Dashed = True
                            Do While Len(BankWord) > TabLen
                                ' Wraps at 47 characters by searching back from position 47 for a
                                ' space; the text up to and including that space becomes a row,
                                ' and the rest loops again.
                                For S2 = Len(Left(BankWord, TabLen)) To 1 Step -1
                                    If Mid(BankWord, S2, 1) = " " Then Exit For
                                Next S2
                                BankLine = Left(BankWord, S2)
                                BankWord = BankWord.Substring(S2, Len(BankWord) - S2)
                                ' Dashed is True only for the first piece, so the first row keeps
                                ' its number and is not indented.
                                If Not Dashed Then BankLine = Dash & BankLine
                                Dashed = False
                                Select Case Y1
                                    Case 1
                                        WordData(L1, 1) = BankLine
                                        L1 = L1 + 1
                                    Case 2
                                        WordData(L3, 2) = BankLine
                                        L3 = L3 + 1
                                End Select
                            Loop
                            Select Case Y1
                                Case 1
                                    WordData(L1, 1) = Dash & BankWord
                                    L1 = L1 + 1
                                Case 2
                                    WordData(L3, 2) = Dash & BankWord
                                    L3 = L3 + 1
                            End Select
                        Else
                            Select Case Y1
                                Case 1
                                    WordData(L1, 1) = BankWord
                                    L1 = L1 + 1
                                Case 2
                                    WordData(L3, 2) = BankWord
                                    L3 = L3 + 1
                            End Select
                        End If
                        If Y1 = 1 Then
                            Y1 = 2
                        Else
                            Y1 = 1
                        End If
                    Next X
                    ' Both counters become the larger value, so the print loop covers the longer
                    ' column; empty cells in the shorter column print as empty text.
                    If L1 < L3 Then
                        L1 = L3
                    Else
                        L3 = L1
                    End If
                    'Make tabs for 2 per regular sized page
                    TabLen = 330
                    S = Len(.ActivityBox.Text)
                    Y = 1
                    ' Each row is column 1, a tab, then column 2; the 330 tab stop places column
                    ' 2.
                    For X = 1 To L1
                        .ActivityBox.SelectedText = WordData(X, 1) & vbTab & WordData(X, 2) & vbLf
                    Next
                    Y = Len(.ActivityBox.Text)
                    .ActivityBox.Select(S, Y - S)
                    Z = New Integer() {TabLen, TabLen * 2, TabLen * 3, TabLen * 4, TabLen * 5, TabLen * 6}
                    .ActivityBox.SelectionTabs = Z
                    .ActivityBox.SelectionFont = New Font(PreferredFont, FontSz, FontStyle.Regular)
                Case "C"
                    'Make tabs for 3 per regular sized page
                    FindBiggestWordNumber()
                    ' Uses a narrower factor than option A (FontSz-3) for three columns; an
                    ' 8-letter longest word at size 12 gives 10*9 = 90 and 710/90 rounds to 8 per
                    ' line.
                    TabLen = (Len(Word(BiggestWordNumber)) + 2) * (FontSz - 3)
                    Z = New Integer() {TabLen, TabLen * 2, TabLen * 3, TabLen * 4, TabLen * 5, TabLen * 6}
                    S2 = CInt(710 / TabLen)
                    S = Len(.ActivityBox.Text)
                    Y = 1
                    For X = 1 To TotalWords
                        CurrentWord = Word(X)
                        ' ShuffleMe writes the scrambled word into CurrentWord, which is why
                        ' CurrentWord is used on the next line. Words stay in list order here and
                        ' only their letters are mixed.
                        ShuffleMe(CurrentWord)
                        If ActivityNumber = 41 Then CurrentWord = Format(X, "00") & ": " & CurrentWord
                        If Y = S2 Then
                            .ActivityBox.SelectedText = CurrentWord & vbLf
                            Y = 0
                        Else
                            .ActivityBox.SelectedText = CurrentWord & vbTab
                        End If
                        Y = Y + 1
                    Next
                    Y = Len(.ActivityBox.Text)
                    .ActivityBox.Select(S, Y - S)
                    .ActivityBox.SelectionTabs = Z
                    .ActivityBox.SelectionFont = New Font(PreferredFont, FontSz, FontStyle.Regular)
            End Select
        End With

    End Sub


    ''' <summary>
    ''' Leaves the index of the first longest entry of Word, starting at 1; ties keep the earlier
    ''' word because the test is strict, and with fewer than two words the result is 1.
    ''' </summary>
    Public Sub FindBiggestWordNumber()

        'Finds largest word in a given word list
        Dim X As Integer

        BiggestWordNumber = 1
        For X = 2 To TotalWords
            If Len(Word(X)) > Len(Word(BiggestWordNumber)) Then BiggestWordNumber = X
        Next
    End Sub


    ''' <summary>
    ''' Removes spaces, then swaps each position with a random index. The shuffled text goes to
    ''' CurrentWord, while G gets the space-stripped text. An empty input skips the loop, so there
    ''' is no Mod by zero. RandomGen is Static, so all calls draw from one generator instead of
    ''' seeding a new one.
    ''' </summary>
    Public Sub ShuffleMe(ByRef G As String)
        'Scrambles letters of words

        Static RandomGen As New Random()
        Dim SplitArray() As String
        Dim strArray() As Char
        Dim i, rndInt As Integer
        Dim temp As Char

        'strip out spaces

        SplitArray = G.Split(" "c)
        G = String.Join("", SplitArray)
        strArray = G.ToCharArray

        'shuffle array
        For i = 0 To strArray.Length - 1
            rndInt = RandomGen.Next() Mod strArray.Length
            temp = strArray(i)
            strArray(i) = strArray(rndInt)
            strArray(rndInt) = temp
        Next
        CurrentWord = New String(strArray)

    End Sub

    ''' <summary>
    ''' Loads both font files into pFC; backslashes become the platform's separator so the paths
    ''' also resolve outside Windows.
    ''' </summary>
    Public Sub MakeAMFont()
        pFC.AddFontFile((My.Application.Info.DirectoryPath & "\data\hwfont.ttf").Replace("\", IO.Path.DirectorySeparatorChar))
        pFC.AddFontFile((My.Application.Info.DirectoryPath & "\data\fntam2.ttf").Replace("\", IO.Path.DirectorySeparatorChar))
    End Sub


    Public Sub SizeFont(ByVal F As Integer)
        ' Takes the second family of pFC, so MakeAMFont must already have loaded the fonts.
        WSFont = New Font(pFC.Families(1).Name, F, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Picks a random index from 1 to TotalWords whose WordUsed flag is False, then sets the flag.
    ''' Callers must clear WordUsed and make at most TotalWords calls, because the loop only ends on
    ''' an unused number.
    ''' </summary>
    Public Sub GetWordNumber()

        Randomize()
        ' Rnd is in [0, 1), so with 10 words Int(10*Rnd)+1 gives 1 to 10.
        Wordnumber = CInt(Int((TotalWords * Rnd()) + 1))
        Do While (WordUsed(Wordnumber))
            Wordnumber = CInt(Int((TotalWords * Rnd()) + 1))
        Loop
        WordUsed(Wordnumber) = True

    End Sub

    Public Sub ChangeDatFile(ByVal LineNumber As Integer, ByVal ChangeString As String)
        'Changes a line of AMS.DAT
        Dim SRead As StreamReader
        Dim SWrite As StreamWriter
        Dim DataArray(30) As String
        Dim X As Integer
        X = 1
        ' The same Default encoding is used when reading and writing, so unchanged lines are
        ' written back with the bytes they were read with.
        SRead = New StreamReader(My.Application.Info.DirectoryPath & "\data\ams.dat", System.Text.Encoding.Default)
        Do While SRead.Peek <> -1
            DataArray(X) = SRead.ReadLine
            X = X + 1
        Loop
        SRead.Close()
        ' A LineNumber past the last line read is stored but not written, since output stops at
        ' X-1. Files with more than 30 lines do not fit DataArray.
        DataArray(LineNumber) = ChangeString
        SWrite = New StreamWriter(My.Application.Info.DirectoryPath & "\data\ams.dat", False, System.Text.Encoding.Default)
        For L As Integer = 1 To X - 1
            SWrite.WriteLine(DataArray(L))
        Next L
        SWrite.Close()

    End Sub

    ''' <summary>
    ''' Fills Code(0..25) with a random arrangement of 1 to 26 where letter index X never gets X+1.
    ''' Every activity except 8 then prints a two-row chart of all pairs. Activity 8 instead prints
    ''' two sample pairs taken from the current word's definition.
    ''' </summary>
    Public Sub MakeCodeBank()
        'Makes alphabet labeled Code and clue for Type 8 & Type 9
        'files or 27 key magic square for Type 8B
        Dim C As Integer
        Dim ClueString, S As String
        Dim Cclue, X As Integer
        Dim NumberUsed(26) As Boolean

        Randomize()

Start:
        ' Reached again through Start whenever a draw gets stuck, so both arrays are reset before
        ' a new attempt.
        Array.Clear(NumberUsed, 0, NumberUsed.Length)
        Array.Clear(Code, 0, Code.Length)
        'Populates code array and NumberUsed boolean array so that Code(0)
        'will be '5' for example and NumberUsed(5) will equal true to show
        'that the number 5 is used in the key
        For X = 0 To 25
            Cclue = CInt(Int((Rnd() * 26) + 1))
            C = 0
            ' Draws again while the number is taken or equals the letter's own position.
            Do While NumberUsed(Cclue) Or Cclue = X + 1
                Cclue = CInt(Int((Rnd() * 26) + 1))
                C = C + 1
                ' Gives up after 100 tries and restarts the whole assignment; this happens when,
                ' for example, only 26 is left for Z (X = 25), which the rule forbids.
                If C > 100 Then GoTo Start
            Loop
            NumberUsed(Cclue) = True
            Code(X) = CStr(Cclue)
        Next
        'Do NOT want numbers like 1=A, for example)

        'Make magic square for Type 8B files
        If ActivityNumber <> 8 Then
            With frmWorksheetForm
                .ActivityBox.SelectionAlignment = HorizontalAlignment.Center
                Dim CodeFont As Font = New Font(pFC.Families(1).Name, 12, FontStyle.Regular)
                .ActivityBox.SelectionFont = CodeFont

                .ActivityBox.SelectedText = Chr(149)
                ' Prints 39 repeated characters with a separator after every third one, except the
                ' last.
                For X = 1 To 39
                    .ActivityBox.SelectedText = Chr(176)
                    If X Mod 3 = 0 And X <> 39 Then
                        .ActivityBox.SelectedText = Chr(163)
                    End If
                Next
                ' 1st line of code chart
                .ActivityBox.SelectedText = Chr(223) & vbLf
                ' 2nd line of code chart, first half
                .ActivityBox.SelectionFont = CodeFont

                .ActivityBox.SelectedText = Chr(134)
                ' For numbers 1 to 13, finds the letter whose code is that number and prints
                ' number-as-letter "=" real letter. If Code(4) is "1", this prints "A=E". Because
                ' Code is a permutation, the inner loop always finds a match.
                For X = 0 To 12
                    For C = 0 To 25
                        If Code(C) = X + 1 Then Exit For
                    Next
                    .ActivityBox.SelectedText = Chr(Code(C) + 64) & "=" & Chr(C + 65) & Chr(134)
                Next
                .ActivityBox.SelectedText = vbLf
                ' 3rd line of code chart
                .ActivityBox.SelectionFont = CodeFont

                .ActivityBox.SelectedText = Chr(153)
                For X = 1 To 39
                    .ActivityBox.SelectedText = Chr(176)
                    If X Mod 3 = 0 And X <> 39 Then
                        .ActivityBox.SelectedText = Chr(162)
                    End If
                Next
                ' 4th line of code chart
                .ActivityBox.SelectedText = Chr(169) & vbLf
                'Second half of code chart
                .ActivityBox.SelectionFont = CodeFont

                .ActivityBox.SelectedText = Chr(134)
                ' The second row does the same for numbers 14 to 26 (N to Z).
                For X = 0 To 12
                    For C = 0 To 25
                        If Code(C) = X + 14 Then Exit For
                    Next
                    .ActivityBox.SelectedText = Chr(Code(C) + 64) & "=" & Chr(C + 65) & Chr(134)

                Next
                .ActivityBox.SelectedText = vbLf
                ' 5th line of code chart
                .ActivityBox.SelectionFont = CodeFont

                .ActivityBox.SelectedText = Chr(182)

                For X = 1 To 39
                    .ActivityBox.SelectedText = Chr(176)
                    If X Mod 3 = 0 And X <> 39 Then
                        .ActivityBox.SelectedText = Chr(167)
                    End If
                Next
                ' 6th line of code chart
                .ActivityBox.SelectedText = Chr(174) & vbLf & vbLf
            End With
        Else
            ' CurrentWord holds a word number as text here; its definition, in capitals, supplies
            ' the sample letters.
            ClueString = UCase(Definition(CInt(CurrentWord)))
            S = ""
            Randomize()
            ' Draws positions until one holds A to Z (codes 65 to 90), so the definition needs at
            ' least one such letter for the loop to end.
            X = CInt(Int((Rnd() * Len(ClueString)) + 1))
            'Find the clue letter
            Do While Asc(Mid(ClueString, X, 1)) <= 64 Or Asc(Mid(ClueString, X, 1)) >= 91
                X = CInt(Int((Rnd() * Len(ClueString)) + 1))
            Loop
            ' Letter "E" gives index 69-65 = 4; if Code(4) is "1", this prints "A=E".
            frmWorksheetForm.ActivityBox.SelectedText = "          Clue: " & Chr(Code(Asc(Mid(ClueString, X, 1)) - 65) + 64) & "=" & Mid(ClueString, X, 1)

            Cclue = X

            ' The second pick must be a different letter than the first, so the definition needs
            ' two distinct letters A to Z.
            X = CInt(Int((Rnd() * Len(ClueString)) + 1))
            'Find the key letter
            Do While Asc(Mid(ClueString, X, 1)) <= 64 Or Asc(Mid(ClueString, X, 1)) >= 91 _
            Or Mid(ClueString, X, 1) = Mid(ClueString, Cclue, 1)
                X = CInt(Int((Rnd() * Len(ClueString)) + 1))
            Loop
            frmWorksheetForm.ActivityBox.SelectedText = " and " & Chr(Code(Asc(Mid(ClueString, X, 1)) - 65) + 64) & "=" & Mid(ClueString, X, 1)
        End If

    End Sub

    ''' <summary>
    ''' Opens a web address or a document with the desktop's program for it. Mono's shell execute
    ''' does not reach xdg-open here ("Couldn't find executable"), so under Mono the request goes to
    ''' xdg-open directly.
    ''' </summary>
    Public Sub OpenDocument(ByVal G As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then
            System.Diagnostics.Process.Start(G)
        Else
            ' The quotes keep a path with spaces as one argument to xdg-open.
            System.Diagnostics.Process.Start("xdg-open", """" & G.Replace("\", IO.Path.DirectorySeparatorChar) & """")
        End If
    End Sub

    ''' <summary>
    ''' Puts the control's drawing on the clipboard as a bitmap, for the Paste that follows.
    ''' </summary>
    Public Sub FormToClipBoard(ByVal C As System.Windows.Forms.Control)
        ' The bitmap has the control's own size, so DrawToBitmap captures the whole control from
        ' its top-left corner.
        Dim Pic As New Bitmap(C.Width, C.Height)
        C.DrawToBitmap(Pic, New Rectangle(0, 0, C.Width, C.Height))
        System.Windows.Forms.Clipboard.SetDataObject(Pic)
    End Sub

    ''' <summary>
    ''' Inserts G into ActivityBox one character at a time, using an image from the alpha folder
    ''' when one exists for that character; Big selects the full-size file rather than the "-sm"
    ''' file.
    ''' </summary>
    Public Sub MakeRansom(ByVal G As String, ByVal Big As Boolean)

        'Procedure to create bubblegram sentence when used
        Dim Lttr As String
        Dim X As Integer
        For X = 1 To Len(G)
            If Big Then
                Lttr = My.Application.Info.DirectoryPath & "\alpha\" & Trim(Mid(G, X, 1)) & ".jpg"
            Else
                Lttr = My.Application.Info.DirectoryPath & "\alpha\" & Trim(Mid(G, X, 1)) & "-sm.jpg"
            End If
            ' Characters without an image, including spaces (Trim leaves an empty name), are
            ' inserted as plain text.
            If My.Computer.FileSystem.FileExists(Lttr) Then
                'Make bitmap of letter file
                Dim LetterPic As Bitmap = New Bitmap(Lttr.Replace("\", IO.Path.DirectorySeparatorChar))
                ' Each image goes through the clipboard and replaces whatever the clipboard held.
                System.Windows.Forms.Clipboard.SetDataObject(LetterPic)
                Dim Format As Windows.Forms.DataFormats.Format = Windows.Forms.DataFormats.GetFormat(System.Windows.Forms.DataFormats.Bitmap)
                frmWorksheetForm.ActivityBox.Paste(Format)
            Else
                frmWorksheetForm.ActivityBox.SelectedText = Mid(G, X, 1)
                ' A space is followed by two more spaces, three in total, to widen the gap between
                ' image words.
                If Mid(G, X, 1) = " " Then frmWorksheetForm.ActivityBox.SelectedText = "  "
            End If
        Next X

    End Sub

End Module
