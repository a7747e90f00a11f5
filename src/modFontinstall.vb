' Copies a TrueType font from the application's data folder into the Windows fonts folder when it
' is not already there, then registers it with GDI and broadcasts a font-change notice so running
' windows can pick it up. Any exception ends the attempt with a message box, and the program
' carries on without the font.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.IO.File
Imports System.Runtime.InteropServices
Module modFontinstall
  Private Declare Function CreateScalableFontResource Lib "gdi32" Alias "CreateScalableFontResourceA" (ByVal fHidden As Integer, ByVal lpszResourceFile As String, ByVal lpszFontFile As String, ByVal lpszCurrentPath As String) As Integer
  Private Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" (ByVal lpFileName As String) As Integer
  Private Declare Function RemoveFontResource Lib "gdi32" Alias "RemoveFontResourceA" (ByVal lpFileName As String) As Integer
  Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
  Private Const WM_FONTCHANGE As Int32 = &H1D     '** 0x001D **
  ''' <summary>
  ''' Passing &amp;HFFFF as the window handle sends the message to every top-level window.
  ''' </summary>
  Private Const HWND_BROADCAST As Long = &HFFFF
  Sub InstallFonts()
    Try
      Dim tFileOriginal As String = My.Application.Info.DirectoryPath & "\data\fntAM2.ttf"
      Dim tFileNew As String = Environment.ExpandEnvironmentVariables("%WinDir%") & "\fonts\fntam2.ttf"
      ' Swaps the last three characters of the source path for "FOT", so "...\data\fntAM2.ttf"
      ' becomes "...\data\fntAM2.FOT", placing the resource file beside the source font.
      Dim tFileTemp As String = tFileOriginal.Substring(0, Len(tFileOriginal) - 3) & "FOT"
      Dim cSource As New FileInfo(tFileOriginal)
      Dim cFileNew As New FileInfo(tFileNew)
      ' An existing copy is kept, and the font is still added below.
      If cFileNew.Exists = False Then cSource.CopyTo(tFileNew)
      Dim lret As Integer = CreateScalableFontResource(0, tFileTemp, tFileNew, String.Empty)
      lret = AddFontResource(tFileNew)
      ' AddFontResource returns the number of fonts added, so zero means nothing was registered
      ' and no broadcast is sent.
      If lret > 0 Then SendMessage(HWND_BROADCAST, WM_FONTCHANGE, 0, 0)
    Catch ex As Exception
      VB.MsgBox("There was a error while trying to install the special worksheet font to your system. The program will still work as it should, but you may find that some worksheets will not export to an outside word processor.")
    End Try
  End Sub
End Module
