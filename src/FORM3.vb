' Lets the user pick which simulation results to export and writes them as CSV text, either as one
' combined file or as files split by axis. The per-node and per-beam choices are kept in NodOut
' and BeamOut, separate from the scrolling rows of check boxes. Each check-box handler writes into
' these arrays at the row index plus the scroll offset, and VScroll1_Change and VScroll2_Change
' copy the arrays back into the visible rows. Form3_Load must run first, because it sizes both
' arrays and takes the default time range, step and file name from Form1. Command1 then turns the
' time range into sample indices and writes one line per sampled index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form3
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' One row per node, from 0 to NdMax. Columns 0 to 3 hold the check state for X, Y, Z and angle
	''' output, and only a value of 1 (checked) adds a column on export.
	''' </summary>
	Dim NodOut(,) As Short
	''' <summary>
	''' Holds the export check state for each beam, indexed 0 to BeamDataCnt - 1. Form3_Load sizes
	''' it only when beams exist.
	''' </summary>
	Dim BeamOut() As Short
	
    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        ' The row index plus the scroll offset gives the node, so with an offset of 5, row 2
        ' stores into node 7.
        Dim Index As Short = Check2.GetIndex(eventSender)
        NodOut(VScroll1.Value + Index, 0) = Check2(Index).CheckState
    End Sub

    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
        Dim Index As Short = Check3.GetIndex(eventSender)
        NodOut(VScroll1.Value + Index, 1) = Check3(Index).CheckState
    End Sub

    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        Dim Index As Short = Check4.GetIndex(eventSender)
        NodOut(VScroll1.Value + Index, 2) = Check4(Index).CheckState
    End Sub

    Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check6.CheckStateChanged
        Dim Index As Short = Check6.GetIndex(eventSender)
        NodOut(VScroll1.Value + Index, 3) = Check6(Index).CheckState
    End Sub

    Private Sub Check7_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check7.CheckStateChanged
        Dim Index As Short = Check7.GetIndex(eventSender)
        ' Beam rows work like the node rows, but with five visible rows and VScroll2 as the
        ' offset.
        BeamOut(VScroll2.Value + Index) = Check7(Index).CheckState
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim T, LT, ET, U As Short
        Dim FR, G As Short
        Dim TT As String
        Dim FNAME(4), AXNAME(3) As String
        ' The busy label and wait cursor are shown first, and DoEvents lets them repaint before
        ' the long write blocks the UI thread.
        Label5.Visible = True
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()
        ' When Check8 is unchecked, one combined file is written; when checked, four per-axis
        ' files are written plus a fifth for the tension and beam columns.
        If Check8.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            FileOpen(2, Text4.Text, OpenMode.Output)
            ' The header is built in the same order as the data loop below: time, then tension for
            ' each ThyNodNo if Check1 is checked, then the node axis columns, then beams. Keeping
            ' both in step keeps each header over its column.
            TT = "時間(s)"
			If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
				For G = 0 To ThyNodMax
					TT = TT & "," & CStr(ThyNodNo(G)) & "張力(kg)"
				Next G
			End If
			For G = 0 To NdMax
				If NodOut(G, 0) = 1 Then TT = TT & "," & CStr(NodNo(0, G)) & "X軸"
				If NodOut(G, 1) = 1 Then TT = TT & "," & CStr(NodNo(0, G)) & "Y軸"
				If NodOut(G, 2) = 1 Then TT = TT & "," & CStr(NodNo(0, G)) & "Z軸"
				If NodOut(G, 3) = 1 Then TT = TT & "," & CStr(NodNo(0, G)) & "θ(ﾟ)"
			Next G
            If BeamDataCnt > 0 Then
                For G = 0 To BeamDataCnt - 1
                    If BeamOut(G) = 1 Then TT = TT & ",Beam" & CStr(BeamDataName(0, G)) & "-" & CStr(BeamDataName(1, G))
                Next G
            End If
            PrintLine(2, TT)
            ' Times become sample indices by dividing by the step in Form1.Text1 and rounding into
            ' Short. With a step of 0.01, a start of 0.5 gives index 50 and a stride of 0.05 gives
            ' 5.
            LT = Val(Text1.Text) / Val(Form1.Text1.Text)
            ET = Val(Text2.Text) / Val(Form1.Text1.Text)
            U = Val(Text3.Text) / Val(Form1.Text1.Text)
            For T = LT To ET Step U
                ' The time column is rebuilt from the index, so it is always a multiple of the
                ' step.
                TT = CStr(T * Val(Form1.Text1.Text))
				If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
					For G = 0 To ThyNodMax
						TT = TT & "," & CStr(ThyDt(T, G))
					Next G
				End If
				For G = 0 To NdMax
					' Displacements in Dt are divided by 1000. When Check5 is checked, its state
					' of 1 adds the node coordinate from Zahyo; when unchecked, the 0 drops it.
					If NodOut(G, 0) = 1 Then TT = TT & "," & CStr((Dt(NodNo(1, G), 0, NodNo(2, G), T) / 1000&) + Zahyo(NodNo(1, G), 0, NodNo(2, G)) * Check5.CheckState)
					If NodOut(G, 1) = 1 Then TT = TT & "," & CStr((Dt(NodNo(1, G), 1, NodNo(2, G), T) / 1000&) + Zahyo(NodNo(1, G), 1, NodNo(2, G)) * Check5.CheckState)
					If NodOut(G, 2) = 1 Then TT = TT & "," & CStr((Dt(NodNo(1, G), 2, NodNo(2, G), T) / 1000&) + Zahyo(NodNo(1, G), 2, NodNo(2, G)) * Check5.CheckState)
					' The raw angle (plus SyokiKaiten when Check5 is checked) is multiplied by
					' 18/3.14159, truncated by Int and divided by 100, which gives
					' value·180/(1000π) in hundredths. A raw 1000 gives 5729.58, then 5729, then
					' 57.29.
					If NodOut(G, 3) = 1 Then TT = TT & "," & CStr(Int((Dt(NodNo(1, G), 3, NodNo(2, G), T) + SyokiKaiten(NodNo(1, G), NodNo(2, G)) * Check5.CheckState) * 18! / 3.14159) / 100!)
				Next G
                If BeamDataCnt > 0 Then
                    For G = 0 To BeamDataCnt - 1
                        If (BeamOut(G) = 1) Then TT = TT & "," & CStr(BeamData(T, G))
                    Next G
                End If
                PrintLine(2, TT)
            Next T
            FileClose(2)
        Else
            ' Split file names use Text4 without its extension. Example: run.csv gives
            ' runX軸.csv.
            T = Len(Text4.Text) - Len(System.IO.Path.GetExtension(Text4.Text)) + 1
            FNAME(0) = Mid(Text4.Text, 1, T - 1) & "X軸.csv"
            AXNAME(0) = "X軸"
            FNAME(1) = Mid(Text4.Text, 1, T - 1) & "Y軸.csv"
            AXNAME(1) = "Y軸"
            FNAME(2) = Mid(Text4.Text, 1, T - 1) & "Z軸.csv"
            AXNAME(2) = "Z軸"
            FNAME(3) = Mid(Text4.Text, 1, T - 1) & "θ.csv"
            AXNAME(3) = "θ(ﾟ)"
            ' FNAME(4) has no matching AXNAME, because it is used only for the fifth file.
            FNAME(4) = Mid(Text4.Text, 1, T - 1) & "他.csv"
            ' FR indexes FNAME and AXNAME as well as the NodOut column, so the order X, Y, Z, θ
            ' must match NodOut columns 0 to 3.
            For FR = 0 To 3
                ' File number 2 is reused, so each file must be closed before the next one is
                ' opened.
                FileOpen(2, FNAME(FR), OpenMode.Output)
                TT = "時間(s)"
				For G = 0 To NdMax
					If NodOut(G, FR) = 1 Then TT = TT & "," & CStr(NodNo(0, G)) & AXNAME(FR)
				Next G
				PrintLine(2, TT)
                LT = Val(Text1.Text) / Val(Form1.Text1.Text)
                ET = Val(Text2.Text) / Val(Form1.Text1.Text)
                U = Val(Text3.Text) / Val(Form1.Text1.Text)
                For T = LT To ET Step U
                    TT = CStr(T * Val(Form1.Text1.Text))
					For G = 0 To NdMax
						' For X, Y and Z, FR also serves as the Dt and Zahyo axis index. θ uses
						' the same angle formula as the combined file.
						If FR < 3 And NodOut(G, FR) = 1 Then TT = TT & "," & CStr((Dt(NodNo(1, G), FR, NodNo(2, G), T) / 1000&) + Zahyo(NodNo(1, G), FR, NodNo(2, G)) * Check5.CheckState)
						If FR = 3 And NodOut(G, 3) = 1 Then TT = TT & "," & CStr(Int((Dt(NodNo(1, G), 3, NodNo(2, G), T) + SyokiKaiten(NodNo(1, G), NodNo(2, G)) * Check5.CheckState) * 18! / 3.14159) / 100!)
					Next G
                    PrintLine(2, TT)
                Next T
                FileClose(2)
            Next FR
            ' The fifth file is written in every split export. With Check1 unchecked and no beams,
            ' it holds only the time column.
            FileOpen(2, FNAME(4), OpenMode.Output)
            TT = "時間(s)"
			If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
				For G = 0 To ThyNodMax
					TT = TT & "," & CStr(ThyNodNo(G)) & "張力(kg)"
				Next G
			End If
			If BeamDataCnt > 0 Then
				For G = 0 To BeamDataCnt - 1
					If BeamOut(G) = 1 Then TT = TT & ",Beam" & CStr(BeamDataName(0, G)) & "-" & CStr(BeamDataName(1, G))
				Next G
			End If
			PrintLine(2, TT)
			LT = Val(Text1.Text) / Val(Form1.Text1.Text)
            ET = Val(Text2.Text) / Val(Form1.Text1.Text)
            U = Val(Text3.Text) / Val(Form1.Text1.Text)
            For T = LT To ET Step U
                TT = CStr(T * Val(Form1.Text1.Text))
				If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
					For G = 0 To ThyNodMax
						TT = TT & "," & CStr(ThyDt(T, G))
					Next G
				End If
				If BeamDataCnt > 0 Then
                    For G = 0 To BeamDataCnt - 1
                        If BeamOut(G) = 1 Then TT = TT & "," & CStr(BeamData(T, G))
                    Next G
                End If
                PrintLine(2, TT)
            Next T
            FileClose(2)
        End If

        Label5.Visible = False
        Me.Cursor = Windows.Forms.Cursors.Default
        ' The form closes itself once the export finishes.
        Me.Close()
    End Sub
      	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim T, G As Short
		' Marks every node axis and every beam for export, then redraws the visible rows from the
		' arrays so the boxes show the new state.
		For T = 0 To NdMax
			For G = 0 To 3
				NodOut(T, G) = 1
			Next G
		Next T
		Call VScroll1_Change(VScroll1.Value)
        If BeamDataCnt > 0 Then
            For T = 0 To BeamDataCnt - 1
                BeamOut(T) = 1
            Next T
            Call VScroll2_Change(VScroll2.Value)
        End If
    End Sub	
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim CDia As New SaveFileDialog()
		
		' Any error raised here jumps to the end, leaving Text4 unchanged.
		On Error GoTo ErrExit
		
		'タイトル
		CDia.Title = "CSV保存ファイル指定"
		'初期ディレクトリ
		CDia.InitialDirectory = Mid(Text4.Text, 1, InStrRev(Text4.Text, "\"))
		'デフォルトで指定するファイル名
		CDia.FileName = Text4.Text
		'[ファイルの種類]に表示される選択肢を指定する
		CDia.Filter = "CSVファイル (*.csv)|*.csv"
		'ダイアログを閉じる前に現在のディレクトリを復元するようにする
		CDia.RestoreDirectory = True
		'既に存在するファイルの名前が指定されたとき警告を表示する
		'デフォルトでTrueなので指定する必要はない
		CDia.OverwritePrompt = True
		
		'ダイアログを表示する
        If CDia.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' The chosen path replaces Text4, which Command1 uses as the output name.
			Text4.Text = CDia.FileName
		End If
		
		CDia.Dispose()
ErrExit: 
	End Sub
	
	Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim T, K As Short
		' NodOut is sized here. The default range covers the whole run, from 0 to the time of the
		' last sample, (ScDtDimMax - 1) times the step.
		ReDim NodOut(NdMax, 3)
		Text1.Text = 0
		Text2.Text = (ScDtDimMax - 1) * Val(Form1.Text1.Text)
		Text3.Text = Form1.Text1.Text
		Text4.Text = Form1.Label1.Text
		If NdMax > 9 Then
			' A scroll bar's highest reachable Value is Maximum - LargeChange + 1, which here
			' gives NdMax - 9, so the last of the ten rows can show node NdMax. With NdMax of 14,
			' Value runs from 0 to 5.
			VScroll1.Maximum = NdMax - 9 + VScroll1.LargeChange - 1
			VScroll1.Enabled = True
			For T = 0 To 9
				Check2(T).Text = NodNo(0, T)
			Next T
		Else
			VScroll1.Enabled = False
			For T = 0 To NdMax
				Check2(T).Text = NodNo(0, T)
			Next T
            ' With fewer than ten nodes, the unused rows are hidden. An NdMax of exactly 9 fills
            ' all ten rows with the scroll bar disabled.
            If NdMax < 9 Then
                For T = NdMax + 1 To 9
                    Check2(T).Visible = False
                    Check3(T).Visible = False
                    Check4(T).Visible = False
                    Check6(T).Visible = False
                Next T
            End If
        End If
        If BeamDataCnt > 0 Then
            VScroll2.Value = 0
            ' BeamOut is sized and the form grows to show the beam rows; with no beams, the
            ' shorter height below is used instead.
            ReDim BeamOut(BeamDataCnt - 1)
            Me.Height = VB6.TwipsToPixelsY(6645)
            If BeamDataCnt > 5 Then
                ' Uses the same rule as the node bar but with five rows, so a BeamDataCnt of 8
                ' gives Values from 0 to 3.
                VScroll2.Maximum = BeamDataCnt - 5 + VScroll2.LargeChange - 1
                VScroll2.Enabled = True
                For T = 0 To 4
                    Check7(T).Text = CStr(BeamDataName(1, T))
                    Label6(T).Text = CStr(BeamDataName(0, T))
                    Check7(T).Visible = True
                    Label6(T).Visible = True
                Next T
            Else
                VScroll2.Enabled = False
                For T = 0 To BeamDataCnt - 1
                    Check7(T).Text = CStr(BeamDataName(1, T))
                    Label6(T).Text = CStr(BeamDataName(0, T))
                    Check7(T).Visible = True
                    Label6(T).Visible = True
                Next T
                For T = BeamDataCnt To 4
                    Check7(T).Visible = False
                    Label6(T).Visible = False
                Next T
            End If
        Else
            Me.Height = VB6.TwipsToPixelsY(4485)
        End If
        K = InStr(Form1.Label1.Text, ".")
    End Sub
    Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
        ' The end time is clamped to the time of the last sample.
        If Val(Text2.Text) > (ScDtDimMax - 1) * Val(Form1.Text1.Text) Then
            Text2.Text = (ScDtDimMax - 1) * Val(Form1.Text1.Text)
        End If
    End Sub

    Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
        Dim T As Short
        ' A zero or non-numeric step resets to one sample step. Otherwise the step snaps to the
        ' nearest multiple of the sample step: with a step of 0.01, an entry of 0.027 gives 2.7,
        ' rounded to 3, giving 0.03.
        If Val(Text3.Text) = 0 Then
            Text3.Text = Form1.Text1.Text
        Else
            T = Val(Text3.Text) / Val(Form1.Text1.Text)
            Text3.Text = Val(Form1.Text1.Text) * T
        End If
    End Sub

    Private Sub VScroll1_Change(ByVal newScrollValue As Integer)
        Dim T, U As Short
        ' U limits the loop to NdMax when there are fewer than ten nodes.
        If NdMax < 9 Then U = NdMax Else U = 9
        For T = 0 To U
            Check2(T).Text = CStr(NodNo(0, newScrollValue + T))
            ' Setting CheckState raises the CheckStateChanged handlers above, which write the
            ' value back to NodOut at VScroll1.Value plus the row.
            Check2(T).CheckState = NodOut(newScrollValue + T, 0)
            Check3(T).CheckState = NodOut(newScrollValue + T, 1)
            Check4(T).CheckState = NodOut(newScrollValue + T, 2)
            Check6(T).CheckState = NodOut(newScrollValue + T, 3)
        Next T
    End Sub

    Private Sub VScroll2_Change(ByVal newScrollValue As Integer)
        Dim T, U As Short
        ' U limits the loop to BeamDataCnt - 1 when there are fewer than five beams.
        If BeamDataCnt < 5 Then U = BeamDataCnt - 1 Else U = 4
        For T = 0 To U
            Check7(T).Text = CStr(BeamDataName(1, newScrollValue + T))
            Label6(T).Text = CStr(BeamDataName(0, newScrollValue + T))
            Check7(T).CheckState = BeamOut(newScrollValue + T)
        Next T
    End Sub

    Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
        ' Only EndScroll refreshes the rows, so they update once dragging ends rather than on
        ' every step.
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call VScroll1_Change(eventArgs.NewValue)

        End Select

    End Sub

    Private Sub VScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll2.Scroll
        ' The beam rows follow the same EndScroll rule as the node rows.
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call VScroll2_Change(eventArgs.NewValue)
        End Select

    End Sub

End Class
