<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Check8 As System.Windows.Forms.CheckBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents _Check7_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check7_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check7_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check7_1 As System.Windows.Forms.CheckBox
    Public WithEvents VScroll2 As System.Windows.Forms.VScrollBar
    Public WithEvents _Check7_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Label6_4 As System.Windows.Forms.Label
    Public WithEvents _Label6_3 As System.Windows.Forms.Label
    Public WithEvents _Label6_2 As System.Windows.Forms.Label
    Public WithEvents _Label6_1 As System.Windows.Forms.Label
    Public WithEvents _Label6_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Check5 As System.Windows.Forms.CheckBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _Check6_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_7 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_5 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check6_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_7 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_7 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_7 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_5 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_5 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_5 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check4_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check3_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_0 As System.Windows.Forms.CheckBox
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Check2 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Check3 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Check4 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Check6 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Check7 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._Check7_4 = New System.Windows.Forms.CheckBox()
		Me._Check7_3 = New System.Windows.Forms.CheckBox()
		Me._Check7_2 = New System.Windows.Forms.CheckBox()
		Me._Check7_1 = New System.Windows.Forms.CheckBox()
		Me._Check7_0 = New System.Windows.Forms.CheckBox()
		Me._Label6_4 = New System.Windows.Forms.Label()
		Me._Label6_3 = New System.Windows.Forms.Label()
		Me._Label6_2 = New System.Windows.Forms.Label()
		Me._Label6_1 = New System.Windows.Forms.Label()
		Me._Label6_0 = New System.Windows.Forms.Label()
		Me.Check5 = New System.Windows.Forms.CheckBox()
		Me.Text3 = New System.Windows.Forms.TextBox()
		Me.Text2 = New System.Windows.Forms.TextBox()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.Command1 = New System.Windows.Forms.Button()
		Me._Check6_9 = New System.Windows.Forms.CheckBox()
		Me._Check6_8 = New System.Windows.Forms.CheckBox()
		Me._Check6_7 = New System.Windows.Forms.CheckBox()
		Me._Check6_6 = New System.Windows.Forms.CheckBox()
		Me._Check6_5 = New System.Windows.Forms.CheckBox()
		Me._Check6_4 = New System.Windows.Forms.CheckBox()
		Me._Check6_3 = New System.Windows.Forms.CheckBox()
		Me._Check6_2 = New System.Windows.Forms.CheckBox()
		Me._Check6_1 = New System.Windows.Forms.CheckBox()
		Me._Check6_0 = New System.Windows.Forms.CheckBox()
		Me._Check4_9 = New System.Windows.Forms.CheckBox()
		Me._Check3_9 = New System.Windows.Forms.CheckBox()
		Me._Check2_9 = New System.Windows.Forms.CheckBox()
		Me._Check4_8 = New System.Windows.Forms.CheckBox()
		Me._Check3_8 = New System.Windows.Forms.CheckBox()
		Me._Check2_8 = New System.Windows.Forms.CheckBox()
		Me._Check4_7 = New System.Windows.Forms.CheckBox()
		Me._Check3_7 = New System.Windows.Forms.CheckBox()
		Me._Check2_7 = New System.Windows.Forms.CheckBox()
		Me._Check4_6 = New System.Windows.Forms.CheckBox()
		Me._Check3_6 = New System.Windows.Forms.CheckBox()
		Me._Check2_6 = New System.Windows.Forms.CheckBox()
		Me._Check4_5 = New System.Windows.Forms.CheckBox()
		Me._Check3_5 = New System.Windows.Forms.CheckBox()
		Me._Check2_5 = New System.Windows.Forms.CheckBox()
		Me._Check4_4 = New System.Windows.Forms.CheckBox()
		Me._Check3_4 = New System.Windows.Forms.CheckBox()
		Me._Check2_4 = New System.Windows.Forms.CheckBox()
		Me._Check4_3 = New System.Windows.Forms.CheckBox()
		Me._Check3_3 = New System.Windows.Forms.CheckBox()
		Me._Check2_3 = New System.Windows.Forms.CheckBox()
		Me._Check4_2 = New System.Windows.Forms.CheckBox()
		Me._Check3_2 = New System.Windows.Forms.CheckBox()
		Me._Check2_2 = New System.Windows.Forms.CheckBox()
		Me._Check4_1 = New System.Windows.Forms.CheckBox()
		Me._Check3_1 = New System.Windows.Forms.CheckBox()
		Me._Check2_1 = New System.Windows.Forms.CheckBox()
		Me._Check4_0 = New System.Windows.Forms.CheckBox()
		Me._Check3_0 = New System.Windows.Forms.CheckBox()
		Me._Check2_0 = New System.Windows.Forms.CheckBox()
		Me.Check1 = New System.Windows.Forms.CheckBox()
		Me._Label3_0 = New System.Windows.Forms.Label()
		Me.Command4 = New System.Windows.Forms.Button()
		Me.Check8 = New System.Windows.Forms.CheckBox()
		Me.Command3 = New System.Windows.Forms.Button()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.VScroll2 = New System.Windows.Forms.VScrollBar()
		Me._Label1_6 = New System.Windows.Forms.Label()
		Me._Label1_5 = New System.Windows.Forms.Label()
		Me.Text4 = New System.Windows.Forms.TextBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.VScroll1 = New System.Windows.Forms.VScrollBar()
		Me._Label1_4 = New System.Windows.Forms.Label()
		Me._Label1_3 = New System.Windows.Forms.Label()
		Me._Label1_2 = New System.Windows.Forms.Label()
		Me._Label1_1 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me._Label3_2 = New System.Windows.Forms.Label()
		Me._Label2_1 = New System.Windows.Forms.Label()
		Me._Label3_1 = New System.Windows.Forms.Label()
		Me._Label2_0 = New System.Windows.Forms.Label()
		Me.Check2 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Check3 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Check4 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Check6 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Check7 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label6 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Check2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_Check7_4
		'
		Me._Check7_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check7_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check7_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check7_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check7.SetIndex(Me._Check7_4, CType(4, Short))
		Me._Check7_4.Location = New System.Drawing.Point(80, 116)
		Me._Check7_4.Name = "_Check7_4"
		Me._Check7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check7_4.Size = New System.Drawing.Size(64, 18)
		Me._Check7_4.TabIndex = 75
		Me._Check7_4.Text = "Check7"
		Me.ToolTip1.SetToolTip(Me._Check7_4, "軸力の種別コード")
		Me._Check7_4.UseVisualStyleBackColor = False
		'
		'_Check7_3
		'
		Me._Check7_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check7_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check7.SetIndex(Me._Check7_3, CType(3, Short))
		Me._Check7_3.Location = New System.Drawing.Point(80, 96)
		Me._Check7_3.Name = "_Check7_3"
		Me._Check7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check7_3.Size = New System.Drawing.Size(64, 18)
		Me._Check7_3.TabIndex = 73
		Me._Check7_3.Text = "Check7"
		Me.ToolTip1.SetToolTip(Me._Check7_3, "軸力の種別コード")
		Me._Check7_3.UseVisualStyleBackColor = False
		'
		'_Check7_2
		'
		Me._Check7_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check7_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check7.SetIndex(Me._Check7_2, CType(2, Short))
		Me._Check7_2.Location = New System.Drawing.Point(80, 76)
		Me._Check7_2.Name = "_Check7_2"
		Me._Check7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check7_2.Size = New System.Drawing.Size(64, 18)
		Me._Check7_2.TabIndex = 71
		Me._Check7_2.Text = "Check7"
		Me.ToolTip1.SetToolTip(Me._Check7_2, "軸力の種別コード")
		Me._Check7_2.UseVisualStyleBackColor = False
		'
		'_Check7_1
		'
		Me._Check7_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check7_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check7.SetIndex(Me._Check7_1, CType(1, Short))
		Me._Check7_1.Location = New System.Drawing.Point(80, 56)
		Me._Check7_1.Name = "_Check7_1"
		Me._Check7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check7_1.Size = New System.Drawing.Size(64, 18)
		Me._Check7_1.TabIndex = 69
		Me._Check7_1.Text = "Check7"
		Me.ToolTip1.SetToolTip(Me._Check7_1, "軸力の種別コード")
		Me._Check7_1.UseVisualStyleBackColor = False
		'
		'_Check7_0
		'
		Me._Check7_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check7_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check7.SetIndex(Me._Check7_0, CType(0, Short))
		Me._Check7_0.Location = New System.Drawing.Point(80, 36)
		Me._Check7_0.Name = "_Check7_0"
		Me._Check7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check7_0.Size = New System.Drawing.Size(64, 18)
		Me._Check7_0.TabIndex = 66
		Me._Check7_0.Text = "Check7"
		Me.ToolTip1.SetToolTip(Me._Check7_0, "軸力の種別コード")
		Me._Check7_0.UseVisualStyleBackColor = False
		'
		'_Label6_4
		'
		Me._Label6_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.SetIndex(Me._Label6_4, CType(4, Short))
		Me._Label6_4.Location = New System.Drawing.Point(16, 116)
		Me._Label6_4.Name = "_Label6_4"
		Me._Label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_4.Size = New System.Drawing.Size(45, 15)
		Me._Label6_4.TabIndex = 74
		Me._Label6_4.Text = "Label6"
		Me.ToolTip1.SetToolTip(Me._Label6_4, "Beam軸力ノードNo.")
		'
		'_Label6_3
		'
		Me._Label6_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.SetIndex(Me._Label6_3, CType(3, Short))
		Me._Label6_3.Location = New System.Drawing.Point(16, 96)
		Me._Label6_3.Name = "_Label6_3"
		Me._Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_3.Size = New System.Drawing.Size(45, 15)
		Me._Label6_3.TabIndex = 72
		Me._Label6_3.Text = "Label6"
		Me.ToolTip1.SetToolTip(Me._Label6_3, "Beam軸力ノードNo.")
		'
		'_Label6_2
		'
		Me._Label6_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.SetIndex(Me._Label6_2, CType(2, Short))
		Me._Label6_2.Location = New System.Drawing.Point(16, 76)
		Me._Label6_2.Name = "_Label6_2"
		Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2.Size = New System.Drawing.Size(45, 15)
		Me._Label6_2.TabIndex = 70
		Me._Label6_2.Text = "Label6"
		Me.ToolTip1.SetToolTip(Me._Label6_2, "Beam軸力ノードNo.")
		'
		'_Label6_1
		'
		Me._Label6_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.SetIndex(Me._Label6_1, CType(1, Short))
		Me._Label6_1.Location = New System.Drawing.Point(16, 56)
		Me._Label6_1.Name = "_Label6_1"
		Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_1.Size = New System.Drawing.Size(45, 15)
		Me._Label6_1.TabIndex = 68
		Me._Label6_1.Text = "Label6"
		Me.ToolTip1.SetToolTip(Me._Label6_1, "Beam軸力ノードNo.")
		'
		'_Label6_0
		'
		Me._Label6_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.SetIndex(Me._Label6_0, CType(0, Short))
		Me._Label6_0.Location = New System.Drawing.Point(16, 36)
		Me._Label6_0.Name = "_Label6_0"
		Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_0.Size = New System.Drawing.Size(45, 15)
		Me._Label6_0.TabIndex = 65
		Me._Label6_0.Text = "Label6"
		Me.ToolTip1.SetToolTip(Me._Label6_0, "Beam軸力ノードNo.")
		'
		'Check5
		'
		Me.Check5.BackColor = System.Drawing.SystemColors.Control
		Me.Check5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check5.Location = New System.Drawing.Point(242, 207)
		Me.Check5.Name = "Check5"
		Me.Check5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check5.Size = New System.Drawing.Size(113, 30)
		Me.Check5.TabIndex = 50
		Me.Check5.Text = "変位ﾃﾞｰﾀに初期位置を付加"
		Me.ToolTip1.SetToolTip(Me.Check5, "移動量に初期座標位置データを加算して出力します。")
		Me.Check5.UseVisualStyleBackColor = False
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(248, 108)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(33, 19)
		Me.Text3.TabIndex = 45
		Me.Text3.Text = "0"
		Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Text3, "出力時間間隔を指定します。")
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(312, 64)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(33, 19)
		Me.Text2.TabIndex = 42
		Me.Text2.Text = "0"
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Text2, "出力する時間範囲を指定します。")
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(248, 64)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(33, 19)
		Me.Text1.TabIndex = 40
		Me.Text1.Text = "0"
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Text1, "出力する時間範囲を指定します。")
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(304, 240)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(53, 25)
		Me.Command2.TabIndex = 38
		Me.Command2.Text = "ｷｬﾝｾﾙ"
		Me.ToolTip1.SetToolTip(Me.Command2, "CSVﾌｧｲﾙ出力をｷｬﾝｾﾙします。")
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(248, 240)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(53, 25)
		Me.Command1.TabIndex = 37
		Me.Command1.Text = "実行"
		Me.ToolTip1.SetToolTip(Me.Command1, "CSVﾌｧｲﾙ出力を実行します。")
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_Check6_9
		'
		Me._Check6_9.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_9, CType(9, Short))
		Me._Check6_9.Location = New System.Drawing.Point(172, 204)
		Me._Check6_9.Name = "_Check6_9"
		Me._Check6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_9.Size = New System.Drawing.Size(29, 13)
		Me._Check6_9.TabIndex = 61
		Me.ToolTip1.SetToolTip(Me._Check6_9, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_9.UseVisualStyleBackColor = False
		'
		'_Check6_8
		'
		Me._Check6_8.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_8, CType(8, Short))
		Me._Check6_8.Location = New System.Drawing.Point(172, 184)
		Me._Check6_8.Name = "_Check6_8"
		Me._Check6_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_8.Size = New System.Drawing.Size(21, 13)
		Me._Check6_8.TabIndex = 60
		Me.ToolTip1.SetToolTip(Me._Check6_8, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_8.UseVisualStyleBackColor = False
		'
		'_Check6_7
		'
		Me._Check6_7.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_7, CType(7, Short))
		Me._Check6_7.Location = New System.Drawing.Point(172, 164)
		Me._Check6_7.Name = "_Check6_7"
		Me._Check6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_7.Size = New System.Drawing.Size(21, 13)
		Me._Check6_7.TabIndex = 59
		Me.ToolTip1.SetToolTip(Me._Check6_7, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_7.UseVisualStyleBackColor = False
		'
		'_Check6_6
		'
		Me._Check6_6.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_6, CType(6, Short))
		Me._Check6_6.Location = New System.Drawing.Point(172, 144)
		Me._Check6_6.Name = "_Check6_6"
		Me._Check6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_6.Size = New System.Drawing.Size(21, 13)
		Me._Check6_6.TabIndex = 58
		Me.ToolTip1.SetToolTip(Me._Check6_6, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_6.UseVisualStyleBackColor = False
		'
		'_Check6_5
		'
		Me._Check6_5.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_5, CType(5, Short))
		Me._Check6_5.Location = New System.Drawing.Point(172, 124)
		Me._Check6_5.Name = "_Check6_5"
		Me._Check6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_5.Size = New System.Drawing.Size(21, 13)
		Me._Check6_5.TabIndex = 57
		Me.ToolTip1.SetToolTip(Me._Check6_5, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_5.UseVisualStyleBackColor = False
		'
		'_Check6_4
		'
		Me._Check6_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_4, CType(4, Short))
		Me._Check6_4.Location = New System.Drawing.Point(172, 104)
		Me._Check6_4.Name = "_Check6_4"
		Me._Check6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_4.Size = New System.Drawing.Size(21, 13)
		Me._Check6_4.TabIndex = 56
		Me.ToolTip1.SetToolTip(Me._Check6_4, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_4.UseVisualStyleBackColor = False
		'
		'_Check6_3
		'
		Me._Check6_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_3, CType(3, Short))
		Me._Check6_3.Location = New System.Drawing.Point(172, 84)
		Me._Check6_3.Name = "_Check6_3"
		Me._Check6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_3.Size = New System.Drawing.Size(21, 13)
		Me._Check6_3.TabIndex = 55
		Me.ToolTip1.SetToolTip(Me._Check6_3, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_3.UseVisualStyleBackColor = False
		'
		'_Check6_2
		'
		Me._Check6_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_2, CType(2, Short))
		Me._Check6_2.Location = New System.Drawing.Point(172, 64)
		Me._Check6_2.Name = "_Check6_2"
		Me._Check6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_2.Size = New System.Drawing.Size(21, 13)
		Me._Check6_2.TabIndex = 54
		Me.ToolTip1.SetToolTip(Me._Check6_2, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_2.UseVisualStyleBackColor = False
		'
		'_Check6_1
		'
		Me._Check6_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_1, CType(1, Short))
		Me._Check6_1.Location = New System.Drawing.Point(172, 44)
		Me._Check6_1.Name = "_Check6_1"
		Me._Check6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_1.Size = New System.Drawing.Size(21, 13)
		Me._Check6_1.TabIndex = 53
		Me.ToolTip1.SetToolTip(Me._Check6_1, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_1.UseVisualStyleBackColor = False
		'
		'_Check6_0
		'
		Me._Check6_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check6_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check6.SetIndex(Me._Check6_0, CType(0, Short))
		Me._Check6_0.Location = New System.Drawing.Point(172, 24)
		Me._Check6_0.Name = "_Check6_0"
		Me._Check6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check6_0.Size = New System.Drawing.Size(21, 13)
		Me._Check6_0.TabIndex = 52
		Me.ToolTip1.SetToolTip(Me._Check6_0, "出力させたいノード情報にチェックを付けます。")
		Me._Check6_0.UseVisualStyleBackColor = False
		'
		'_Check4_9
		'
		Me._Check4_9.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_9, CType(9, Short))
		Me._Check4_9.Location = New System.Drawing.Point(140, 204)
		Me._Check4_9.Name = "_Check4_9"
		Me._Check4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_9.Size = New System.Drawing.Size(21, 13)
		Me._Check4_9.TabIndex = 35
		Me.ToolTip1.SetToolTip(Me._Check4_9, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_9.UseVisualStyleBackColor = False
		'
		'_Check3_9
		'
		Me._Check3_9.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_9, CType(9, Short))
		Me._Check3_9.Location = New System.Drawing.Point(108, 204)
		Me._Check3_9.Name = "_Check3_9"
		Me._Check3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_9.Size = New System.Drawing.Size(21, 13)
		Me._Check3_9.TabIndex = 34
		Me.ToolTip1.SetToolTip(Me._Check3_9, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_9.UseVisualStyleBackColor = False
		'
		'_Check2_9
		'
		Me._Check2_9.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_9, CType(9, Short))
		Me._Check2_9.Location = New System.Drawing.Point(20, 204)
		Me._Check2_9.Name = "_Check2_9"
		Me._Check2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_9.Size = New System.Drawing.Size(67, 16)
		Me._Check2_9.TabIndex = 33
		Me._Check2_9.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_9, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_9.UseVisualStyleBackColor = False
		'
		'_Check4_8
		'
		Me._Check4_8.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_8, CType(8, Short))
		Me._Check4_8.Location = New System.Drawing.Point(140, 184)
		Me._Check4_8.Name = "_Check4_8"
		Me._Check4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_8.Size = New System.Drawing.Size(21, 13)
		Me._Check4_8.TabIndex = 32
		Me.ToolTip1.SetToolTip(Me._Check4_8, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_8.UseVisualStyleBackColor = False
		'
		'_Check3_8
		'
		Me._Check3_8.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_8, CType(8, Short))
		Me._Check3_8.Location = New System.Drawing.Point(108, 184)
		Me._Check3_8.Name = "_Check3_8"
		Me._Check3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_8.Size = New System.Drawing.Size(21, 13)
		Me._Check3_8.TabIndex = 31
		Me.ToolTip1.SetToolTip(Me._Check3_8, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_8.UseVisualStyleBackColor = False
		'
		'_Check2_8
		'
		Me._Check2_8.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_8, CType(8, Short))
		Me._Check2_8.Location = New System.Drawing.Point(20, 184)
		Me._Check2_8.Name = "_Check2_8"
		Me._Check2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_8.Size = New System.Drawing.Size(67, 16)
		Me._Check2_8.TabIndex = 30
		Me._Check2_8.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_8, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_8.UseVisualStyleBackColor = False
		'
		'_Check4_7
		'
		Me._Check4_7.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_7, CType(7, Short))
		Me._Check4_7.Location = New System.Drawing.Point(140, 164)
		Me._Check4_7.Name = "_Check4_7"
		Me._Check4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_7.Size = New System.Drawing.Size(21, 13)
		Me._Check4_7.TabIndex = 29
		Me.ToolTip1.SetToolTip(Me._Check4_7, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_7.UseVisualStyleBackColor = False
		'
		'_Check3_7
		'
		Me._Check3_7.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_7, CType(7, Short))
		Me._Check3_7.Location = New System.Drawing.Point(108, 164)
		Me._Check3_7.Name = "_Check3_7"
		Me._Check3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_7.Size = New System.Drawing.Size(21, 13)
		Me._Check3_7.TabIndex = 28
		Me.ToolTip1.SetToolTip(Me._Check3_7, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_7.UseVisualStyleBackColor = False
		'
		'_Check2_7
		'
		Me._Check2_7.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_7, CType(7, Short))
		Me._Check2_7.Location = New System.Drawing.Point(20, 164)
		Me._Check2_7.Name = "_Check2_7"
		Me._Check2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_7.Size = New System.Drawing.Size(67, 16)
		Me._Check2_7.TabIndex = 27
		Me._Check2_7.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_7, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_7.UseVisualStyleBackColor = False
		'
		'_Check4_6
		'
		Me._Check4_6.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_6, CType(6, Short))
		Me._Check4_6.Location = New System.Drawing.Point(140, 144)
		Me._Check4_6.Name = "_Check4_6"
		Me._Check4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_6.Size = New System.Drawing.Size(21, 13)
		Me._Check4_6.TabIndex = 26
		Me.ToolTip1.SetToolTip(Me._Check4_6, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_6.UseVisualStyleBackColor = False
		'
		'_Check3_6
		'
		Me._Check3_6.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_6, CType(6, Short))
		Me._Check3_6.Location = New System.Drawing.Point(108, 144)
		Me._Check3_6.Name = "_Check3_6"
		Me._Check3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_6.Size = New System.Drawing.Size(21, 13)
		Me._Check3_6.TabIndex = 25
		Me.ToolTip1.SetToolTip(Me._Check3_6, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_6.UseVisualStyleBackColor = False
		'
		'_Check2_6
		'
		Me._Check2_6.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_6, CType(6, Short))
		Me._Check2_6.Location = New System.Drawing.Point(20, 144)
		Me._Check2_6.Name = "_Check2_6"
		Me._Check2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_6.Size = New System.Drawing.Size(67, 16)
		Me._Check2_6.TabIndex = 24
		Me._Check2_6.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_6, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_6.UseVisualStyleBackColor = False
		'
		'_Check4_5
		'
		Me._Check4_5.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_5, CType(5, Short))
		Me._Check4_5.Location = New System.Drawing.Point(140, 124)
		Me._Check4_5.Name = "_Check4_5"
		Me._Check4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_5.Size = New System.Drawing.Size(21, 13)
		Me._Check4_5.TabIndex = 23
		Me.ToolTip1.SetToolTip(Me._Check4_5, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_5.UseVisualStyleBackColor = False
		'
		'_Check3_5
		'
		Me._Check3_5.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_5, CType(5, Short))
		Me._Check3_5.Location = New System.Drawing.Point(108, 124)
		Me._Check3_5.Name = "_Check3_5"
		Me._Check3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_5.Size = New System.Drawing.Size(21, 13)
		Me._Check3_5.TabIndex = 22
		Me.ToolTip1.SetToolTip(Me._Check3_5, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_5.UseVisualStyleBackColor = False
		'
		'_Check2_5
		'
		Me._Check2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_5, CType(5, Short))
		Me._Check2_5.Location = New System.Drawing.Point(20, 124)
		Me._Check2_5.Name = "_Check2_5"
		Me._Check2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_5.Size = New System.Drawing.Size(67, 16)
		Me._Check2_5.TabIndex = 21
		Me._Check2_5.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_5, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_5.UseVisualStyleBackColor = False
		'
		'_Check4_4
		'
		Me._Check4_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_4, CType(4, Short))
		Me._Check4_4.Location = New System.Drawing.Point(140, 104)
		Me._Check4_4.Name = "_Check4_4"
		Me._Check4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_4.Size = New System.Drawing.Size(21, 13)
		Me._Check4_4.TabIndex = 20
		Me.ToolTip1.SetToolTip(Me._Check4_4, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_4.UseVisualStyleBackColor = False
		'
		'_Check3_4
		'
		Me._Check3_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_4, CType(4, Short))
		Me._Check3_4.Location = New System.Drawing.Point(108, 104)
		Me._Check3_4.Name = "_Check3_4"
		Me._Check3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_4.Size = New System.Drawing.Size(21, 13)
		Me._Check3_4.TabIndex = 19
		Me.ToolTip1.SetToolTip(Me._Check3_4, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_4.UseVisualStyleBackColor = False
		'
		'_Check2_4
		'
		Me._Check2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_4, CType(4, Short))
		Me._Check2_4.Location = New System.Drawing.Point(20, 104)
		Me._Check2_4.Name = "_Check2_4"
		Me._Check2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_4.Size = New System.Drawing.Size(67, 16)
		Me._Check2_4.TabIndex = 18
		Me._Check2_4.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_4, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_4.UseVisualStyleBackColor = False
		'
		'_Check4_3
		'
		Me._Check4_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_3, CType(3, Short))
		Me._Check4_3.Location = New System.Drawing.Point(140, 84)
		Me._Check4_3.Name = "_Check4_3"
		Me._Check4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_3.Size = New System.Drawing.Size(21, 13)
		Me._Check4_3.TabIndex = 17
		Me.ToolTip1.SetToolTip(Me._Check4_3, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_3.UseVisualStyleBackColor = False
		'
		'_Check3_3
		'
		Me._Check3_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_3, CType(3, Short))
		Me._Check3_3.Location = New System.Drawing.Point(108, 84)
		Me._Check3_3.Name = "_Check3_3"
		Me._Check3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_3.Size = New System.Drawing.Size(21, 13)
		Me._Check3_3.TabIndex = 16
		Me.ToolTip1.SetToolTip(Me._Check3_3, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_3.UseVisualStyleBackColor = False
		'
		'_Check2_3
		'
		Me._Check2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_3, CType(3, Short))
		Me._Check2_3.Location = New System.Drawing.Point(20, 84)
		Me._Check2_3.Name = "_Check2_3"
		Me._Check2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_3.Size = New System.Drawing.Size(67, 16)
		Me._Check2_3.TabIndex = 15
		Me._Check2_3.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_3, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_3.UseVisualStyleBackColor = False
		'
		'_Check4_2
		'
		Me._Check4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_2, CType(2, Short))
		Me._Check4_2.Location = New System.Drawing.Point(140, 64)
		Me._Check4_2.Name = "_Check4_2"
		Me._Check4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_2.Size = New System.Drawing.Size(21, 13)
		Me._Check4_2.TabIndex = 14
		Me.ToolTip1.SetToolTip(Me._Check4_2, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_2.UseVisualStyleBackColor = False
		'
		'_Check3_2
		'
		Me._Check3_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_2, CType(2, Short))
		Me._Check3_2.Location = New System.Drawing.Point(108, 64)
		Me._Check3_2.Name = "_Check3_2"
		Me._Check3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_2.Size = New System.Drawing.Size(21, 13)
		Me._Check3_2.TabIndex = 13
		Me.ToolTip1.SetToolTip(Me._Check3_2, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_2.UseVisualStyleBackColor = False
		'
		'_Check2_2
		'
		Me._Check2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_2, CType(2, Short))
		Me._Check2_2.Location = New System.Drawing.Point(20, 64)
		Me._Check2_2.Name = "_Check2_2"
		Me._Check2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_2.Size = New System.Drawing.Size(67, 16)
		Me._Check2_2.TabIndex = 12
		Me._Check2_2.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_2, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_2.UseVisualStyleBackColor = False
		'
		'_Check4_1
		'
		Me._Check4_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_1, CType(1, Short))
		Me._Check4_1.Location = New System.Drawing.Point(140, 44)
		Me._Check4_1.Name = "_Check4_1"
		Me._Check4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_1.Size = New System.Drawing.Size(21, 13)
		Me._Check4_1.TabIndex = 11
		Me.ToolTip1.SetToolTip(Me._Check4_1, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_1.UseVisualStyleBackColor = False
		'
		'_Check3_1
		'
		Me._Check3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_1, CType(1, Short))
		Me._Check3_1.Location = New System.Drawing.Point(108, 44)
		Me._Check3_1.Name = "_Check3_1"
		Me._Check3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_1.Size = New System.Drawing.Size(21, 13)
		Me._Check3_1.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me._Check3_1, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_1.UseVisualStyleBackColor = False
		'
		'_Check2_1
		'
		Me._Check2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_1, CType(1, Short))
		Me._Check2_1.Location = New System.Drawing.Point(20, 44)
		Me._Check2_1.Name = "_Check2_1"
		Me._Check2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_1.Size = New System.Drawing.Size(67, 16)
		Me._Check2_1.TabIndex = 9
		Me._Check2_1.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_1, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_1.UseVisualStyleBackColor = False
		'
		'_Check4_0
		'
		Me._Check4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check4.SetIndex(Me._Check4_0, CType(0, Short))
		Me._Check4_0.Location = New System.Drawing.Point(140, 24)
		Me._Check4_0.Name = "_Check4_0"
		Me._Check4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check4_0.Size = New System.Drawing.Size(21, 13)
		Me._Check4_0.TabIndex = 8
		Me.ToolTip1.SetToolTip(Me._Check4_0, "出力させたいノード情報にチェックを付けます。")
		Me._Check4_0.UseVisualStyleBackColor = False
		'
		'_Check3_0
		'
		Me._Check3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Check3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check3.SetIndex(Me._Check3_0, CType(0, Short))
		Me._Check3_0.Location = New System.Drawing.Point(108, 24)
		Me._Check3_0.Name = "_Check3_0"
		Me._Check3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check3_0.Size = New System.Drawing.Size(21, 13)
		Me._Check3_0.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me._Check3_0, "出力させたいノード情報にチェックを付けます。")
		Me._Check3_0.UseVisualStyleBackColor = False
		'
		'_Check2_0
		'
		Me._Check2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Check2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.SetIndex(Me._Check2_0, CType(0, Short))
		Me._Check2_0.Location = New System.Drawing.Point(20, 24)
		Me._Check2_0.Name = "_Check2_0"
		Me._Check2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_0.Size = New System.Drawing.Size(67, 16)
		Me._Check2_0.TabIndex = 3
		Me._Check2_0.Text = "Check2"
		Me.ToolTip1.SetToolTip(Me._Check2_0, "出力させたいノード情報にチェックを付けます。")
		Me._Check2_0.UseVisualStyleBackColor = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(241, 184)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(114, 21)
		Me.Check1.TabIndex = 0
		Me.Check1.Text = "張力データ出力"
		Me.ToolTip1.SetToolTip(Me.Check1, "HISﾌｧｲﾙに出力されている全ての張力データが出力されます。")
		Me.Check1.UseVisualStyleBackColor = False
		'
		'_Label3_0
		'
		Me._Label3_0.AutoSize = True
		Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
		Me._Label3_0.Location = New System.Drawing.Point(288, 68)
		Me._Label3_0.Name = "_Label3_0"
		Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_0.Size = New System.Drawing.Size(23, 12)
		Me._Label3_0.TabIndex = 41
		Me._Label3_0.Text = "s～"
		Me.ToolTip1.SetToolTip(Me._Label3_0, "出力する時間範囲を指定します。")
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(96, 0)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(93, 19)
		Me.Command4.TabIndex = 78
		Me.Command4.Text = "参照"
		Me.Command4.UseVisualStyleBackColor = False
		'
		'Check8
		'
		Me.Check8.BackColor = System.Drawing.SystemColors.Control
		Me.Check8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check8.Location = New System.Drawing.Point(244, 152)
		Me.Check8.Name = "Check8"
		Me.Check8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check8.Size = New System.Drawing.Size(110, 29)
		Me.Check8.TabIndex = 77
		Me.Check8.Text = "軸毎にファイルを分割"
		Me.Check8.UseVisualStyleBackColor = False
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(312, 96)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(45, 29)
		Me.Command3.TabIndex = 76
		Me.Command3.Text = "全選択"
		Me.Command3.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._Check7_4)
		Me.Frame2.Controls.Add(Me._Check7_3)
		Me.Frame2.Controls.Add(Me._Check7_2)
		Me.Frame2.Controls.Add(Me._Check7_1)
		Me.Frame2.Controls.Add(Me.VScroll2)
		Me.Frame2.Controls.Add(Me._Check7_0)
		Me.Frame2.Controls.Add(Me._Label6_4)
		Me.Frame2.Controls.Add(Me._Label6_3)
		Me.Frame2.Controls.Add(Me._Label6_2)
		Me.Frame2.Controls.Add(Me._Label6_1)
		Me.Frame2.Controls.Add(Me._Label6_0)
		Me.Frame2.Controls.Add(Me._Label1_6)
		Me.Frame2.Controls.Add(Me._Label1_5)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 276)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(181, 137)
		Me.Frame2.TabIndex = 62
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Beam軸力データ"
		'
		'VScroll2
		'
		Me.VScroll2.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll2.LargeChange = 1
		Me.VScroll2.Location = New System.Drawing.Point(156, 16)
		Me.VScroll2.Maximum = 32767
		Me.VScroll2.Name = "VScroll2"
		Me.VScroll2.Size = New System.Drawing.Size(17, 113)
		Me.VScroll2.TabIndex = 67
		Me.VScroll2.TabStop = True
		'
		'_Label1_6
		'
		Me._Label1_6.AutoSize = True
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me._Label1_6.Location = New System.Drawing.Point(80, 16)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(65, 12)
		Me._Label1_6.TabIndex = 64
		Me._Label1_6.Text = "出力コード"
		'
		'_Label1_5
		'
		Me._Label1_5.AutoSize = True
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
		Me._Label1_5.Location = New System.Drawing.Point(12, 16)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(59, 12)
		Me._Label1_5.TabIndex = 63
		Me._Label1_5.Text = "ノードNo."
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(4, 20)
		Me.Text4.MaxLength = 0
		Me.Text4.Name = "Text4"
		Me.Text4.ReadOnly = True
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(353, 19)
		Me.Text4.TabIndex = 47
		Me.Text4.Text = "Text4"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Check6_9)
		Me.Frame1.Controls.Add(Me._Check6_8)
		Me.Frame1.Controls.Add(Me._Check6_7)
		Me.Frame1.Controls.Add(Me._Check6_6)
		Me.Frame1.Controls.Add(Me._Check6_5)
		Me.Frame1.Controls.Add(Me._Check6_4)
		Me.Frame1.Controls.Add(Me._Check6_3)
		Me.Frame1.Controls.Add(Me._Check6_2)
		Me.Frame1.Controls.Add(Me._Check6_1)
		Me.Frame1.Controls.Add(Me._Check6_0)
		Me.Frame1.Controls.Add(Me._Check4_9)
		Me.Frame1.Controls.Add(Me._Check3_9)
		Me.Frame1.Controls.Add(Me._Check2_9)
		Me.Frame1.Controls.Add(Me._Check4_8)
		Me.Frame1.Controls.Add(Me._Check3_8)
		Me.Frame1.Controls.Add(Me._Check2_8)
		Me.Frame1.Controls.Add(Me._Check4_7)
		Me.Frame1.Controls.Add(Me._Check3_7)
		Me.Frame1.Controls.Add(Me._Check2_7)
		Me.Frame1.Controls.Add(Me._Check4_6)
		Me.Frame1.Controls.Add(Me._Check3_6)
		Me.Frame1.Controls.Add(Me._Check2_6)
		Me.Frame1.Controls.Add(Me._Check4_5)
		Me.Frame1.Controls.Add(Me._Check3_5)
		Me.Frame1.Controls.Add(Me._Check2_5)
		Me.Frame1.Controls.Add(Me._Check4_4)
		Me.Frame1.Controls.Add(Me._Check3_4)
		Me.Frame1.Controls.Add(Me._Check2_4)
		Me.Frame1.Controls.Add(Me._Check4_3)
		Me.Frame1.Controls.Add(Me._Check3_3)
		Me.Frame1.Controls.Add(Me._Check2_3)
		Me.Frame1.Controls.Add(Me._Check4_2)
		Me.Frame1.Controls.Add(Me._Check3_2)
		Me.Frame1.Controls.Add(Me._Check2_2)
		Me.Frame1.Controls.Add(Me._Check4_1)
		Me.Frame1.Controls.Add(Me._Check3_1)
		Me.Frame1.Controls.Add(Me._Check2_1)
		Me.Frame1.Controls.Add(Me._Check4_0)
		Me.Frame1.Controls.Add(Me._Check3_0)
		Me.Frame1.Controls.Add(Me._Check2_0)
		Me.Frame1.Controls.Add(Me.VScroll1)
		Me.Frame1.Controls.Add(Me._Label1_4)
		Me.Frame1.Controls.Add(Me._Label1_3)
		Me.Frame1.Controls.Add(Me._Label1_2)
		Me.Frame1.Controls.Add(Me._Label1_1)
		Me.Frame1.Controls.Add(Me._Label1_0)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 40)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(229, 229)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "ノード点出力情報選択"
		'
		'VScroll1
		'
		Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1.Location = New System.Drawing.Point(208, 12)
		Me.VScroll1.Maximum = 29
		Me.VScroll1.Name = "VScroll1"
		Me.VScroll1.Size = New System.Drawing.Size(17, 213)
		Me.VScroll1.TabIndex = 2
		Me.VScroll1.TabStop = True
		'
		'_Label1_4
		'
		Me._Label1_4.AutoSize = True
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(172, 12)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(17, 12)
		Me._Label1_4.TabIndex = 51
		Me._Label1_4.Text = "θ"
		'
		'_Label1_3
		'
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(12, 12)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(59, 12)
		Me._Label1_3.TabIndex = 36
		Me._Label1_3.Text = "ノードNo."
		'
		'_Label1_2
		'
		Me._Label1_2.AutoSize = True
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(136, 12)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(23, 12)
		Me._Label1_2.TabIndex = 6
		Me._Label1_2.Text = "Z軸"
		'
		'_Label1_1
		'
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(100, 12)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(23, 12)
		Me._Label1_1.TabIndex = 5
		Me._Label1_1.Text = "Y軸"
		'
		'_Label1_0
		'
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(72, 12)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(23, 12)
		Me._Label1_0.TabIndex = 4
		Me._Label1_0.Text = "X軸"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Location = New System.Drawing.Point(232, 132)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(135, 19)
		Me.Label5.TabIndex = 49
		Me.Label5.Text = "データ保存中"
		Me.Label5.Visible = False
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(4, 4)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(89, 12)
		Me.Label4.TabIndex = 48
		Me.Label4.Text = "出力ファイル名"
		'
		'_Label3_2
		'
		Me._Label3_2.AutoSize = True
		Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.SetIndex(Me._Label3_2, CType(2, Short))
		Me._Label3_2.Location = New System.Drawing.Point(284, 112)
		Me._Label3_2.Name = "_Label3_2"
		Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_2.Size = New System.Drawing.Size(11, 12)
		Me._Label3_2.TabIndex = 46
		Me._Label3_2.Text = "s"
		'
		'_Label2_1
		'
		Me._Label2_1.AutoSize = True
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
		Me._Label2_1.Location = New System.Drawing.Point(248, 92)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(53, 12)
		Me._Label2_1.TabIndex = 44
		Me._Label2_1.Text = "出力間隔"
		'
		'_Label3_1
		'
		Me._Label3_1.AutoSize = True
		Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
		Me._Label3_1.Location = New System.Drawing.Point(348, 68)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(11, 12)
		Me._Label3_1.TabIndex = 43
		Me._Label3_1.Text = "s"
		'
		'_Label2_0
		'
		Me._Label2_0.AutoSize = True
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
		Me._Label2_0.Location = New System.Drawing.Point(248, 48)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(53, 12)
		Me._Label2_0.TabIndex = 39
		Me._Label2_0.Text = "出力時間"
		'
		'Form3
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(362, 416)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.Check8)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Check5)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me._Label3_2)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label3_1)
		Me.Controls.Add(Me._Label3_0)
		Me.Controls.Add(Me._Label2_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "Form3"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "CSVデータ保存              By T.Sample"
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.Check2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
