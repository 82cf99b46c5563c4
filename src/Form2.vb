' Draws an animated view of node chains held in shared arrays: each node is moved by the selected
' time step's data and scaled by a per-node factor that changes exponentially along X. Jousu fills
' the factors in JoSuH from the text boxes and the coordinates. HiDrow turns coordinates into view
' units in kx/ky, then into pixels through Sc_L, Sc_t, TwPPx and TwPPy, which Form2_Resize, the
' pan handlers, Timer2 and right-dragging keep current. HScroll1 picks the time step, and playback
' advances it either in a DoEvents loop or on Timer1 ticks, with DrStop as the shared stop flag.
' Jousu must run before HiDrow whenever scale inputs change, because HiDrow multiplies by JoSuH.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Form2
	Inherits System.Windows.Forms.Form
	'
	Dim DrStop As Short
	''' <summary>
	''' KinSke divides the displaced coordinates in HiDrow (value×100/KinSke); KinBai, from
	''' Text1(0), is the ratio the per-node factor spans across the X range in Jousu.
	''' </summary>
	Dim KinSke As Single
	Dim KinBai As Single
	''' <summary>
	''' Growth of the factor per unit of X, set in Jousu as KinBai^(1/(XMax−Xmin)).
	''' </summary>
	Dim JoSu As Single
	''' <summary>
	''' Node interval for rotation marks in HiDrow; 0 or less draws none.
	''' </summary>
	Dim SPoint As Short
	''' <summary>
	''' Per-node scale factor indexed (group, node); group LdMax+1 holds the beam nodes.
	''' </summary>
	Dim JoSuH(,) As Single
	''' <summary>
	''' X range found by Jousu; Xmin moves off 0 only when the beam nodes are used.
	''' </summary>
	Dim XMax As Single
	Dim Xmin As Single
	''' <summary>
	''' Index of the Image1 button held down; Timer2 treats it as a cell of a three-by-three grid
	''' (top row scrolls up, bottom row down, left column one way, right column the other, centre
	''' nothing).
	''' </summary>
	Dim Scl As Short
	Dim PicLeftM As Integer
	''' <summary>
	''' Zoom factor 2^TrackBar1.Value; the visible width is 100/Bai units.
	''' </summary>
	Dim Bai As Single
	''' <summary>
	''' Base view in drawing units: width fixed at 100, height negative so that Y grows upward on
	''' screen.
	''' </summary>
	Dim PST, PSL, PSW, PSH As Short
	''' <summary>
	''' Extra left/top offsets accumulated by Timer2, added to PSL/PST.
	''' </summary>
	Dim PslP, PstP As Single
	''' <summary>
	''' Column of ThyDt and entry of ThyNodNo shown in Label5 and Label12.
	''' </summary>
	Dim kgHyuNo As Short
	''' <summary>
	''' Time steps advanced per playback step, from Text5 and at least 1.
	''' </summary>
	Dim StepN As Short
	''' <summary>
	''' Pointer position at mouse down, and after each right-drag move.
	''' </summary>
	Dim MosXY(1) As Single
	''' <summary>
	''' HScroll2/VScroll1 values at left mouse down, so a drag pans relative to where it started.
	''' </summary>
	Dim Rxy(1) As Single
	''' <summary>
	''' Visible window in drawing units; Sc_L and Sc_t are subtracted from kx/ky before scaling to
	''' pixels. As Long they keep only whole units.
	''' </summary>
	Dim Sc_W, Sc_H, Sc_t, Sc_L As Long
	'
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		' Checked forces Text1(0) to 1, so KinBai is 1 and every JoSuH becomes 1, and Text2 to 0,
		' which hides the rotation marks. Check1 also selects Dt component 0 instead of 1 for the
		' horizontal displacement in HiDrow.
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
	Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
		' Check3 flips the direction of the X-based scaling, so the factors and the picture are
		' rebuilt through the Text1 handler.
		Text1_TextChanged(Text1.Item(0), New System.EventArgs())
	End Sub
	'
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Ends the playback loop in Image0_Click at its next check.
		DrStop = 1
		Form1.Show()
		Me.Hide()
	End Sub
	'
	Private Sub Form2_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		On Error Resume Next
		' Activated fires on every return to the form; once JoSuH matches NodDtDimMax the setup is
		' skipped, so the current view and step survive.
		If JoSuH IsNot Nothing AndAlso UBound(JoSuH, 2) = NodDtDimMax Then Exit Sub
		' The extra first-dimension slot holds the beam group LdMax+1.
		ReDim JoSuH(LdMax + 1, NodDtDimMax)
		' A WinForms scrollbar reaches only Maximum−LargeChange+1 by user input, so this makes
		' XcMax the last reachable step.
		HScroll1.Maximum = XcMax + HScroll1.LargeChange - 1
		Text3(0).Text = 0
		Text3(1).Text = ElMaxNo(1, 0)
		' Starts the bar at the last step's value; HiDrow raises the maximum if a larger value
		' appears.
		ProgressBar1.Maximum = ThyDt(HScroll1.Maximum - HScroll1.LargeChange + 1, 0)
		Form2_Resize(Me, New System.EventArgs())
		StepN = Short.Parse(Text5.Text)
		kgHyuNo = kgHyuNo
		' With a single entry there is nothing to cycle, so the arrows are hidden.
		If ThyNodMax = 0 Then
			Image3(0).Visible = False
			Image3(1).Visible = False
			Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(ThyNodMax)
		Else
			Image3(0).Visible = True
			Image3(1).Visible = True
			' Keeps the index inside 0..ThyNodMax if the entry count shrank.
			kgHyuNo = kgHyuNo Mod (ThyNodMax + 1)
			Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(kgHyuNo)
		End If
	End Sub
	'
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'
		'スクリーン設定関連の初期値
		KinBai = Single.Parse(Text1(0).Text)
		' Jousu below must run before HiDrow, which multiplies by the factors it computes.
		KinSke = Single.Parse(Text1(1).Text)
		SPoint = Short.Parse(Text1(2).Text)
		'
		Jousu()
		HiDrow()
	End Sub
	Private Sub Form2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Minimized, the client area is empty and the picture has no size to scale to. Restoring
		' resizes again.
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
		'
		Bai = 2 ^ TrackBar1.Value

		'
		Picture1.Width = (Me.ClientRectangle.Width - 94)
		Picture1.Height = (Me.ClientRectangle.Height - 29)
		Picture1.Refresh()
		Picture1.Left = (20)
		Picture1.Top = (20)
		'
		If Bai = 0 Then Bai = 1
		' Example: a 600×300 picture gives PSH = −50; with Bai 2, PSL = −25 + HScroll2 and Sc_W =
		' 50, so the view spans −25..25 at zero pan, and PST ≈ 12 with Sc_H = −25.
		PSW = 100
		PSH = -100 * Picture1.Height / Picture1.Width
		PSL = -50 / Bai + HScroll2.Value
		PST = PSH / Bai / -2 + VScroll1.Value * 1
		Sc_W = PSW / Bai
		Sc_H = PSH / Bai
		' Pixels per unit less a 4-pixel allowance; TwPPy is negative because Sc_H is, which flips
		' Y. Example: width 604 and Sc_W 50 give 12 px per unit.
		TwPPx = (Picture1.Width - 4%) / Sc_W
		TwPPy = (Picture1.Height - 4%) / Sc_H
		' Adds the Timer2 scroll offsets on top of the pan.
		Sc_L = PSL + PslP
		Sc_t = PST + PstP
		'
		Frame1.Left = Me.ClientRectangle.Width - 70
		Frame2.Top = Me.ClientRectangle.Height - 45
		Frame3.Left = Me.ClientRectangle.Width - 66
		Frame3.Top = Me.ClientRectangle.Height - 130
		'
		SKukan = Short.Parse(Text3(0).Text)
		EKukan = Short.Parse(Text3(1).Text)
		'
		If Not STB Then Jousu()
		If Not STB Then HiDrow()
		'コピーライト表示
		Dim i As Short
		' Pads the title with spaces, width/6.5−50 clamped to 0..200, so wider windows push the
		' trailing text further right; width 975 gives 100.
		i = (Me.ClientRectangle.Width / 6.5) - 50
		If i < 0 Then
			i = 0
		ElseIf i > 200 Then 
			i = 200
		End If
		Me.Text = "画像シミュレーション画面(ノーマルモード)" & (Space(i)) & "By N.Norrodor"
	End Sub
	'
	Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Stops any playback loop still running.
		DrStop = 1
		Form1.Show()
	End Sub
	'
	Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
		' Shows step × the value in Form1.Text1, e.g. step 25 × 0.02 = 0.50.
		Label2.Text = VB6.Format(newScrollValue * CDbl(Form1.Text1.Text), "###0.00")
		HiDrow()
	End Sub
	'
	Sub HiDrow()
		' Redraws step HScroll1.Value: builds kx/ky for every node, updates the load label and
		' bar, and draws each group as a black polyline, blue rotation marks every SPoint nodes,
		' and green beam segments between node pairs from BeamDt.
		Dim i, Ld, nd As Short
		Dim sy, ss As Single
		Dim MkCnt As Short
		Dim Ax As Single
		Dim Ay As Single
		Dim p As System.Drawing.Pen
		Dim pL As System.Drawing.Pen
		Dim pG As System.Drawing.Pen
		Dim pl2 As System.Drawing.Pen
		Dim pts() As System.Drawing.Point
		Dim g As System.Drawing.Graphics
		Dim OldImage As System.Drawing.Image
		'
		ReDim kx(LdMax + 1, NodDtDimMax)
		ReDim ky(LdMax + 1, NodDtDimMax)
		'
		On Error Resume Next
		' Without trails each frame gets a fresh bitmap. With trails the old image is kept and the
		' new frame is drawn over it. The replaced bitmap is released.
		If Check2.Checked = False Then
			OldImage = Picture1.Image
			Picture1.Image = New System.Drawing.Bitmap(Picture1.Width, Picture1.Height)
			If OldImage IsNot Nothing AndAlso OldImage IsNot Picture1.Image Then OldImage.Dispose()
		Else
			Picture1.Refresh()
		End If
		'
		g = AutoGraphics(Picture1)
		p = New System.Drawing.Pen(System.Drawing.Color.Black)
		pL = New System.Drawing.Pen(System.Drawing.Color.Blue)
		pG = New System.Drawing.Pen(System.Drawing.Color.Green)
		pl2 = New System.Drawing.Pen(System.Drawing.Color.Red)
		'
		If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
			For Ld = 0 To LdMax
				For nd = 0 To ElMaxNo(1, Ld)
					kx(Ld, nd) = (HScroll2.Value * 2 * (XMax - Zahyo(Ld, 0, nd)) / XMax - (Zahyo(Ld, 1, nd) + Val(Text7.Text) * Dt(Ld, 1 - Check1.CheckState, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
					ky(Ld, nd) = (VScroll1.Value * 2 * (XMax - Zahyo(Ld, 0, nd)) / XMax + (Zahyo(Ld, 2, nd) + Val(Text7.Text) * Dt(Ld, 2, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
				Next
			Next
			' A negative BeamNODMax means there are no beam nodes.
			If BeamNODMax >= 0 Then
				Ld = LdMax + 1
				For nd = 0 To BeamNODMax
					kx(Ld, nd) = (HScroll2.Value * 2 * (XMax - Zahyo(Ld, 0, nd)) / XMax - (Zahyo(Ld, 1, nd) + Val(Text7.Text) * Dt(Ld, 1 - Check1.CheckState, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
					ky(Ld, nd) = (VScroll1.Value * 2 * (XMax - Zahyo(Ld, 0, nd)) / XMax + (Zahyo(Ld, 2, nd) + Val(Text7.Text) * Dt(Ld, 2, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
				Next
			End If
		Else
			' Unchecked mode: shift proportional to X/XMax and the horizontal term added.
			For Ld = 0 To LdMax
				For nd = 0 To ElMaxNo(1, Ld)
					kx(Ld, nd) = (HScroll2.Value * 2 * Zahyo(Ld, 0, nd) / XMax + (Zahyo(Ld, 1, nd) + Val(Text7.Text) * Dt(Ld, 1 - Check1.CheckState, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
					ky(Ld, nd) = (VScroll1.Value * 2 * Zahyo(Ld, 0, nd) / XMax + (Zahyo(Ld, 2, nd) + Val(Text7.Text) * Dt(Ld, 2, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
				Next
			Next
			If BeamNODMax >= 0 Then
				Ld = LdMax + 1
				For nd = 0 To BeamNODMax
					kx(Ld, nd) = (HScroll2.Value * 2 * Zahyo(Ld, 0, nd) / XMax + (Zahyo(Ld, 1, nd) + Val(Text7.Text) * Dt(Ld, 1 - Check1.CheckState, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
					ky(Ld, nd) = (VScroll1.Value * 2 * Zahyo(Ld, 0, nd) / XMax + (Zahyo(Ld, 2, nd) + Val(Text7.Text) * Dt(Ld, 2, nd, HScroll1.Value) / 1000) * 100 / KinSke) * JoSuH(Ld, nd)
				Next
			End If
		End If
		'
		Label5.Text = VB6.Format(ThyDt(HScroll1.Value, kgHyuNo), "###0kg")
		'
		If ProgressBar1.Maximum < ThyDt(HScroll1.Value, 0) Then ProgressBar1.Maximum = ThyDt(HScroll1.Value, 0)
		If ThyDt(HScroll1.Value, 0) > 0 Then
			ProgressBar1.Value = ThyDt(HScroll1.Value, 0)
		End If

		p.Width = Text4.Text
		For Ld = 0 To LdMax
			' Each group gets its own point array so DrawLines joins only its consecutive nodes;
			' pixel = (unit − Sc_L)×TwPPx.
			ReDim pts(ElMaxNo(1, Ld))
			For nd = 0 To ElMaxNo(1, Ld)
				pts(nd).X = (kx(Ld, nd) - Sc_L) * TwPPx
				pts(nd).Y = (ky(Ld, nd) - Sc_t) * TwPPy
			Next
			g.DrawLines(p, pts)
		Next
		'
		Dim iSpm As Short
		' Text2 multiplies the mark angle; 0 draws no marks.
		i = Short.Parse(Text2.Text)
		' The angle sign is flipped in Check3 mode to match the negated horizontal term.
		If SPoint > 0 Then
			If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
				iSpm = -1
			Else
				iSpm = 1
			End If
			For Ld = 0 To LdMax
				MkCnt = 1
				' Marks fall at SPoint, 2·SPoint, … before the last node; SPoint 5 with ElMaxNo 22
				' gives nodes 5, 10, 15, 20.
				For nd = SPoint To ElMaxNo(1, Ld) - 1 Step SPoint
					MkCnt = (MkCnt + 1) Mod 7
					If i > 0 Then
						' Each mark is a segment centred on the node with half-length
						' 2/(6−Slider2)/Bai units at angle (Dt component 3 +
						' SyokiKaiten)×iSpm/1000×Text2; Ax/Ay are its X ends and sy/ss its Y ends.
						' Slider2 4 with Bai 1 gives half-length 1.
						Ax = kx(Ld, nd) - 2 / (6 - Slider2.Value) / Bai * Math.Cos(((Dt(Ld, 3, nd, HScroll1.Value) + SyokiKaiten(Ld, nd)) * iSpm / 1000 * i))
						Ay = kx(Ld, nd) + 2 / (6 - Slider2.Value) / Bai * Math.Cos(((Dt(Ld, 3, nd, HScroll1.Value) + SyokiKaiten(Ld, nd)) * iSpm / 1000 * i))
						sy = ky(Ld, nd) - 2 / (6 - Slider2.Value) / Bai * Math.Sin(((Dt(Ld, 3, nd, HScroll1.Value) + SyokiKaiten(Ld, nd)) * iSpm / 1000 * i))
						ss = ky(Ld, nd) + 2 / (6 - Slider2.Value) / Bai * Math.Sin(((Dt(Ld, 3, nd, HScroll1.Value) + SyokiKaiten(Ld, nd)) * iSpm / 1000 * i))
						g.DrawLine(pL, (Ax - Sc_L) * TwPPx, (sy - Sc_t) * TwPPy, (Ay - Sc_L) * TwPPx, (ss - Sc_t) * TwPPy)
					End If
				Next
			Next
		End If
		' BeamDt(end, 0, i) is a group and BeamDt(end, 1, i) a node; each beam runs from end 0 to
		' end 1.
		If BeamMax >= 0 Then
			pG.Width = 2
			For i = 0 To BeamMax
				g.DrawLine(pG, (kx(BeamDt(0, 0, i), BeamDt(0, 1, i)) - Sc_L) * TwPPx, (ky(BeamDt(0, 0, i), BeamDt(0, 1, i)) - Sc_t) * TwPPy, (kx(BeamDt(1, 0, i), BeamDt(1, 1, i)) - Sc_L) * TwPPx, (ky(BeamDt(1, 0, i), BeamDt(1, 1, i)) - Sc_t) * TwPPy)
			Next
		End If
		'
		g.Dispose()
		p.Dispose()
		pL.Dispose()
		pG.Dispose()
		pl2.Dispose()
	End Sub
	Private Sub HScroll2_Change(ByVal newScrollValue As Integer)
		' Same view arithmetic as Form2_Resize, without re-measuring the picture.
		PSL = (-50 / Bai + newScrollValue)
		PST = (PSH / Bai / -2 + VScroll1.Value * 1)
		Sc_W = PSW / Bai
		Sc_H = PSH / Bai
		Sc_L = PSL + PslP
		Sc_t = PST + PstP
		Jousu()
		HiDrow()
	End Sub
	'
	Private Sub Image0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image0.Click
		' Text6 = 0 steps inside this handler, calling DoEvents so the stop button and text boxes
		' can set DrStop. It stops when the next step would pass the last reachable value: with
		' last 100 and StepN 3, step 99 ends because 102 > 100. Otherwise Timer1 drives playback
		' every Text6×10 ms.
		DrStop = 0
		Image0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Image0.Visible = False
		Image2.Visible = True
		Do
			If Val(Text6.Text) = 0 Then
				Dim til As Date
				Timer1.Enabled = False
				til = Now
				Do Until HScroll1.Value + StepN > HScroll1.Maximum - HScroll1.LargeChange + 1
					HScroll1.Value = HScroll1.Value + StepN
					HScroll1_Change(HScroll1.Value)
					System.Windows.Forms.Application.DoEvents()
					If DrStop > 0 Then Exit Do
				Loop 
				Debug.Print(Second(Date.FromOADate(Now.ToOADate() - til.ToOADate())))
			Else
				Timer1.Interval = Val(Text6.Text) * 10
				Timer1.Enabled = True
				DrStop = 2
				Exit Sub
			End If
			' Rewinds only when looping is checked and nothing stopped playback.
			If Not (Check4.CheckState = System.Windows.Forms.CheckState.Checked And DrStop = 0) Then Exit Do
			HScroll1.Value = 0
		Loop
		' DrStop 2 means Text6 became non-zero mid-loop, so playback continues on Timer1 instead
		' of resetting the buttons.
		If DrStop <= 1 Then
			Timer1.Enabled = False
			Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
			Image0.Visible = True
			Image2.Visible = False
		ElseIf DrStop = 2 Then 
			Timer1.Enabled = True
		End If
	End Sub
	'
	Private Sub Image1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = Image1.GetIndex(eventSender)
		' Holding a scroll button runs Timer2 until release.
		Image1(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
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
	'
	Private Sub Image2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image2.Click
		' DrStop 1 ends the DoEvents loop; the timer is turned off for timer playback.
		DrStop = 1
		Timer1.Enabled = False
		Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Image0.Visible = True
		Image2.Visible = False
	End Sub
	Private Sub Image3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image3.Click
		Dim Index As Short = Image3.GetIndex(eventSender)
		'
		kgHyuNo = (kgHyuNo + (Index * 2 - 1)) Mod (ThyNodMax + 1)
		If kgHyuNo < 0 Then kgHyuNo = ThyNodMax
		Label12.Text = "ﾉｰﾄﾞNo." & ThyNodNo(kgHyuNo)
		Label5.Text = VB6.Format(ThyDt(HScroll1.Value, kgHyuNo), "###0kg")
	End Sub
	'
	Public Sub ImgCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ImgCopy.Click
		My.Computer.Clipboard.Clear()
		' Copies a new bitmap made from the picture's image.
		My.Computer.Clipboard.SetImage(New System.Drawing.Bitmap(Picture1.Image))
	End Sub
	'
	Private Sub Picture1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseDown
		' MouseButtons.Left is &H100000 and Right &H200000, so Button is 1 or 2.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		Dim Zpm As Single
		Dim Min, MinLd As Integer
		MosXY(0) = X
		MosXY(1) = Y
		If Button = 1 Then
			' Left records the pan values for dragging; right starts a free drag of the view.
			Rxy(0) = HScroll2.Value
			Rxy(1) = VScroll1.Value
		ElseIf Button = 2 
			Me.Cursor = System.Windows.Forms.Cursors.SizeAll
		End If
		Debug.Print(VB6.TabLayout(X, Y))
		If Button = 1 Then
			' DoEvents lets the label repaint before the search.
			NodData.Text = "検索中"
			System.Windows.Forms.Application.DoEvents()
			Dim Ld As Short
			Dim sx, sy, ssx, SXY As Single
			Dim nd As Short
			' Accepts a node within 6 pixels on both axes; the first match in group order wins,
			' not the nearest.
			Zpm = 3
			MinLd = -1
			For Ld = 0 To LdMax
				For nd = 0 To ElMaxNo(1, Ld)
					' ssx is the node's pixel X and sx its pixel Y, from kx/ky with the current
					' view.
					ssx = CInt((kx(Ld, nd) - Sc_L) * TwPPx)
					sx = CInt((ky(Ld, nd) - Sc_t) * TwPPy)
					If X > ssx - Zpm * 2 And X < ssx + Zpm * 2 Then
						If Y > sx - Zpm * 2 And Y < sx + Zpm * 2 Then
							Min = nd
							MinLd = Ld
							SXY = ssx
							sy = sx
							Exit For
						End If
					End If
				Next
				If MinLd > -1 Then Exit For
			Next
			' Beam nodes are searched only when no group node matched.
			If MinLd = -1 And BeamNODMax >= 0 Then
				Ld = LdMax + 1
				For nd = 0 To BeamNODMax
					ssx = CInt((kx(Ld, nd) - Sc_L) * TwPPx)
					sx = CInt((ky(Ld, nd) - Sc_t) * TwPPy)
					If X > ssx - Zpm * 2 And X < ssx + Zpm * 2 Then
						If Y > sx - Zpm * 2 And Y < sx + Zpm * 2 Then
							Min = nd
							MinLd = Ld
							SXY = ssx
							sy = sx
							Exit For
						End If
					End If
				Next
			End If
			If MinLd > -1 Then
				' The angle is (Dt component 3 + SyokiKaiten)/1000 radians shown in whole degrees:
				' 1571 gives 90.
				NodData.Text = "ノードNo." & NodChk(MinLd, Min) & " (移動量 x=" & Dt(MinLd, 0, Min, HScroll1.Value) & ",y=" & Dt(MinLd, 1, Min, HScroll1.Value) & ",z=" & Dt(MinLd, 2, Min, HScroll1.Value) & ",θ=" & Int((Dt(MinLd, 3, Min, HScroll1.Value) + SyokiKaiten(MinLd, Min)) / 1000 * 180 / 3.1416) & " : 基準座標位 x=" & Zahyo(MinLd, 0, Min) & ",y=" & Zahyo(MinLd, 1, Min) & ",z=" & Zahyo(MinLd, 2, Min) & ")"
				If BeamDataCnt > 0 Then
					For nd = 0 To BeamDataCnt - 1
						' Appends every beam entry whose name matches this node's NodChk.
						If BeamDataName(0, nd) = NodChk(MinLd, Min) Then NodData.Text = NodData.Text & ",Beam" & BeamDataName(1, nd) & "=" & BeamData(HScroll1.Value, nd)
					Next
				End If
				' The cursor marks hit or miss until MouseUp restores it.
				Me.Cursor = System.Windows.Forms.Cursors.Cross
			Else
				Me.Cursor = System.Windows.Forms.Cursors.Help
				If MinLd = -1 Then
					NodData.Text = "該当ノードなし"
				End If
			End If
		End If

	End Sub
	Private Sub Picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 1 Then
			' New pan = start value + pointer travel, applied only within −50..50; moving 10
			' pixels right from 0 gives −10.
			If Rxy(0) + (MosXY(0) - X) <= 50 And Rxy(0) + (MosXY(0) - X) >= -50 Then
				HScroll2.Value = (Rxy(0) + (MosXY(0) - X))
				HScroll2_Change(HScroll2.Value)
			End If
			If Rxy(1) + (MosXY(1) - Y) <= 50 And Rxy(1) + (MosXY(1) - Y) >= -50 Then
				VScroll1.Value = (Rxy(1) + (MosXY(1) - Y))
				VScroll1_Change(VScroll1.Value)
			End If
		ElseIf Button = 2 
			' Right-drag shifts Sc_L/Sc_t by pixel travel ÷ pixels per unit and resets MosXY, so
			' each move adds only the latest delta. The next resize or pan recomputes Sc_L/Sc_t
			' from PSL+PslP and PST+PstP.
			Sc_t = Sc_t + (MosXY(1) - Y) / TwPPy
			MosXY(1) = Y
			Sc_L = Sc_L + (MosXY(0) - X) / TwPPx
			MosXY(0) = X
			HiDrow()
		End If
	End Sub
	Private Sub Picture1_MouseUp(eventSender As Object, eventArgs As MouseEventArgs) Handles Picture1.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.FromPixelsUserX(eventArgs.X, 0, 477, 481)
		Dim Y As Single = VB6.FromPixelsUserY(eventArgs.Y, 0, 343, 347)
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub Slider2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		HiDrow()
	End Sub
	Private Sub Slider2_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		HiDrow()
	End Sub

	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		Dim Index As Short = Text1.GetIndex(eventSender)
		' Text1(0) becomes KinBai, which Jousu divides by, so 0 or non-numeric text becomes 2;
		' that assignment raises this event again, which then redraws.
		If Val(Text1.Item(0).Text) = 0 Then
			Text1.Item(0).Text = 2
			Exit Sub
		End If
		If Not STB Then Jousu()
		If Not STB Then HiDrow()
	End Sub
	Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
		Static Tx1 As Short
		' The first change only records Text4. Later changes redraw.
		If Tx1 = 0 Then
			Tx1 = Short.Parse(Text4.Text)
		Else
			HiDrow()
		End If
	End Sub
	'
	Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
		Dim Index As Short = Text3.GetIndex(eventSender)
	End Sub
	Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged
		Static Tx As Short
		' Zero width becomes 1; only the first change is recorded without redrawing.
		If Val(Text4.Text) = 0 Then
			Text4.Text = 1
		End If
		If Tx = 0 Then
			Tx = Short.Parse(Text4.Text)
		Else
			HiDrow()
		End If
	End Sub
	Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
		' Matching SmallChange makes arrow clicks move by the same step as playback.
		If Val(Text5.Text) < 1 Then Text5.Text = 1
		StepN = Val(Text5.Text)
		HScroll1.SmallChange = StepN
	End Sub
	Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
		' The extra 1 keeps Interval above 0, which a WinForms Timer requires.
		Timer1.Interval = Val(Text6.Text) * 10 + 1
		' While playing, a non-zero value hands the DoEvents loop over to Timer1 through DrStop 2,
		' and returning to 0 under timer playback restarts the loop.
		If Image2.Visible And Val(Text6.Text) > 0 Then
			DrStop = 2
		ElseIf Image2.Visible And Val(Text6.Text) = 0 And DrStop = 2 Then 
			Image0_Click(Image0, New System.EventArgs())
		End If
	End Sub
	Private Sub Text7_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles Text7.TextChanged
		If Val(Text7.Text) < 0 Then Text7.Text = 0
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Same end test as the DoEvents loop. Looping rewinds to 0 without drawing this tick; the
		' next tick draws step StepN.
		If HScroll1.Value + StepN > HScroll1.Maximum - HScroll1.LargeChange + 1 Then
			If Check4.CheckState = System.Windows.Forms.CheckState.Checked Then
				HScroll1.Value = 0
			Else
				Timer1.Enabled = False
				Image0.BorderStyle = System.Windows.Forms.BorderStyle.None
				Image0.Visible = True
				Image2.Visible = False
			End If
		Else
			HScroll1.Value = HScroll1.Value + StepN
			HScroll1_Change(HScroll1.Value)
		End If
	End Sub
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
		
		' Each tick moves the view 2/Bai units, allowing up to 50 units beyond the base view.
		If Scl < 3 And PstP <= 50 Then
			PstP = PstP + 2 / Bai
			Sc_t = PST + PstP
		ElseIf Scl > 5 And PstP >= (PSH - Sc_H - 50) Then 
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
		
		' Redraws only when not playing, since playback redraws each step anyway.
		If Image0.Visible Then
			HiDrow()
		End If
	End Sub
	'
	Private Sub VScroll1_Change(ByVal newScrollValue As Integer)
		
		' Same view arithmetic as Form2_Resize, with the new vertical pan.
		PSL = (-50 / Bai + HScroll2.Value)
		PST = (PSH / Bai / -2 + newScrollValue * 1)
		Sc_W = PSW / Bai
		Sc_H = PSH / Bai
		Sc_L = PSL + PslP
		Sc_t = PST + PstP
		
		Jousu()
		HiDrow()
		
	End Sub
	Sub Jousu()
		' Under Resume Next a failed parse leaves the previous value in place.
		On Error Resume Next
		Dim Ld, nd As Short
		KinBai = Single.Parse(Text1(0).Text)
		KinSke = Single.Parse(Text1(1).Text)
		Xmin = 0
		XMax = 0
		SPoint = Short.Parse(Text1(2).Text)
		XMax = 0
		For Ld = 0 To LdMax
			' XMax is the largest X among each group's last node; when that is 0 the beam nodes
			' supply both XMax and Xmin.
			If XMax < Zahyo(Ld, 0, ElMaxNo(1, Ld)) Then XMax = Zahyo(Ld, 0, ElMaxNo(1, Ld))
		Next
		If XMax = 0 Then
			For nd = 0 To NodDtDimMax
				If XMax < Zahyo(LdMax + 1, 0, nd) Then XMax = Zahyo(LdMax + 1, 0, nd)
				If Xmin > Zahyo(LdMax + 1, 0, nd) Then Xmin = Zahyo(LdMax + 1, 0, nd)
			Next
		End If
		' Makes JoSu^(XMax−Xmin) equal KinBai. KinBai 3 and XMax 100 give JoSu ≈ 1.011; unchecked,
		' factors run from 1/3 at X=0 through ≈0.577 at 50 to 1 at 100. Checked reverses this,
		' giving 1 at X=0.
		JoSu = KinBai ^ (1 / (XMax - Xmin))
		If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
			'' ' Zahyo(Loop, MemName, XYZ)
			For Ld = 0 To LdMax
				' Nodes below SKukan are not recomputed and keep what JoSuH held.
				For nd = SKukan To ElMaxNo(1, Ld)
					JoSuH(Ld, nd) = (JoSu ^ (XMax - Zahyo(Ld, 0, nd))) / KinBai
				Next
			Next
			If BeamNODMax >= 0 Then
				For nd = 0 To BeamNODMax
					JoSuH(LdMax + 1, nd) = (JoSu ^ (XMax - Zahyo(LdMax + 1, 0, nd))) / KinBai
				Next
			End If
		Else
			'' ' Zahyo(Loop, MemName, XYZ)
			For Ld = 0 To LdMax
				For nd = SKukan To ElMaxNo(1, Ld)
					JoSuH(Ld, nd) = (JoSu ^ (Zahyo(Ld, 0, nd))) / KinBai
				Next
			Next
			If BeamNODMax >= 0 Then
				For nd = 0 To BeamNODMax
					JoSuH(LdMax + 1, nd) = (JoSu ^ (Zahyo(LdMax + 1, 0, nd))) / KinBai
				Next
			End If
		End If

	End Sub
	
	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
		' Only EndScroll redraws, so dragging the thumb draws once, on release.
		Select Case eventArgs.Type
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
	''' Creates a client-sized bitmap when the box has no image, and returns a Graphics on that
	''' image, which the caller disposes.
	''' </summary>
	Public Function AutoGraphics(ByVal picSource As System.Windows.Forms.PictureBox) As System.Drawing.Graphics
		If picSource.Image Is Nothing Then
			picSource.Image = New System.Drawing.Bitmap(picSource.ClientRectangle.Width, picSource.ClientRectangle.Height)
		End If
		Return System.Drawing.Graphics.FromImage(picSource.Image)
	End Function
	Private Sub _Image1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Image1_2.Click

	End Sub

	Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
		' Each TrackBar step doubles the zoom; Form2_Resize rebuilds the view from it.
		Bai = 2 ^ TrackBar1.Value
		Form2_Resize(Me, New System.EventArgs())
	End Sub

	Private Sub Slider2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider2.Scroll
		' Mark length depends on Slider2, so the picture is redrawn.
		HiDrow()
	End Sub
End Class
