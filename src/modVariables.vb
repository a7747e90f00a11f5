' Holds the program-wide state that the activity builders share as public module fields: the word
' and definition lists, layout and font choices, puzzle grids and per-activity options. Builders
' read and write these fields directly, so values set by one step carry over to the steps after
' it, such as TotalWords, Word, PuzzleSizeX and WordUsed in the snake search.
Imports System.Drawing.Brush
Module modVariables

    '----these hold general information for the program----
    Public ActivityName, ListPath, FolderPath, LangHold, ListName As String
    Public Regged, ActivityRegged, FullRegged, PartialRegged As Boolean
    Public LicenseType, RegUserName As String
    Public WordsOnly As Boolean
    Public CurList, CurFolder As String
    Public ReadFile As System.IO.StreamReader
    '----Word Variables---
    Public TotalWords, ActivityNumber As Integer
    Public PageWidth As Integer = 80
    ''' <summary>
    ''' Word and Definition allow indexes up to 1000; the snake search reads slots 1 to TotalWords.
    ''' </summary>
    Public Word(1000), Definition(1000) As String, WSTitle, BL1, BL2, WSDirections, ActivityOptions, PreferredFont As String
    '----option variables----
    Public RegCheck As Boolean
    '----Word Search---
    Public DHClueOption, PuzzleSizeX, PuzzleSizeY As Integer, WSShape(100, 100), PFilled(100, 100) As Boolean, WordUsed(1000) As Boolean, MakeEasy, JustASquare As Boolean
    Public BiggestWordNumber As Integer, CurrentWord As String, GiveDef As Boolean, FLList As Boolean
    '----Never Miss----
    Public Wordnumber As Integer

    '--Passing through Dialog--
    Public DefaultLanguage As String
    Public AutoClipArtFile As String
    Public AutoClipArt As Boolean
    Public WhereFrom As String
    Public PuzColor As Color
    Public BC As Brush

    '--Spinning Wheel--
    Public SpinType As Integer
    Public WheelPic As Image

    '--Picross--
    Public ShowTrace, UltraLight, ExtraLarge, GiveWord As Boolean

    '--Color IN--
    Public PicrossFileName, ColorInFile As String

    '--Riddles--
    Public TheRiddle, TheAnswer As String, TotalWordsHold As Integer

    '--Cloze--
    Public WSFont, WSFont2 As Font
    Public Color1, Color2 As Color
    Public ClozeStyle As Integer
    Public MorePerPage As Boolean
    ''' <summary>
    ''' Private font collection; the snake search uses Families(1), so at least two families must be
    ''' loaded before it runs.
    ''' </summary>
    Public pFC As New Drawing.Text.PrivateFontCollection

    Public WordsHold(1000), DefsHold(1000), Code(25) As String

    '--Tips and Notes--
    Public TipsOn, ShowTips As Boolean
    Public TipNumber As Integer

    '-- Guess Who --
    Structure GameInfoType
        Dim GName As String
        Dim GUname As String
        Dim GRegCode As String
    End Structure
    Public GameInfo(100) As GameInfoType

    ''' <summary>
    ''' Declares the ANSI CreateFontA from GDI; the fourteen parameters follow that function's order
    ''' and end with the face name.
    ''' </summary>
    Declare Function CreateFont Lib "gdi32" Alias "CreateFontA" (ByVal h As Integer, ByVal W As Integer, ByVal E As Integer, ByVal O As Integer, ByVal p4 As Integer, ByVal I As Integer, ByVal u As Integer, ByVal S As Integer, ByVal c As Integer, ByVal OP As Integer, ByVal CP As Integer, ByVal Q As Integer, ByVal PAF As Integer, ByVal F As String) As IntPtr

End Module
