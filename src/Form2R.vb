' Projects the 3D node coordinates in Zahyo into a rotatable perspective view and animates the
' displacements in Dt, one time step per HScroll1 value. The lines run 0 to LdMax, and row LdMax+1
' holds the optional beam nodes. Jousu turns the two view angles, the viewing distance and the
' scale into a projected base point per node (RealXY) and into coefficients (XbR, YbR) that map
' x/y/z displacement onto screen x/y. HiDrow adds the displacement at the current step to get
' kx/ky, then draws the polylines, the rotation ticks and the beam segments. Resize sets the
' world-to-pixel window (Sc_L, Sc_t, Sc_W, Sc_H, TwPPx, TwPPy), which HiDrow and the mouse hit
' test share. Jousu must run before HiDrow whenever the angles, distance or scale change.
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form2R
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Playback state: 0 while the blocking loop in Image0_Click runs, 1 when a stop was requested,
    ''' 2 when playback is handed to Timer1.
    ''' </summary>
    Dim DrStop As Int16
    Dim KinSke, KinBai, JoSu As Single
    Dim SPoint As Int16
    ''' <summary>
    ''' Used only as a marker in Form2R_Activated, showing whether the arrays were already sized for
    ''' the current NodDtDimMax.
    ''' </summary>
    Dim JoSuH(,) As Single
    Dim XMax, Xmin As Single
    ''' <summary>
    ''' Index of the Image1 arrow being held down, read by Timer2_Tick.
    ''' </summary>
    Dim Scl As Int16
    Dim PicLeftM As Integer
    ''' <summary>
    ''' Zoom factor, set to 2^TrackBar1.Value; Resize divides the world window by it, so larger
    ''' values show a smaller area.
    ''' </summary>
    Dim Bai As Single
    ''' <summary>
    ''' Base world window before panning: PSW is fixed at 100 units wide, and PSH is a negative
    ''' height taken from the picture's aspect ratio.
    ''' </summary>
    Dim PST, PSL, PSW, PSH As Int16 'pic変換
    ''' <summary>
    ''' Pan offsets added to PSL/PST, stepped by Timer2 while an arrow is held; they survive resize
    ''' and zoom.
    ''' </summary>
    Dim PslP, PstP As Single
    ''' <summary>
    ''' Column of ThyDt shown in Label5, chosen with the Image3 arrows.
    ''' </summary>
    Dim kgHyuNo As Int16
    Dim Xo As Single
    Dim ZMax, ZMin, Zo As Single
    ''' <summary>
    ''' Per node [line, node]: projected base x/y (RealXY), and the screen-x (XbR) and screen-y
    ''' (YbR) weights for x, y and z displacement.
    ''' </summary>
    Dim RealXY(,,) As Single
    Dim XbR(,,) As Single
    Dim YbR(,,) As Single
    Dim StepN As Short
    ''' <summary>
    ''' Visible window in world units; a world point maps to pixels as ((x - Sc_L) * TwPPx, (y -
    ''' Sc_t) * TwPPy).
    ''' </summary>
    Dim Sc_W, Sc_H, Sc_t, Sc_L As Single

    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged

        ' Checking forces viewing distance 1 and tick factor 0, which makes HiDrow skip the
        ' rotation ticks.
        If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
            Text1(0).Text = 1
            Text1(0).Enabled = False
            Text2.Text = 0
            Text2.Enabled = False
        Else
            Text1(0).Text = 3
            Text1(0).Enabled = True
            Text2.Text = 1
            Text2.Enabled = True
        End If

    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Setting DrStop makes a running playback loop exit at its next check before this form
        ' closes.
        DrStop = 1
        Form1.Show()
        Me.Close()
    End Sub
    Private Sub Form2R_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        On Error Resume Next
        ' The arrays are rebuilt only when their size no longer matches NodDtDimMax; under On
        ' Error Resume Next a failing UBound falls through to the rebuild.
        If JoSuH IsNot Nothing AndAlso UBound(JoSuH, 2) = NodDtDimMax Then Exit Sub

        ReDim JoSuH(LdMax + 1, NodDtDimMax)
        ' A scroll bar's highest reachable Value is Maximum - LargeChange + 1, so this makes XcMax
        ' the last selectable step.
        HScroll1.Maximum = XcMax + HScroll1.LargeChange - 1
        Text3(0).Text = SKukan
        Text3(1).Text = EKukan

        ' The progress bar starts scaled to column 0 of ThyDt at the last step; HiDrow widens it
        ' if a step exceeds it.
        ProgressBar1.Maximum = ThyDt(HScroll1.Maximum - HScroll1.LargeChange + 1, 0)
        StepN = Val(Text5.Text)

        ' With a single node column the previous/next arrows are hidden.
        If ThyNodMax = 0 Then
            Image3(0).Visible = False
            Image3(1).Visible = False
            Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(ThyNodMax)
        Else
            Image3(0).Visible = True
            Image3(1).Visible = True
            ' Wraps the selected column back into range in case the node count shrank since the
            ' last activation.
            kgHyuNo = kgHyuNo Mod (ThyNodMax + 1)
            Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(kgHyuNo)
        End If


    End Sub
    Private Sub Form2R_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Dim sw As New Stopwatch

        sw.Start()
        ' ロード時に実行する内容を記述

        Bai = 1
        ' Reads the input boxes before the first projection, because Jousu and HiDrow depend on
        ' them.
        KinBai = Val(Text1(0).Text)
        KinSke = Val(Text1(1).Text)
        SPoint = Val(Text1(2).Text)
        sw.Stop()


        Jousu()
        HiDrow()

    End Sub
    Private Sub Form2R_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        Dim sw As New Stopwatch

        sw.Start()
        ' リサイズ時に実行
        Picture1.Width = Me.Width - 94 ' ウィンドウサイズとcomponentの位置関係を保つように設定する。
        Picture1.Height = Me.Height - 29
        Picture1.Refresh()
        Picture1.Left = 20
        Picture1.Top = 40

        If Bai = 0 Then Bai = 1
        PSW = 100
        ' Example: for a 404x204 picture, PSH = -100*200/400 = -50; with Bai 1 that gives PSL =
        ' -50, PST = 25, TwPPx = 4 and TwPPy = -4, so world (0,0) lands at pixel (200,100), the
        ' centre. Because TwPPy is negative, larger world y is drawn higher.
        PSH = -100 * (Picture1.Height - 4) / (Picture1.Width - 4)
        PSL = -50 / Bai
        PST = PSH / -2 / Bai

        Sc_W = PSW / Bai
        Sc_H = PSH / Bai

        ' Pixels per world unit; the 4 subtracted matches the picture border, and HiDrow and the
        ' hit test both use these factors.
        TwPPx = (Picture1.Width - 4) / Sc_W
        TwPPy = (Picture1.Height - 4) / Sc_H

        ' Right-drag panning in MouseMove changes Sc_L/Sc_t directly, so a resize or zoom replaces
        ' it with the base window plus the arrow-pan offsets.
        Sc_L = PSL + PslP
        Sc_t = PST + PstP

        Frame1.Left = Me.ClientRectangle.Width - 70
        Frame2.Top = Me.ClientRectangle.Height - 45

        Frame3.Left = Me.ClientRectangle.Width - 66
        Frame3.Top = Me.ClientRectangle.Height - 120

        ' SKukan is the first node index Jousu projects on each line.
        SKukan = Val(Text3(0).Text)
        EKukan = Val(Text3(1).Text)
        sw.Stop()
        Console.WriteLine("resize:{0}", sw.Elapsed)

        Dim SpaceCnt As Int16
        Dim sw2 As New Stopwatch

        sw2.Start()
        ' While STB is True, the resize only relays out and does not recompute or redraw.
        If STB = False Then
            Jousu()
        End If
        sw2.Stop()
        Console.WriteLine("条数関数呼び出し時間:{0}", sw2.Elapsed)
        sw2.Reset()

        sw2.Start()
        If STB = False Then
            HiDrow()
        End If
        sw2.Stop()
        Console.WriteLine("描画時間:{0}", sw2.Elapsed)

        ' Pads the title with spaces in proportion to the window width, clamped to 0–200.
        SpaceCnt = Me.ClientRectangle.Width / 6.5 - 50
        If SpaceCnt < 0 Then
            SpaceCnt = 0
        ElseIf SpaceCnt > 200 Then
            SpaceCnt = 200
        End If
        Text = "画像シミュレーション画面(リアルモード)" & Space(SpaceCnt) & "By N.Norrodor"
    End Sub
    Private Sub Form2R_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops any playback loop and returns to Form1 however the form is closed.
        DrStop = 1
        Form1.Show()
    End Sub
    ''' <summary>
    ''' Called directly by playback, the scroll handler and the timer, not through an event.
    ''' </summary>
    Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
        'HScroll1 動画表示（パラパラ・アニメ）
        Label2.Text = VB6.Format(newScrollValue * Form1.Text1.Text, "###0.00")
        HiDrow()
    End Sub
    Private Sub HScroll2_Change(ByVal newScrollValue As Integer)
        ' A new horizontal angle changes every projected point, so the projection is recomputed
        ' before drawing.
        Jousu()
        HiDrow()
    End Sub
    Private Sub Image0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image0.Click
        ' Play button: hides itself and shows Image2 as the stop button.
        DrStop = 0

        Image0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Image0.Visible = False
        Image2.Visible = True
' Restart point used when repeat (Check4) is on.
Saisyo:
        ' A zero speed value runs a blocking loop. DoEvents inside it lets the stop button,
        ' Command1 or Text6 change DrStop, which ends the loop.
        If Val(Text6.Text) = 0 Then
            Timer1.Enabled = False

            Do While True
                ' Stops rather than overshooting: at Value 8, StepN 3 and a last step of 10, 11 >
                ' 10 so the loop exits.
                If HScroll1.Value + StepN <= HScroll1.Maximum - HScroll1.LargeChange + 1 Then
                    HScroll1.Value = HScroll1.Value + StepN
                    HScroll1_Change(HScroll1.Value)
                    Application.DoEvents()
                Else
                    Exit Do
                End If
                If DrStop > 0 Then Exit Do
            Loop

        Else
            ' A nonzero speed hands playback to Timer1 at Text6*10 ms per frame, and DrStop 2
            ' marks timer mode.
            Timer1.Interval = Val(Text6.Text) * 10
            Timer1.Enabled = True
            DrStop = 2
            Exit Sub
        End If
        If Check4.CheckState = System.Windows.Forms.CheckState.Checked And DrStop = 0 Then
            HScroll1.Value = 0
            GoTo Saisyo
        End If
        ' After the loop, the play button is restored unless Text6 switched to timer mode in the
        ' meantime (DrStop 2), in which case Timer1 continues.
        If DrStop <= 1 Then
            Timer1.Enabled = False
            Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
            Image0.Visible = True
            Image2.Visible = False
        ElseIf DrStop = 2 Then
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Image1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown

        ' MouseButtons.Left is &H100000 and Right is &H200000, so the integer division yields 1
        ' for left and 2 for right.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = Image1.GetIndex(eventSender)

        Image1(Index).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ' Timer2 keeps panning in this arrow's direction until the mouse is released.
        Scl = Index
        Timer2.Enabled = True
    End Sub
    Private Sub Image1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = Image1.GetIndex(eventSender)
        Image1(Index).BorderStyle = System.Windows.Forms.BorderStyle.None
        Timer2.Enabled = False
    End Sub
    Private Sub Image2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image2.Click
        DrStop = 1
        Timer1.Enabled = False
        Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Image0.Visible = True
        Image2.Visible = False
    End Sub
    Private Sub Image3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image3.Click
        Dim Index As Short = Image3.GetIndex(eventSender)
        ' Index 0 steps back and index 1 steps forward. VB Mod keeps the sign, so with ThyNodMax
        ' 3, (0 - 1) Mod 4 = -1, and the next line wraps that to 3.
        kgHyuNo = (kgHyuNo + (Index * 2 - 1)) Mod (ThyNodMax + 1)
        If kgHyuNo < 0 Then kgHyuNo = ThyNodMax
        Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(kgHyuNo)
        Label5.Text = VB6.Format(ThyDt(HScroll1.Value, kgHyuNo), "###0kg")
    End Sub
    Public Sub ImgCopy_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ImgCopy.Click
        My.Computer.Clipboard.Clear()
        ' Copies the current picture into a new bitmap before putting it on the clipboard.
        My.Computer.Clipboard.SetImage(New System.Drawing.Bitmap(Picture1.Image))
    End Sub
    Private Sub Picture1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        Dim i As Int16
        Dim j As Int16
        Dim kmx, tkx, kmy, tky As Single
        Dim JNo, Kaiten As Integer

        ' Records the press point; for a left press the current angles become the baseline for
        ' drag rotation in MouseMove.
        MosXY(0) = X
        MosXY(1) = Y
        If Button = 1 Then
            Rxy(0) = HScroll2.Value
            Rxy(1) = VScroll1.Value
        ElseIf Button = 2 Then
            Me.Cursor = Cursors.SizeAll
        End If
        Debug.Print(VB6.TabLayout(X, Y))

        ' Hit test: each node's kx/ky from the last HiDrow is converted to pixels as HiDrow does,
        ' and the first node within ±6 pixels of the click is taken. Lines are searched first and
        ' the beam row only if none matched.
        If Button = 1 Then
            NodData.Text = "検索中"
            Dim Nom As Single = 3
            JNo = -1
            Kaiten = 0

            For j = 0 To LdMax
                For i = 0 To ElMaxNo(1, j)
                    tkx = CInt((kx(j, i) - Sc_L) * TwPPx)
                    tky = CInt((ky(j, i) - Sc_t) * TwPPy)

                    If X > tkx - Nom * 2 And X < tkx + Nom * 2 And _
                            Y > tky - Nom * 2 And Y < tky + Nom * 2 Then
                        Kaiten = i
                        JNo = j
                        kmx = tkx
                        kmy = tky

                        Exit For
                    End If

                Next i
                ' The inner Exit For only leaves the node loop, so this stops the line loop as
                ' well.
                If JNo > -1 Then Exit For
            Next j

            If JNo = -1 And BeamNODMax >= 0 Then
                j = LdMax + 1
                For i = 0 To BeamNODMax
                    tkx = CInt((kx(j, i) - Sc_L) * TwPPx)
                    tky = CInt((ky(j, i) - Sc_t) * TwPPy)

                    If X > tkx - Nom * 2 And X < tkx + Nom * 2 And _
                            Y > tky - Nom * 2 And Y < tky + Nom * 2 Then
                        Kaiten = i
                        JNo = j
                        kmx = tkx
                        kmy = tky

                        Exit For
                    End If

                Next i
            End If
            If JNo > -1 Then
                ' The angle is (Dt channel 3 + SyokiKaiten) / 1000 in radians, converted to whole
                ' degrees: 1571 gives 1.571 * 180 / 3.1416 ≈ 90.01, truncated to 90.
                NodData.Text = "ノードNo." & NodChk(JNo, Kaiten) & " (移動量 x=" & Dt(JNo, 0, Kaiten, HScroll1.Value) & ",y=" & Dt(JNo, 1, Kaiten, HScroll1.Value) & ",z=" & Dt(JNo, 2, Kaiten, HScroll1.Value) & ",θ=" & Int((Dt(JNo, 3, Kaiten, HScroll1.Value) + SyokiKaiten(JNo, Kaiten)) / 1000 * 180 / 3.1416) & " : 基準座標位 x=" & Zahyo(JNo, 0, Kaiten) & ",y=" & Zahyo(JNo, 1, Kaiten) & ",z=" & Zahyo(JNo, 2, Kaiten) & ")"

                Dim hh As Int16

                ' Appends the step's value for every beam entry whose name matches this node.
                If BeamDataCnt > 0 Then
                    For hh = 0 To BeamDataCnt - 1
                        If BeamDataName(0, hh) = NodChk(JNo, Kaiten) Then
                            NodData.Text = NodData.Text & ",Beam" & BeamDataName(1, hh) & "=" & BeamData(HScroll1.Value, hh)
                        End If
                    Next

                End If
                Me.Cursor = Cursors.Cross
            Else
                Me.Cursor = Cursors.Help
                If JNo = -1 Then
                    NodData.Text = "該当ノードなし"
                Else

                End If
            End If
        Else

        End If
    End Sub
    Private Sub Picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        ' 値を反映
        If Button = 1 Then
            ' Left drag rotates the view: the pixel delta is turned into world units, times -2,
            ' added to the start angle, and wrapped into -180..179 by +540 Mod 360 - 180 (170 plus
            ' 20 gives 730 Mod 360 - 180 = -170). True is -1 in VB, so past 90° of elevation the
            ' factor becomes -1 and horizontal dragging reverses.
            HScroll2.Value = ((Rxy(0) + (MosXY(0) - X) / TwPPx * -2 * ((Math.Abs(VScroll1.Value) > 90) * 2 + 1) + 540) Mod 360) - 180
            HScroll2_Change(HScroll2.Value)
            VScroll1.Value = ((Rxy(1) + (MosXY(1) - Y) / TwPPy * -2 + 540) Mod 360) - 180
            ' Each Change call runs Jousu and HiDrow, so one move event projects and draws twice.
            VScroll1_Change(VScroll1.Value)
        ElseIf Button = 2 Then

            ' Right drag pans by the pixel movement converted to world units; MosXY is updated so
            ' each move applies only the new delta.
            Sc_t = Sc_t + (MosXY(1) - Y) / TwPPy
            MosXY(1) = Y

            Sc_L = Sc_L + (MosXY(0) - X) / TwPPx
            MosXY(0) = X

            HiDrow()

        End If

    End Sub
    Private Sub Picture1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Slider1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Reruns the full layout, which also recomputes and redraws.
        Form2R_Resize(Me, New System.EventArgs())
    End Sub
    Private Sub Slider2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        HiDrow()
    End Sub
    Private Sub Slider2_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If STB = False Then
            HiDrow()
        End If
    End Sub
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        Dim Index As Short = Text1.GetIndex(eventSender)
        ' Keeps the last numeric value for each box so that writing the same value again does not
        ' trigger another recompute.
        Static jouhon(2) As Int64

        If jouhon(Index) = Val(Text1(Index).Text) Then Exit Sub
        jouhon(Index) = Val(Text1(Index).Text)
        ' A zero viewing distance is replaced with 2; that assignment re-enters this handler,
        ' which then recomputes.
        If Val(Text1(0).Text) = 0 Then
            Text1(0).Text = 2
            Exit Sub
        End If
        If STB = False Then
            Jousu()
        End If
        If STB = False Then
            HiDrow()
        End If

    End Sub
    Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
        If STB = False Then
            HiDrow()
        End If
    End Sub
    Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
        Dim Index As Short = Text3.GetIndex(eventSender)
    End Sub
    Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged
        ' Line width for the drawn lines; zero is turned into 1.
        If Val(Text4.Text) = 0 Then
            Text4.Text = 1
        Else

        End If
        If STB = False Then
            HiDrow()
        End If

    End Sub
    Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
        ' The playback step must be at least 1; it also becomes the scroll bar's small step.
        If Val(Text5.Text) < 1 Then
            Text5.Text = 1
        End If
        StepN = Val(Text5.Text)
        HScroll1.SmallChange = StepN
    End Sub
    Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
        ' The +1 keeps Interval above zero, which a WinForms Timer requires, even when Text6 is 0.
        Timer1.Interval = Val(Text6.Text) * 10 + 1
        ' During playback, a nonzero speed sets DrStop 2 so the blocking loop hands over to
        ' Timer1. Going back to 0 in timer mode restarts the blocking loop.
        If Image2.Visible = True And Val(Text6.Text) > 0 Then
            DrStop = 2

        ElseIf Image2.Visible = True And Val(Text6.Text) = 0 And DrStop = 2 Then
            Image0_Click(Image0, New System.EventArgs())
        End If
    End Sub
    Private Sub Text7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text7.TextChanged
        ' Displacement magnification; negative values are clamped to 0.
        If Val(Text7.Text) < 0 Then Text7.Text = 0

    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Same step and end test as the blocking loop; at the end it either rewinds (repeat on) or
        ' stops and restores the play button.
        If HScroll1.Value + StepN <= HScroll1.Maximum - HScroll1.LargeChange + 1 Then
            HScroll1.Value = HScroll1.Value + StepN
            HScroll1_Change(HScroll1.Value)
            Application.DoEvents()
        Else
            If Check4.CheckState = System.Windows.Forms.CheckState.Checked Then
                HScroll1.Value = 0
            Else
                Timer1.Enabled = False
                Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
                Image0.Visible = True
                Image2.Visible = False
            End If

        End If

    End Sub
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        ' The arrows form a 3x3 grid: indices 0–2 raise PstP, 6–8 lower it, column 0 raises PslP,
        ' column 2 lowers it, and index 4 moves nothing. Each tick pans by 2/Bai world units, so
        ' the pixel step stays the same at any zoom. Panning is limited to about 50 units beyond
        ' the base window.
        If Scl < 3 And PstP <= 50 Then
            PstP = PstP + 2 / Bai
            Sc_t = PST + PstP
        ElseIf Scl > 5 And PstP >= PSH - Sc_H - 50 Then
            PstP = PstP - 2 / Bai
            Sc_t = PST + PstP
        End If
        If Scl Mod 3 = 0 And PSL + PslP <= PSL + (PSW - Sc_W) + 50 Then
            PslP = PslP + 2 / Bai
            Sc_L = PSL + PslP
        ElseIf Scl Mod 3 = 2 And Sc_L >= PSL - 50 Then
            PslP = PslP - 2 / Bai
            Sc_L = PSL + PslP
        End If
        ' Redraws only while not playing, since playback already draws each frame.
        If Image0.Visible = True Then
            HiDrow()
        End If

    End Sub
    Private Sub VScroll1_Change(ByVal newScrollValue As Integer)
        Jousu()
        HiDrow()
    End Sub
    Sub Jousu()
        Dim i, j As Int16
        Dim LL, ZX, ZY, ZZ, sx, sy, Asy, Acx, k As Single

        On Error Resume Next
        ' ReDim clears all per-node results; the arrays include the beam row at LdMax+1.
        ReDim RealXY(LdMax + 1, NodDtDimMax, 1)
        ReDim XbR(LdMax + 1, NodDtDimMax, 2)
        ReDim YbR(LdMax + 1, NodDtDimMax, 2)
        SPoint = Text1(2).Text

        ' The x centre comes from the last node of each line. Only if that stays 0 do the beam-row
        ' nodes supply both max and min.
        XMax = 0
        Xmin = 0
        For i = 0 To LdMax
            If XMax < Zahyo(i, 0, ElMaxNo(1, i)) Then XMax = Zahyo(i, 0, ElMaxNo(1, i))
        Next i
        If XMax = 0 Then
            For i = 0 To NodDtDimMax
                If XMax < Zahyo(LdMax + 1, 0, i) Then XMax = Zahyo(LdMax + 1, 0, i)
                If Xmin > Zahyo(LdMax + 1, 0, i) Then Xmin = Zahyo(LdMax + 1, 0, i)
            Next i
        End If

        ' ZMax and ZMin are not reset, so over repeated calls they can only widen.
        For j = 0 To LdMax + 1
            For i = 0 To NodDtDimMax
                If ZMax < Zahyo(j, 2, i) Then ZMax = Zahyo(j, 2, i)
                If ZMin > Zahyo(j, 2, i) Then ZMin = Zahyo(j, 2, i)
            Next i
        Next j
        Xo = (XMax + Xmin) / 2
        Zo = (ZMax + ZMin) / 2

        ' Asy/Acx come from the elevation (VScroll1) and sx/sy from the azimuth (HScroll2); sy is
        ' the cosine.
        Asy = Math.Sin(VScroll1.Value * 3.1415926 / 180)
        Acx = Math.Cos(VScroll1.Value * 3.1415926 / 180)
        sx = Math.Sin(HScroll2.Value * 3.1415926 / 180)
        sy = Math.Cos(HScroll2.Value * 3.1415926 / 180)

        LL = Text1(0).Text

        For j = 0 To LdMax
            For i = SKukan To ElMaxNo(1, j)
                ZX = Zahyo(j, 0, i) - Xo
                ZY = Zahyo(j, 1, i)
                ZZ = Zahyo(j, 2, i) - Zo

                ' Perspective scale: LL² divided by the node's depth and by its distance from the
                ' eye, times 100 / Text1(1). With both angles 0 and a node at the centre, k =
                ' LL²/LL/LL*100/S = 100/S, so S = 100 gives k = 1.
                k = LL ^ 2 / (LL + ZX * sy * Acx - ZY * sx * Acx + ZZ * Asy) / Math.Sqrt((LL + ZX * Acx * sy - ZY * sx * Acx + ZZ * Asy) ^ 2 + (ZX * Asy * sy + ZZ * Acx - ZY * sx * Asy) ^ 2 + (-ZX * sx * Acx + ZY * sy) ^ 2) * 100 / Val(Text1(1).Text)

                RealXY(j, i, 0) = (-ZX * sx + -ZY * sy) * k
                RealXY(j, i, 1) = (-ZX * Asy * sy + ZY * sx * Asy + ZZ * Acx) * k

                ' Displacement weights: HiDrow multiplies x/y/z displacement (divided by 1000) by
                ' index 0/1/2 and adds the result to RealXY.
                XbR(j, i, 0) = -sx * k
                XbR(j, i, 1) = -sy * k
                XbR(j, i, 2) = (Asy * sy * LL * ZY / (LL + ZZ) ^ 2 + Asy * sx * LL * ZX / (LL + ZZ) ^ 2) * 100 / Val(Text1(1).Text)

                YbR(j, i, 2) = (Acx * LL) / k / 100 * Val(Text1(1).Text)
                YbR(j, i, 0) = -Asy * sy * k
                YbR(j, i, 1) = sx * Asy * k
            Next i
        Next j

        ' After the For loop ends, j is LdMax+1, so this block fills the beam row; it starts at
        ' node 0 rather than SKukan.
        If BeamNODMax >= 0 Then
            For i = 0 To BeamNODMax
                ZX = Zahyo(j, 0, i) - Xo
                ZY = Zahyo(j, 1, i)
                ZZ = Zahyo(j, 2, i) - Zo

                k = LL ^ 2 / (LL + ZX * sy * Acx - ZY * sx * Acx + ZZ * Asy) / Math.Sqrt((LL + ZX * Acx * sy - ZY * sx * Acx + ZZ * Asy) ^ 2 + (ZX * Asy * sy + ZZ * Acx - ZY * sx * Asy) ^ 2 + (-ZX * sx * Acx + ZY * sy) ^ 2) * 100 / Val(Text1(1).Text)

                RealXY(j, i, 0) = (-ZX * sx + -ZY * sy) * k
                RealXY(j, i, 1) = (-ZX * Asy * sy + ZY * sx * Asy + ZZ * Acx) * k

                XbR(j, i, 0) = -sx * k
                XbR(j, i, 1) = -sy * k
                XbR(j, i, 2) = (Asy * sy * LL * ZY / (LL + ZZ) ^ 2 + Asy * sx * LL * ZX / (LL + ZZ) ^ 2) * 100 / Val(Text1(1).Text)

                YbR(j, i, 2) = (Acx * LL) / k / 100 * Val(Text1(1).Text)
                YbR(j, i, 0) = -Asy * sy * k
                YbR(j, i, 1) = sx * Asy * k
            Next i

        End If
        ' Shows the current world window for inspection.
        dm1.Text = "H:" & Sc_H & "W:" & Sc_W & "T:" & Sc_t & "L:" & Sc_L

    End Sub
    Sub HiDrow()
        Dim i, j, k As Int16
        Dim tx, ty, yx, yy As Single

        On Error Resume Next
        ' kx/ky are rebuilt on every draw and are also read by the hit test in Picture1_MouseDown.
        ReDim kx(LdMax + 1, NodDtDimMax)
        ReDim ky(LdMax + 1, NodDtDimMax)
        '
        '   枠内を消す
        '
        ' The replaced bitmap is released.
        If Check2.Checked = False Then
            Dim OldImage As Image = Picture1.Image
            Picture1.Image = New Bitmap(Picture1.Width, Picture1.Height)
            If OldImage IsNot Nothing AndAlso OldImage IsNot Picture1.Image Then OldImage.Dispose()
        Else
            Picture1.Refresh()
        End If

        Dim g As Graphics = AutoGraphics(Picture1)
        Dim black As Pen = New Pen(Color.Black)
        Dim blue As Pen = New Pen(Color.Blue)
        Dim green As Pen = New Pen(Color.Green)
        Dim red As Pen = New Pen(Color.Red)

        For j = 0 To LdMax
            For i = 0 To ElMaxNo(1, j)

                ' Displaced position = base point + weighted displacement at the current step ×
                ' Text7. For example, x displacement 500, XbR weight 0.2 and Text7 10 add
                ' 0.5*0.2*10 = 1 world unit, which is 4 px in the resize example.
                kx(j, i) = RealXY(j, i, 0) + (Dt(j, 0, i, HScroll1.Value) / 1000 * XbR(j, i, 0) + Dt(j, 1, i, HScroll1.Value) / 1000 * XbR(j, i, 1) + Dt(j, 2, i, HScroll1.Value) / 1000 * XbR(j, i, 2)) * Val(Text7.Text)
                ky(j, i) = RealXY(j, i, 1) + (Dt(j, 0, i, HScroll1.Value) / 1000 * YbR(j, i, 0) + Dt(j, 1, i, HScroll1.Value) / 1000 * YbR(j, i, 1) + Dt(j, 2, i, HScroll1.Value) / 1000 * YbR(j, i, 2)) * Val(Text7.Text)
            Next i
        Next j
        If BeamNODMax >= 0 Then
            j = LdMax + 1
            For i = 0 To BeamNODMax
                kx(j, i) = RealXY(j, i, 0) + (Dt(j, 0, i, HScroll1.Value) / 1000 * XbR(j, i, 0) + Dt(j, 1, i, HScroll1.Value) / 1000 * XbR(j, i, 1) + Dt(j, 2, i, HScroll1.Value) / 1000 * XbR(j, i, 2)) * Val(Text7.Text)
                ky(j, i) = RealXY(j, i, 1) + (Dt(j, 0, i, HScroll1.Value) / 1000 * YbR(j, i, 0) + Dt(j, 1, i, HScroll1.Value) / 1000 * YbR(j, i, 1) + Dt(j, 2, i, HScroll1.Value) / 1000 * YbR(j, i, 2)) * Val(Text7.Text)
            Next i
        End If

        Label5.Text = VB6.Format(ThyDt(HScroll1.Value, kgHyuNo), "###0kg")
        ' The progress bar's maximum only grows, and its value is set only for positive readings.
        If ProgressBar1.Maximum < ThyDt(HScroll1.Value, 0) Then ProgressBar1.Maximum = ThyDt(HScroll1.Value, 0)
        If ThyDt(HScroll1.Value, 0) > 0 Then ProgressBar1.Value = ThyDt(HScroll1.Value, 0)

        Dim nP(0) As Point

        black.Width = Text4.Text
        For j = 0 To LdMax
            ' Each line is drawn as one polyline through all its nodes from index 0.
            ReDim nP(ElMaxNo(1, j))
            For i = 0 To ElMaxNo(1, j)
                nP(i).X = (kx(j, i) - Sc_L) * TwPPx
                nP(i).Y = (ky(j, i) - Sc_t) * TwPPy
            Next i
            g.DrawLines(black, nP)
        Next j

        Dim Hyoj3D As Int16
        Dim Tom1 As Int16

        Tom1 = Val(Text2.Text)
        If SPoint > 0 Then

            ' True is -1 in VB, so azimuths within ±90° give -1 and views from behind give 1,
            ' mirroring the tick rotation.
            If (Math.Abs(HScroll2.Value) > 90) = 0 Then
                Hyoj3D = -1
            Else
                Hyoj3D = 1
            End If


            For j = 0 To LdMax
                k = 1

                ' Ticks go on every SPoint-th node, skipping each line's last node.
                For i = SPoint To ElMaxNo(1, j) - 1 Step SPoint
                    k = (k + 1) Mod 7

                    If Tom1 > 0 Then
                        ' A tick is a segment centred on the node, with half-length 2/(6 -
                        ' Slider2)/Bai world units (1 unit at Slider2 4, Bai 1). Its angle is
                        ' (rotation + SyokiKaiten)/1000 × Tom1 × Hyoj3D radians.
                        tx = kx(j, i) - 2 / (6 - Slider2.Value) / Bai * Math.Cos((Dt(j, 3, i, HScroll1.Value) + SyokiKaiten(j, i)) * Hyoj3D / 1000 * Tom1)
                        yx = kx(j, i) + 2 / (6 - Slider2.Value) / Bai * Math.Cos((Dt(j, 3, i, HScroll1.Value) + SyokiKaiten(j, i)) * Hyoj3D / 1000 * Tom1)
                        ty = ky(j, i) - 2 / (6 - Slider2.Value) / Bai * Math.Sin((Dt(j, 3, i, HScroll1.Value) + SyokiKaiten(j, i)) * Hyoj3D / 1000 * Tom1)
                        yy = ky(j, i) + 2 / (6 - Slider2.Value) / Bai * Math.Sin((Dt(j, 3, i, HScroll1.Value) + SyokiKaiten(j, i)) * Hyoj3D / 1000 * Tom1)
                        g.DrawLine(blue, (tx - Sc_L) * TwPPx, (ty - Sc_t) * TwPPy, (yx - Sc_L) * TwPPx, (yy - Sc_t) * TwPPy)
                    End If

                Next i
            Next j

        End If

        If BeamMax >= 0 Then
            ' 梁図表示
            green.Width = TextBox1.Text

            For j = 0 To BeamMax

                ' Each beam joins two nodes given as (line, node) pairs in BeamDt, using their
                ' displaced positions from this frame.
                g.DrawLine(
                    green,
                    (kx(BeamDt(0, 0, j), BeamDt(0, 1, j)) - Sc_L) * TwPPx,
                    (ky(BeamDt(0, 0, j), BeamDt(0, 1, j)) - Sc_t) * TwPPy,
                    (kx(BeamDt(1, 0, j), BeamDt(1, 1, j)) - Sc_L) * TwPPx,
                    (ky(BeamDt(1, 0, j), BeamDt(1, 1, j)) - Sc_t) * TwPPy
                    )

            Next j
        End If

        g.Dispose()
        black.Dispose()
        blue.Dispose()
        green.Dispose()
        red.Dispose()
    End Sub
    Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
        Select Case eventArgs.Type
            ' Only the end of a scroll redraws, so dragging a thumb recomputes once, on release.
            Case System.Windows.Forms.ScrollEventType.EndScroll

                HScroll1_Change(eventArgs.NewValue)
        End Select
    End Sub
    Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll

                HScroll2_Change(eventArgs.NewValue)
        End Select
    End Sub
    Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll

                VScroll1_Change(eventArgs.NewValue)
        End Select
    End Sub
    ''' <summary>
    ''' MosXY is the last mouse pixel position; Rxy holds the two angles at the moment of a left
    ''' press.
    ''' </summary>
    Dim MosXY(1) As Single
    Dim Rxy(1) As Single
    ''' <summary>
    ''' Creates a blank bitmap if the picture has none and returns a Graphics on it; the caller must
    ''' dispose it.
    ''' </summary>
    Function AutoGraphics(ByVal picSource As System.Windows.Forms.PictureBox) As System.Drawing.Graphics
        If picSource.Image Is Nothing Then
            '画像が無い場合は作成する 
            picSource.Image = New Bitmap(picSource.ClientRectangle.Width, _
                                     picSource.ClientRectangle.Height)
        End If
        '描画先とするImageオブジェクトからGraphicsオブジェクトを作成する
        Return Graphics.FromImage(picSource.Image)
    End Function
    Private Sub Slider1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub dm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dm1.Click

    End Sub

    Private Sub Slider2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Picture1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Picture1.Click

    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub

    Private Sub Form2R_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

    End Sub

    Private Sub TrackBar1_ChangeUICues(sender As Object, e As UICuesEventArgs) Handles TrackBar1.ChangeUICues

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Each TrackBar step doubles the zoom (value 1 gives Bai 2, halving the visible area),
        ' then the layout is recomputed.
        Bai = 2 ^ TrackBar1.Value
        Form2R_Resize(Me, New System.EventArgs())
    End Sub
    Private Sub Slider2_Scroll_1(sender As Object, e As EventArgs) Handles Slider2.Scroll
        HiDrow()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Beam line width must be at least 1.
        If Val(TextBox1.Text) < 1 Then
            TextBox1.Text = 1
        End If
    End Sub

End Class
