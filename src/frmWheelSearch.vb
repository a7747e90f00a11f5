''' <summary>
''' Builds the wheel search: letters on concentric rings around a centre, every chosen word hidden
''' along a ring or along a spoke, the other cells filled with random letters. SpinType 1 lets the
''' words read only clockwise (and outward along a spoke); SpinType 2 either way. The accepted wheel
''' goes into the worksheet, and the key (the same wheel with only the hidden words' letters) into
''' the answer key.
''' </summary>
Public Class frmWheelSearch
    Public Const Rings As Integer = 12, Sectors As Integer = 36
    ''' <summary>The letter in each ring (1 = innermost) and sector (0 = top, then clockwise).</summary>
    Public Wheel(Rings, Sectors - 1) As String
    ''' <summary>True where a cell holds a letter of a hidden word.</summary>
    Public Hidden(Rings, Sectors - 1) As Boolean
    ''' <summary>
    ''' Where word N starts (ring and sector), whether it runs along a spoke, and its step: +1
    ''' clockwise or outward, -1 the other way. PlacedRing(N) = 0 for a word left out.
    ''' </summary>
    Public PlacedRing(1000), PlacedSector(1000), PlacedStep(1000) As Integer, OnSpoke(1000) As Boolean
    Private ReadOnly Rand As New Random()
    Private KeyPic As Image

    Private Sub frmWheelSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        lblLabel2.BackColor = Color.Transparent
        For Each B As Button In New Button() {btnSpin, btnAccept}
            B.Image = My.Resources.NBButton
            B.ImageAlign = ContentAlignment.MiddleLeft
            B.Cursor = Cursors.Hand
        Next
        Spin()
    End Sub

    Private Sub btnSpin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpin.Click
        Spin()
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Dim PicFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
        frmWorksheetForm.ActivityBox.SelectionAlignment = HorizontalAlignment.Center
        Clipboard.SetDataObject(WheelPic)
        frmWorksheetForm.ActivityBox.Paste(PicFormat)
        frmWorksheetForm.AnswerBox.SelectionAlignment = HorizontalAlignment.Center
        Clipboard.SetDataObject(KeyPic)
        frmWorksheetForm.AnswerBox.Paste(PicFormat)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lays out a new wheel, longest words first, trying again with fresh layouts until every word
    ''' fits. Words that fit in no layout are reported and left out.
    ''' </summary>
    Public Sub Spin()
        Dim Order = Enumerable.Range(1, TotalWords).OrderByDescending(Function(N) Letters(N).Length).ToList()
        Dim Missing As New List(Of String)
        For Tries As Integer = 1 To 200
            Array.Clear(Wheel, 0, Wheel.Length)
            Array.Clear(Hidden, 0, Hidden.Length)
            Array.Clear(PlacedRing, 0, PlacedRing.Length)
            Missing.Clear()
            For Each N As Integer In Order
                If Not Place(N) Then Missing.Add(Word(N))
            Next
            If Missing.Count = 0 Then Exit For
        Next
        If Missing.Count > 0 Then
            MsgBox("These words would not fit on the wheel and are left out of it: " & String.Join(", ", Missing))
        End If
        For R As Integer = 1 To Rings
            For S As Integer = 0 To Sectors - 1
                If Wheel(R, S) = "" Then Wheel(R, S) = Chr(65 + Rand.Next(26))
            Next
        Next
        WheelPic = Draw(False)
        KeyPic = Draw(True)
        PictureBox1.Image = WheelPic
    End Sub

    Private Function Letters(ByVal N As Integer) As String
        Return UCase(Word(N)).Replace(" ", "")
    End Function

    ''' <summary>The cell of letter I of a word placed at ring R, sector S with the given step.</summary>
    Private Shared Sub CellOf(ByVal R As Integer, ByVal S As Integer, ByVal Spoke As Boolean, ByVal StepBy As Integer, ByVal I As Integer, ByRef CR As Integer, ByRef CS As Integer)
        If Spoke Then
            CR = R + I * StepBy : CS = S
        Else
            CR = R : CS = ((S + I * StepBy) Mod Sectors + Sectors) Mod Sectors
        End If
    End Sub

    ''' <summary>Tries random places for word N; letters may cross where they are the same.</summary>
    Private Function Place(ByVal N As Integer) As Boolean
        Dim L As String = Letters(N)
        Dim CR, CS As Integer
        If L.Length = 0 Or (L.Length > Sectors And L.Length > Rings) Then Return False
        For Attempt As Integer = 1 To 400
            Dim Spoke As Boolean = L.Length <= Rings AndAlso (L.Length > Sectors OrElse Rand.Next(4) = 0)
            Dim StepBy As Integer = If(SpinType = 2 AndAlso Rand.Next(2) = 0, -1, 1)
            Dim R, S As Integer
            S = Rand.Next(Sectors)
            If Spoke Then
                R = If(StepBy = 1, 1 + Rand.Next(Rings - L.Length + 1), L.Length + Rand.Next(Rings - L.Length + 1))
            Else
                R = 1 + Rand.Next(Rings)
            End If
            Dim Fits As Boolean = True
            For I As Integer = 0 To L.Length - 1
                CellOf(R, S, Spoke, StepBy, I, CR, CS)
                If Wheel(CR, CS) <> "" And Wheel(CR, CS) <> L(I) Then Fits = False : Exit For
            Next
            If Fits Then
                For I As Integer = 0 To L.Length - 1
                    CellOf(R, S, Spoke, StepBy, I, CR, CS)
                    Wheel(CR, CS) = L(I)
                    Hidden(CR, CS) = True
                Next
                PlacedRing(N) = R : PlacedSector(N) = S : PlacedStep(N) = StepBy : OnSpoke(N) = Spoke
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Draws the wheel; the key shows only the letters of the hidden words.</summary>
    Private Function Draw(ByVal KeyOnly As Boolean) As Bitmap
        Dim Pic As New Bitmap(640, 640)
        Dim Unit As Single = 320 / (Rings + 6)
        Using G As Graphics = Graphics.FromImage(Pic), F As New Font(PreferredFont, Unit * 0.6F, FontStyle.Bold, GraphicsUnit.Pixel)
            G.Clear(Color.White)
            Dim Centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For R As Integer = 0 To Rings
                Dim Radius As Single = (5.5F + R) * Unit
                G.DrawEllipse(Pens.LightGray, 320 - Radius, 320 - Radius, 2 * Radius, 2 * Radius)
            Next
            For R As Integer = 1 To Rings
                For S As Integer = 0 To Sectors - 1
                    If KeyOnly And Not Hidden(R, S) Then Continue For
                    Dim Angle As Double = 2 * Math.PI * S / Sectors - Math.PI / 2
                    G.DrawString(Wheel(R, S), F, Brushes.Black, CSng(320 + (5 + R) * Unit * Math.Cos(Angle)), CSng(320 + (5 + R) * Unit * Math.Sin(Angle)), Centre)
                Next
            Next
        End Using
        Return Pic
    End Function
End Class
