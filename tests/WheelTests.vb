''' <summary>
''' Wheel Search: the dialog that frmPleaseWait shows, and the rules its wheel keeps.
''' </summary>
Public Class WheelTests

    ''' <summary>Runs Wheel Search on the first Count words of a list; returns the wheel as accepted.</summary>
    Private Shared Function MakeWheel(ByVal Count As Integer, ByVal Either As Boolean, ByRef Sheet As frmWorksheetForm) As frmWheelSearch
        ' Stays Nothing unless the wheel dialog actually opens; the handler below fills it in, and
        ' the test asserts that it did.
        Dim Shown As frmWheelSearch = Nothing
        StartActivity("Wheel Search", "Reading Words", Count)
        Forms.frmOptionsWordSearch1.rbBankC.Checked = True
        Forms.frmOptionsWordSearch1.rbChoice2.Checked = Either
        Forms.frmOptionsWordSearch1.Button1.PerformClick()
        ' This is set before MakeSheet because the wheel dialog opens while MakeSheet waits. The
        ' Ui timer passes it here through BeginInvoke, and any other modal dialog that is not a
        ' message box would also reach this cast.
        DialogHandler = Sub(F)
                            Shown = CType(F, frmWheelSearch)
                            Shown.btnSpin.PerformClick()
                            Shown.btnAccept.PerformClick()
                        End Sub
        Sheet = MakeSheet()
        Return Shown
    End Function

    <Theory>
    <InlineData(10, False)>
    <InlineData(30, True)>
    Public Sub EveryWordIsHiddenOnceAlongARingOrSpokeInAnAllowedDirection(ByVal Count As Integer, ByVal Either As Boolean)
        ' Runs on the shared STA form thread; a failed assertion there is rethrown to the test
        ' runner.
        Ui.Run(Sub()
                   Dim Sheet As frmWorksheetForm = Nothing
                   Dim Wheel = MakeWheel(Count, Either, Sheet)
                   Assert.NotNull(Wheel)
                   ' rbChoice2 selects spin type 2, which allows other directions; otherwise every
                   ' word must run forward with step 1.
                   Assert.Equal(If(Either, 2, 1), SpinType)
                   Assert.Equal(Count, TotalWords)
                   Assert.DoesNotContain(Messages, Function(M) M.Contains("would not fit"))
                   ' Row 0 stays unused because rings are numbered from 1.
                   Dim Covered(frmWheelSearch.Rings, frmWheelSearch.Sectors - 1) As Boolean
                   For N = 1 To TotalWords
                       Dim Letters = UCase(Word(N)).Replace(" ", "")
                       Assert.NotEqual(0, Wheel.PlacedRing(N))
                       If Not Either Then Assert.Equal(1, Wheel.PlacedStep(N))
                       For I = 0 To Letters.Length - 1
                           Dim R = Wheel.PlacedRing(N), S = Wheel.PlacedSector(N)
                           ' Spoke words move outward one ring per step. Ring words wrap around
                           ' the sectors, and the double Mod keeps negative steps in range, so
                           ' sector 0 with step -1 gives Sectors - 1 for the second letter.
                           If Wheel.OnSpoke(N) Then R += I * Wheel.PlacedStep(N) Else S = ((S + I * Wheel.PlacedStep(N)) Mod frmWheelSearch.Sectors + frmWheelSearch.Sectors) Mod frmWheelSearch.Sectors
                           Assert.Equal(CStr(Letters(I)), Wheel.Wheel(R, S))
                           Covered(R, S) = True
                       Next
                   Next
                   ' The key shows exactly the cells of the hidden words; every cell holds a letter.
                   For R = 1 To frmWheelSearch.Rings
                       For S = 0 To frmWheelSearch.Sectors - 1
                           ' Words may share cells as long as the letters match, so the key is
                           ' compared cell by cell rather than by counting letters.
                           Assert.Equal(Covered(R, S), Wheel.Hidden(R, S))
                           Assert.Matches("^[A-Z]$", Wheel.Wheel(R, S))
                       Next
                   Next
                   Assert.Contains("Word Bank:", Sheet.ActivityBox.Text)
                   Assert.True(Sheet.btnShowKey.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AWordTooLongForAnyRingIsReported()
        Ui.Run(Sub()
                   StartFresh()
                   TotalWords = 2
                   Word(1) = "photosynthesis"
                   Word(2) = "supercalifragilisticexpialidociousness"
                   SpinType = 1
                   ' The globals are set directly and Spin runs without showing the dialog, so no
                   ' handler is needed, and the form is disposed by hand.
                   Dim Wheel As New frmWheelSearch()
                   Wheel.Spin()
                   Assert.Contains(Messages, Function(M) M.Contains("would not fit") And M.EndsWith("supercalifragilisticexpialidociousness"))
                   ' A word that is not placed keeps ring 0, and it does not stop the shorter word
                   ' from being placed.
                   Assert.Equal(0, Wheel.PlacedRing(2))
                   Assert.NotEqual(0, Wheel.PlacedRing(1))
                   Wheel.Dispose()
               End Sub)
    End Sub
End Class
