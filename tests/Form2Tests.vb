Imports evleRia.Module1

''' <summary>
''' The normal view (Form2) and the real view (Form2R) on loaded data, through their own handlers.
''' </summary>
Public Class Form2Tests
    Private Shared ReadOnly Black As Drawing.Color = Drawing.Color.Black
    Private Shared ReadOnly Green As Drawing.Color = Drawing.Color.Green
    Private Shared ReadOnly Blue As Drawing.Color = Drawing.Color.Blue

    ''' <summary>
    ''' Loads a HIS file (by default three lines of eight nodes over 13 steps of 0.1 s) and opens a
    ''' view on it from Form1.
    ''' </summary>
    Private Shared Function Open(ByVal View As String, Optional ByVal His As HisFile = Nothing) As Object
        Dim Forms = evleRia.My.MyProject.Forms
        If His Is Nothing Then His = New HisFile(3, 8, 13)
        His.Load()
        If View = "Form2" Then Forms.Form1.Command2.PerformClick() Else Forms.Form1.Command3.PerformClick()
        Return Activate(If(View = "Form2", CObj(Forms.Form2), Forms.Form2R))
    End Function

    ''' <summary>
    ''' Where a node is drawn, in the picture's pixels.
    ''' </summary>
    Private Shared Function Spot(ByVal View As Object, ByVal Ld As Short, ByVal nd As Short) As Drawing.Point
        Return New Drawing.Point(CInt((kx(Ld, nd) - Field(View, "Sc_L")) * TwPPx), CInt((ky(Ld, nd) - Field(View, "Sc_t")) * TwPPy))
    End Function

    Private Shared Sub Press(ByVal Control As Control, ByVal Button As MouseButtons, ByVal At As Drawing.Point, Optional ByVal OnEvent As String = "OnMouseDown")
        Fire(Control, OnEvent, New MouseEventArgs(Button, 1, At.X, At.Y, 0))
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub DrawsLinesBeamsAndMarkersAsTheSettingsSay(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   Dim Lines = Count(View.Picture1, Black), Beams = Count(View.Picture1, Green), Markers = Count(View.Picture1, Blue)
                   Assert.True(Lines > 100 And Beams > 10 And Markers > 0)
                   ' 線の太さ (Text4) widens the lines.
                   View.Text4.Text = "3"
                   Assert.True(Count(View.Picture1, Black) > Lines * 2)
                   View.Text4.Text = "1"
                   ' A larger marker (Slider2), then no markers at a magnification of 0 (Text2).
                   Field(View, "Slider2").Value = 5
                   Fire(Field(View, "Slider2"), "OnScroll", EventArgs.Empty)
                   Assert.True(Count(View.Picture1, Blue) > Markers)
                   View.Text2.Text = "0"
                   Assert.Equal(0, Count(View.Picture1, Blue))
                   ' Zoom (TrackBar1) doubles the scale, so the lines grow.
                   Field(View, "TrackBar1").Value = 1
                   Fire(Field(View, "TrackBar1"), "OnScroll", EventArgs.Empty)
                   Assert.True(Count(View.Picture1, Black) > Lines * 1.3)
                   ' At that zoom the view's scroll bars leave the scene where it stands.
                   Dim Edges = {Field(View, "Sc_L"), Field(View, "Sc_t")}
                   Scroll(View.HScroll2, View.HScroll2.Value)
                   Scroll(View.VScroll1, View.VScroll1.Value)
                   Assert.Equal(Edges, {Field(View, "Sc_L"), Field(View, "Sc_t")})
                   ' A near scale (Text1(1)) twice as long about halves the heights.
                   Dim Height = ky(2, 6)
                   View.Text1(1).Text = "100"
                   Assert.InRange(ky(2, 6) / Height, 0.3, 0.6)
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub TheMovementFactorTrailsAndHorizontalModeChangeTheNextFrame(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   View.Text7.Text = "0"
                   Scroll(View.HScroll1, 0)
                   Dim Still = kx(1, 5)
                   Scroll(View.HScroll1, 6)
                   Assert.Equal(Still, kx(1, 5))
                   View.Text7.Text = "1"
                   Scroll(View.HScroll1, 0)
                   Dim OneFrame = Count(View.Picture1, Black)
                   View.Check2.CheckState = CheckState.Checked
                   Scroll(View.HScroll1, 6)
                   Assert.True(Count(View.Picture1, Black) > OneFrame * 1.5)
                   View.Check1.CheckState = CheckState.Checked
                   Assert.Equal({"1", "0"}, {View.Text1(0).Text, View.Text2.Text})
                   View.Check1.CheckState = CheckState.Unchecked
                   Assert.Equal({"3", "1"}, {View.Text1(0).Text, View.Text2.Text})
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub TheSliderMovesInTimeAndShowsTheTension(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   Assert.Equal(CInt(XcMax), View.HScroll1.Maximum - View.HScroll1.LargeChange + 1)
                   Assert.Equal("ﾉｰﾄﾞNo.100", View.Label12.Text)
                   Dim Before = kx(2, 7)
                   Scroll(View.HScroll1, 7)
                   Assert.Equal("0.70", View.Label2.Text)
                   Assert.Equal(ThyDt(7, 0) & "kg", View.Label5.Text)
                   Assert.Equal(CInt(ThyDt(7, 0)), View.ProgressBar1.Value)
                   Assert.NotEqual(Before, kx(2, 7))
                   ' Image3's arrows choose the tension node, wrapping at either end.
                   Fire(View.Image3(1), "OnClick", EventArgs.Empty)
                   Assert.Equal({"ﾉｰﾄﾞNo.200", ThyDt(7, 1) & "kg"}, {View.Label12.Text, View.Label5.Text})
                   Fire(View.Image3(0), "OnClick", EventArgs.Empty)
                   Fire(View.Image3(0), "OnClick", EventArgs.Empty)
                   Assert.Equal({"ﾉｰﾄﾞNo.300", ThyDt(7, 2) & "kg"}, {View.Label12.Text, View.Label5.Text})
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub PlaysBackToTheEndInTheLoopAndByTheTimer(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   View.Text5.Text = "3.0"
                   Fire(View.Image0, "OnClick", EventArgs.Empty)
                   Assert.Equal(12, View.HScroll1.Value)
                   Assert.True(View.Image0.Visible)
                   Assert.Equal("1.20", View.Label2.Text)
                   ' With a wait, Timer1 plays; Image2 stops it. The wait may be cleared and may
                   ' have a fraction.
                   Scroll(View.HScroll1, 0)
                   View.Text6.Text = ""
                   View.Text6.Text = "0.5"
                   Fire(View.Image0, "OnClick", EventArgs.Empty)
                   Assert.Equal(5, View.Timer1.Interval)
                   View.Text6.Text = "100"
                   Assert.True(View.Timer1.Enabled And View.Image2.Visible)
                   Dim Picture As Drawing.Image = View.Picture1.Image
                   Fire(View.Timer1, "OnTick", EventArgs.Empty)
                   Assert.Equal(3, View.HScroll1.Value)
                   Assert.Equal({"0.30", ThyDt(3, 0) & "kg"}, {View.Label2.Text, View.Label5.Text})
                   Assert.NotSame(Picture, View.Picture1.Image)
                   ' The frame it replaced is released.
                   Assert.Throws(Of ArgumentException)(Function() Picture.Width)
                   Fire(View.Image2, "OnClick", EventArgs.Empty)
                   Assert.False(View.Timer1.Enabled)
                   Assert.True(View.Image0.Visible)
                   ' At the end the timer stops, unless Check4 repeats from step 0.
                   Scroll(View.HScroll1, 12)
                   View.Check4.CheckState = CheckState.Checked
                   Fire(View.Image0, "OnClick", EventArgs.Empty)
                   Fire(View.Timer1, "OnTick", EventArgs.Empty)
                   Assert.Equal(0, View.HScroll1.Value)
                   Assert.True(View.Timer1.Enabled)
                   View.Check4.CheckState = CheckState.Unchecked
                   Scroll(View.HScroll1, 12)
                   Fire(View.Timer1, "OnTick", EventArgs.Empty)
                   Assert.False(View.Timer1.Enabled)
                   Assert.True(View.Image0.Visible)
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub AClickOnANodeShowsItsData(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   Scroll(View.HScroll1, 4)
                   Press(View.Picture1, MouseButtons.Left, Spot(View, 2, 6))
                   Assert.StartsWith("ノードNo.306 (移動量 x=28,y=406,z=-198,θ=", View.NodData.Text)
                   Assert.EndsWith(" : 基準座標位 x=31,y=12,z=-6)", View.NodData.Text)
                   ' The beam node carries its beam force.
                   Press(View.Picture1, MouseButtons.Left, Spot(View, 3, 0))
                   Assert.EndsWith(",Beam3=" & BeamData(4, 0), View.NodData.Text)
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(2, 2))
                   Assert.Equal("該当ノードなし", View.NodData.Text)
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub TheArrowPadAndARightDragMoveTheView(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   Dim Top = Field(View, "Sc_t"), Left = Field(View, "Sc_L")
                   Press(View.Image1(1), MouseButtons.Left, Drawing.Point.Empty)
                   Assert.True(View.Timer2.Enabled)
                   Fire(View.Timer2, "OnTick", EventArgs.Empty)
                   Press(View.Image1(1), MouseButtons.Left, Drawing.Point.Empty, "OnMouseUp")
                   Assert.False(View.Timer2.Enabled)
                   Assert.Equal(Top + 2, Field(View, "Sc_t"))
                   ' Held, the bottom right arrow moves the view till it is 50 units right and down.
                   Press(View.Image1(6), MouseButtons.Left, Drawing.Point.Empty)
                   For Tick = 1 To 60
                       Fire(View.Timer2, "OnTick", EventArgs.Empty)
                   Next
                   Press(View.Image1(6), MouseButtons.Left, Drawing.Point.Empty, "OnMouseUp")
                   Assert.Equal({Left + 52, Top - 52}, {Field(View, "Sc_L"), Field(View, "Sc_t")})
                   Dim From = Spot(View, 1, 3)
                   Press(View.Picture1, MouseButtons.Right, New Drawing.Point(100, 100))
                   Press(View.Picture1, MouseButtons.Right, New Drawing.Point(140, 100), "OnMouseMove")
                   ' Form2 keeps the scene's edges in whole units.
                   Assert.InRange(Spot(View, 1, 3).X - From.X, 40 - TwPPx, 40 + TwPPx)
                   Assert.Equal(From.Y, Spot(View, 1, 3).Y)
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub ImgCopyPutsThePictureOnTheClipboard(ByVal Name As String)
        Ui.Run(Sub()
                   Dim View = Open(Name)
                   Clipboard.Clear()
                   View.ImgCopy.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   ' The copy outlasts the frames drawn after it: a paste still reads it.
                   Scroll(View.HScroll1, 1)
                   Assert.Null(Record.Exception(Sub() Clipboard.GetImage()))
               End Sub)
    End Sub

    <Theory, InlineData("Form2"), InlineData("Form2R")>
    Public Sub BackToForm1AndAViewOpenedAgainFollowsTheNewFile(ByVal Name As String)
        Ui.Run(Sub()
                   Dim Forms = evleRia.My.MyProject.Forms
                   Dim View = Open(Name)
                   View.Command1.PerformClick()
                   Assert.True(Forms.Form1.Visible)
                   Dim His As New HisFile(2, 5, 31)
                   His.ThyNodNo(0) = 77
                   His.Load()
                   View = If(Name = "Form2", CObj(Forms.Form2), Forms.Form2R)
                   View.Show()
                   Activate(View)
                   Assert.Equal(30, View.HScroll1.Maximum - View.HScroll1.LargeChange + 1)
                   Assert.Equal("ﾉｰﾄﾞNo.77", View.Label12.Text)
                   View.Close()
                   Assert.True(Forms.Form1.Visible)
               End Sub)
    End Sub
    <Fact>
    Public Sub TheRealViewDrawsTheBeamsAsWideAsTextBox1SaysFromTheNextFrame()
        Ui.Run(Sub()
                   Dim View = Open("Form2R")
                   Dim Beams = Count(View.Picture1, Green)
                   View.TextBox1.Text = "6"
                   Scroll(View.HScroll1, 0)
                   Assert.True(Count(View.Picture1, Green) > Beams * 2)
                   View.TextBox1.Text = "0"
                   Assert.Equal("1", View.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNormalViewsDepthScaleRunsFromOneOverTheRatioToOne()
        Ui.Run(Sub()
                   Dim View = Open("Form2")
                   ' The nodes lie at x = 5 nd + 1, so the far end of a line is at 36.
                   Dim Scale = CType(Field(View, "JoSuH"), Single(,))
                   Assert.Equal(1.0, Scale(1, 7), 4)
                   Assert.Equal(3 ^ (1 / 36) / 3, Scale(1, 0), 4)
                   View.Check3.CheckState = CheckState.Checked
                   Assert.Equal(1 / 3, Scale(1, 7), 4)
                   Assert.Equal(3 ^ (35 / 36) / 3, Scale(1, 0), 4)
                   ' A ratio of 0 goes back to 2.
                   View.Text1(0).Text = "0"
                   Assert.Equal("2", View.Text1(0).Text)
                   Assert.Equal(1 / 2, Scale(1, 7), 4)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNormalViewsTwistMarkersStayOnALineShorterThanTheFirst()
        Ui.Run(Sub()
                   Dim His As New HisFile(3, 8, 13)
                   His.ElMaxNo(1, 1) = 3
                   Dim View = Open("Form2", His)
                   Dim Origin As New Drawing.Point(CInt(-Field(View, "Sc_L") * TwPPx), CInt(-Field(View, "Sc_t") * TwPPy))
                   Dim Image = CType(View.Picture1.Image, Drawing.Bitmap)
                   For x = Origin.X - 2 To Origin.X + 2
                       For y = Origin.Y - 2 To Origin.Y + 2
                           Assert.NotEqual(Blue.ToArgb(), Image.GetPixel(x, y).ToArgb())
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ALeftDragPansTheNormalViewByTheTravelSinceThePressWithinFifty()
        Ui.Run(Sub()
                   Dim View = Open("Form2")
                   Dim Start = View.HScroll2.Value
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(300, 200))
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(280, 210), "OnMouseMove")
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(270, 210), "OnMouseMove")
                   Assert.Equal({Start + 30, -10}, {View.HScroll2.Value, View.VScroll1.Value})
                   ' Past ±50 a bar stays where it is.
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(300 - (50 - Start) - 1, 150), "OnMouseMove")
                   Assert.Equal({Start + 30, 50}, {View.HScroll2.Value, View.VScroll1.Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub ALeftDragTurnsTheRealViewAndTheAnglesWrapIntoMinus180To179()
        Ui.Run(Sub()
                   Dim View = Open("Form2R")
                   Dim Start = View.HScroll2.Value
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(10, 10))
                   ' Two degrees a unit of travel: 100 units right and 30 down.
                   Press(View.Picture1, MouseButtons.Left, New Drawing.Point(10 + CInt(100 * TwPPx), 10 + CInt(30 * TwPPy)), "OnMouseMove")
                   Assert.Equal(Start + 200 - 360, View.HScroll2.Value)
                   Assert.Equal(60, View.VScroll1.Value)
               End Sub)
    End Sub
End Class
