<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2R
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ImgCopy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _dm_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dm1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents NodData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents HScroll2 As System.Windows.Forms.HScrollBar
    Public WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents _Image3_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Image0 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_0 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _Label7_0 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label7_1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents Image3 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Text1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Text3 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents dm As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。  
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2R))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button()
        Me._Image3_1 = New System.Windows.Forms.PictureBox()
        Me._Image3_0 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Image0 = New System.Windows.Forms.PictureBox()
        Me._Image1_0 = New System.Windows.Forms.PictureBox()
        Me._Image1_8 = New System.Windows.Forms.PictureBox()
        Me._Image1_7 = New System.Windows.Forms.PictureBox()
        Me._Image1_6 = New System.Windows.Forms.PictureBox()
        Me._Image1_5 = New System.Windows.Forms.PictureBox()
        Me._Image1_3 = New System.Windows.Forms.PictureBox()
        Me._Image1_2 = New System.Windows.Forms.PictureBox()
        Me._Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me._Text1_0 = New System.Windows.Forms.TextBox()
        Me._Text1_1 = New System.Windows.Forms.TextBox()
        Me._Text1_2 = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.ImgCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me._dm_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.dm1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NodData = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.HScroll2 = New System.Windows.Forms.HScrollBar()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.HScroll1 = New System.Windows.Forms.HScrollBar()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Image1_4 = New System.Windows.Forms.PictureBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Slider2 = New System.Windows.Forms.TrackBar()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me._Text3_1 = New System.Windows.Forms.TextBox()
        Me._Text3_0 = New System.Windows.Forms.TextBox()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Label7_0 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label7_1 = New System.Windows.Forms.Label()
        Me.Image1 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Image3 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Text3 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.dm = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me._Image3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(544, 12)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(65, 29)
        Me.Command1.TabIndex = 2
        Me.Command1.Text = "前画面"
        Me.ToolTip1.SetToolTip(Me.Command1, "前画面に戻り、ﾌｧｲﾙの保存や再読み込みを行います。")
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_Image3_1
        '
        Me._Image3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_1.Image = CType(resources.GetObject("_Image3_1.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_1, CType(1, Short))
        Me._Image3_1.Location = New System.Drawing.Point(524, 12)
        Me._Image3_1.Name = "_Image3_1"
        Me._Image3_1.Size = New System.Drawing.Size(11, 12)
        Me._Image3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_1.TabIndex = 42
        Me._Image3_1.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image3_1, "張力のノード情報を変更します。")
        '
        '_Image3_0
        '
        Me._Image3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_0.Image = CType(resources.GetObject("_Image3_0.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_0, CType(0, Short))
        Me._Image3_0.Location = New System.Drawing.Point(512, 12)
        Me._Image3_0.Name = "_Image3_0"
        Me._Image3_0.Size = New System.Drawing.Size(11, 12)
        Me._Image3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_0.TabIndex = 43
        Me._Image3_0.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image3_0, "張力のノード情報を変更します。")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(240, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "0.00"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label2, "計算時間")
        '
        'Image0
        '
        Me.Image0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image0.Image = CType(resources.GetObject("Image0.Image"), System.Drawing.Image)
        Me.Image0.Location = New System.Drawing.Point(328, 12)
        Me.Image0.Name = "Image0"
        Me.Image0.Size = New System.Drawing.Size(33, 29)
        Me.Image0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image0.TabIndex = 44
        Me.Image0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Image0, "動画表示のスタート・停止ボタン")
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_0, CType(0, Short))
        Me._Image1_0.Location = New System.Drawing.Point(40, 6)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(24, 23)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 43
        Me._Image1_0.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_0, "画面表示範囲を移動させます。")
        '
        '_Image1_8
        '
        Me._Image1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_8.Image = CType(resources.GetObject("_Image1_8.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_8, CType(8, Short))
        Me._Image1_8.Location = New System.Drawing.Point(0, 44)
        Me._Image1_8.Name = "_Image1_8"
        Me._Image1_8.Size = New System.Drawing.Size(24, 23)
        Me._Image1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_8.TabIndex = 45
        Me._Image1_8.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_8, "画面表示範囲を移動させます。")
        '
        '_Image1_7
        '
        Me._Image1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_7.Image = CType(resources.GetObject("_Image1_7.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_7, CType(7, Short))
        Me._Image1_7.Location = New System.Drawing.Point(20, 44)
        Me._Image1_7.Name = "_Image1_7"
        Me._Image1_7.Size = New System.Drawing.Size(24, 23)
        Me._Image1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_7.TabIndex = 46
        Me._Image1_7.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_7, "画面表示範囲を移動させます。")
        '
        '_Image1_6
        '
        Me._Image1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_6.Image = CType(resources.GetObject("_Image1_6.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_6, CType(6, Short))
        Me._Image1_6.Location = New System.Drawing.Point(40, 44)
        Me._Image1_6.Name = "_Image1_6"
        Me._Image1_6.Size = New System.Drawing.Size(24, 23)
        Me._Image1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_6.TabIndex = 47
        Me._Image1_6.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_6, "画面表示範囲を移動させます。")
        '
        '_Image1_5
        '
        Me._Image1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_5.Image = CType(resources.GetObject("_Image1_5.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_5, CType(5, Short))
        Me._Image1_5.Location = New System.Drawing.Point(0, 26)
        Me._Image1_5.Name = "_Image1_5"
        Me._Image1_5.Size = New System.Drawing.Size(24, 23)
        Me._Image1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_5.TabIndex = 48
        Me._Image1_5.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_5, "画面表示範囲を移動させます。")
        '
        '_Image1_3
        '
        Me._Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_3.Image = CType(resources.GetObject("_Image1_3.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_3, CType(3, Short))
        Me._Image1_3.Location = New System.Drawing.Point(40, 26)
        Me._Image1_3.Name = "_Image1_3"
        Me._Image1_3.Size = New System.Drawing.Size(24, 23)
        Me._Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_3.TabIndex = 49
        Me._Image1_3.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_3, "画面表示範囲を移動させます。")
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_2, CType(2, Short))
        Me._Image1_2.Location = New System.Drawing.Point(0, 8)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(24, 23)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 50
        Me._Image1_2.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_2, "画面表示範囲を移動させます。")
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_1, CType(1, Short))
        Me._Image1_1.Location = New System.Drawing.Point(20, 8)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(24, 23)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 51
        Me._Image1_1.TabStop = False
        Me.ToolTip1.SetToolTip(Me._Image1_1, "画面表示範囲を移動させます。")
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(4, 354)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(57, 15)
        Me.Check2.TabIndex = 32
        Me.Check2.Text = "軌跡有"
        Me.ToolTip1.SetToolTip(Me.Check2, "軌跡を残して表示する場合に指定します。")
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(4, 330)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(25, 22)
        Me.Text6.TabIndex = 29
        Me.Text6.Text = "0"
        Me.Text6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Text6, "画像の時間変化のステップ間ウエイトを入れ処理を遅らせる場合に指定します。")
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(36, 257)
        Me.Text5.MaxLength = 0
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.Size = New System.Drawing.Size(25, 22)
        Me.Text5.TabIndex = 28
        Me.Text5.Text = "1"
        Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Text5, "画像の時間変化のステップ数を指定します。")
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(48, 214)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(17, 22)
        Me.Text4.TabIndex = 25
        Me.Text4.Text = "1"
        Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Text4, "線を太くします。")
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(20, 194)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(17, 22)
        Me.Text2.TabIndex = 18
        Me.Text2.Text = "1"
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Text2, "マーカーのねじれ角を大きく表示させる場合の倍率を指定します。")
        '
        '_Text1_0
        '
        Me._Text1_0.AcceptsReturn = True
        Me._Text1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.SetIndex(Me._Text1_0, CType(0, Short))
        Me._Text1_0.Location = New System.Drawing.Point(4, 28)
        Me._Text1_0.MaxLength = 0
        Me._Text1_0.Name = "_Text1_0"
        Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_0.Size = New System.Drawing.Size(41, 22)
        Me._Text1_0.TabIndex = 11
        Me._Text1_0.Text = "300"
        Me._Text1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._Text1_0, "最も手前と奥とのスケール比率を指定します。")
        '
        '_Text1_1
        '
        Me._Text1_1.AcceptsReturn = True
        Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.SetIndex(Me._Text1_1, CType(1, Short))
        Me._Text1_1.Location = New System.Drawing.Point(12, 68)
        Me._Text1_1.MaxLength = 0
        Me._Text1_1.Name = "_Text1_1"
        Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_1.Size = New System.Drawing.Size(33, 22)
        Me._Text1_1.TabIndex = 10
        Me._Text1_1.Text = "50"
        Me._Text1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._Text1_1, "最も手前のノード位置で、画面横サイズで表示する距離を指定します。")
        '
        '_Text1_2
        '
        Me._Text1_2.AcceptsReturn = True
        Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.SetIndex(Me._Text1_2, CType(2, Short))
        Me._Text1_2.Location = New System.Drawing.Point(44, 108)
        Me._Text1_2.MaxLength = 0
        Me._Text1_2.Name = "_Text1_2"
        Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_2.Size = New System.Drawing.Size(17, 22)
        Me._Text1_2.TabIndex = 9
        Me._Text1_2.Text = "2"
        Me._Text1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._Text1_2, "ノード点に対してマーカーの表示間隔を指定します。｢0」は未表示となり表示速度が速くなります。。")
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(20, 40)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(481, 379)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture1, "ノード点をクリックするとノード情報が表示されます(左上のメニュータイトル内に表示)。右ドラ" &
        "ッグで中心移動。左ドラッグで視点移動。")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImgCopy, Me._dm_0, Me.dm1, Me.NodData})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(736, 24)
        Me.MainMenu1.TabIndex = 34
        '
        'ImgCopy
        '
        Me.ImgCopy.Name = "ImgCopy"
        Me.ImgCopy.Size = New System.Drawing.Size(68, 20)
        Me.ImgCopy.Text = "画面コピー"
        '
        '_dm_0
        '
        Me.dm.SetIndex(Me._dm_0, CType(0, Short))
        Me._dm_0.Name = "_dm_0"
        Me._dm_0.Size = New System.Drawing.Size(12, 20)
        '
        'dm1
        '
        Me.dm.SetIndex(Me.dm1, CType(1, Short))
        Me.dm1.Name = "dm1"
        Me.dm1.Size = New System.Drawing.Size(12, 20)
        '
        'NodData
        '
        Me.NodData.Name = "NodData"
        Me.NodData.Size = New System.Drawing.Size(66, 20)
        Me.NodData.Text = "ﾉｰﾄﾞﾃﾞｰﾀ:"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 5
        Me.VScroll1.Location = New System.Drawing.Point(0, 40)
        Me.VScroll1.Maximum = 184
        Me.VScroll1.Minimum = -180
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(17, 353)
        Me.VScroll1.TabIndex = 7
        Me.VScroll1.TabStop = True
        '
        'HScroll2
        '
        Me.HScroll2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll2.LargeChange = 5
        Me.HScroll2.Location = New System.Drawing.Point(16, 24)
        Me.HScroll2.Maximum = 184
        Me.HScroll2.Minimum = -180
        Me.HScroll2.Name = "HScroll2"
        Me.HScroll2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll2.Size = New System.Drawing.Size(513, 17)
        Me.HScroll2.TabIndex = 5
        Me.HScroll2.TabStop = True
        Me.HScroll2.Value = 5
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Check4)
        Me.Frame2.Controls.Add(Me.HScroll1)
        Me.Frame2.Controls.Add(Me.Command1)
        Me.Frame2.Controls.Add(Me.ProgressBar1)
        Me.Frame2.Controls.Add(Me._Image3_1)
        Me.Frame2.Controls.Add(Me._Image3_0)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Image0)
        Me.Frame2.Controls.Add(Me.Image2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(0, 424)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(613, 45)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.SystemColors.Control
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check4.Location = New System.Drawing.Point(256, 28)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(53, 15)
        Me.Check4.TabIndex = 36
        Me.Check4.Text = "ﾘﾋﾟｰﾄ"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'HScroll1
        '
        Me.HScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.Location = New System.Drawing.Point(4, 12)
        Me.HScroll1.Maximum = 509
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1.Size = New System.Drawing.Size(233, 23)
        Me.HScroll1.TabIndex = 3
        Me.HScroll1.TabStop = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(364, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(173, 17)
        Me.ProgressBar1.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(440, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "ﾉｰﾄﾞNo."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(400, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "   0kg"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(372, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "張力"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(296, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sec"
        '
        'Image2
        '
        Me.Image2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(328, 12)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(33, 25)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 45
        Me.Image2.TabStop = False
        Me.Image2.Visible = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.TrackBar1)
        Me.Frame3.Controls.Add(Me._Image1_0)
        Me.Frame3.Controls.Add(Me._Label1_4)
        Me.Frame3.Controls.Add(Me._Image1_4)
        Me.Frame3.Controls.Add(Me._Image1_8)
        Me.Frame3.Controls.Add(Me._Image1_7)
        Me.Frame3.Controls.Add(Me._Image1_6)
        Me.Frame3.Controls.Add(Me._Image1_5)
        Me.Frame3.Controls.Add(Me._Image1_3)
        Me.Frame3.Controls.Add(Me._Image1_2)
        Me.Frame3.Controls.Add(Me._Image1_1)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(612, 360)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(70, 122)
        Me.Frame3.TabIndex = 33
        Me.Frame3.TabStop = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(3, 88)
        Me.TrackBar1.Maximum = 3
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(72, 42)
        Me.TrackBar1.TabIndex = 52
        '
        '_Label1_4
        '
        Me._Label1_4.AutoSize = True
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(4, 72)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(71, 15)
        Me._Label1_4.TabIndex = 34
        Me._Label1_4.Text = "表示ｻｲｽﾞ"
        '
        '_Image1_4
        '
        Me._Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_4.Image = CType(resources.GetObject("_Image1_4.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_4, CType(4, Short))
        Me._Image1_4.Location = New System.Drawing.Point(20, 135)
        Me._Image1_4.Name = "_Image1_4"
        Me._Image1_4.Size = New System.Drawing.Size(24, 23)
        Me._Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_4.TabIndex = 44
        Me._Image1_4.TabStop = False
        Me._Image1_4.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.TextBox1)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Slider2)
        Me.Frame1.Controls.Add(Me.Text7)
        Me.Frame1.Controls.Add(Me.Check2)
        Me.Frame1.Controls.Add(Me.Text6)
        Me.Frame1.Controls.Add(Me.Text5)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.Text4)
        Me.Frame1.Controls.Add(Me._Text3_1)
        Me.Frame1.Controls.Add(Me._Text3_0)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me._Text1_0)
        Me.Frame1.Controls.Add(Me._Text1_1)
        Me.Frame1.Controls.Add(Me._Text1_2)
        Me.Frame1.Controls.Add(Me._Label1_6)
        Me.Frame1.Controls.Add(Me._Label1_5)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me._Label7_0)
        Me.Frame1.Controls.Add(Me._Label1_0)
        Me.Frame1.Controls.Add(Me._Label1_1)
        Me.Frame1.Controls.Add(Me._Label1_2)
        Me.Frame1.Controls.Add(Me._Label1_3)
        Me.Frame1.Controls.Add(Me._Label7_1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(504, 58)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(69, 375)
        Me.Frame1.TabIndex = 8
        Me.Frame1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(4, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(61, 25)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "ねじれ角の表示倍率"
        '
        'Slider2
        '
        Me.Slider2.Location = New System.Drawing.Point(-4, 130)
        Me.Slider2.Maximum = 5
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Size = New System.Drawing.Size(75, 42)
        Me.Slider2.TabIndex = 41
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.BackColor = System.Drawing.SystemColors.Window
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7.Location = New System.Drawing.Point(43, 293)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(21, 22)
        Me.Text7.TabIndex = 38
        Me.Text7.Text = "1"
        Me.Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(8, 238)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(57, 17)
        Me.Check1.TabIndex = 26
        Me.Check1.Text = "横向"
        Me.Check1.UseVisualStyleBackColor = False
        Me.Check1.Visible = False
        '
        '_Text3_1
        '
        Me._Text3_1.AcceptsReturn = True
        Me._Text3_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.SetIndex(Me._Text3_1, CType(1, Short))
        Me._Text3_1.Location = New System.Drawing.Point(40, 384)
        Me._Text3_1.MaxLength = 0
        Me._Text3_1.Name = "_Text3_1"
        Me._Text3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_1.Size = New System.Drawing.Size(21, 22)
        Me._Text3_1.TabIndex = 23
        Me._Text3_1.Text = "1"
        Me._Text3_1.Visible = False
        '
        '_Text3_0
        '
        Me._Text3_0.AcceptsReturn = True
        Me._Text3_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.SetIndex(Me._Text3_0, CType(0, Short))
        Me._Text3_0.Location = New System.Drawing.Point(8, 384)
        Me._Text3_0.MaxLength = 0
        Me._Text3_0.Name = "_Text3_0"
        Me._Text3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_0.Size = New System.Drawing.Size(21, 22)
        Me._Text3_0.TabIndex = 22
        Me._Text3_0.Text = "0"
        Me._Text3_0.Visible = False
        '
        '_Label1_6
        '
        Me._Label1_6.AutoSize = True
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
        Me._Label1_6.Location = New System.Drawing.Point(8, 116)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(36, 11)
        Me._Label1_6.TabIndex = 40
        Me._Label1_6.Text = "サイズ"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(48, 28)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(13, 17)
        Me._Label1_5.TabIndex = 39
        Me._Label1_5.Text = "m"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(1, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(46, 27)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "移動量倍率"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(40, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(23, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "倍"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(4, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(40, 25)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "描画ｽﾃｯﾌﾟ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 218)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Lien太さ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(28, 388)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "～"
        Me.Label8.Visible = False
        '
        '_Label7_0
        '
        Me._Label7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_0, CType(0, Short))
        Me._Label7_0.Location = New System.Drawing.Point(4, 318)
        Me._Label7_0.Name = "_Label7_0"
        Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_0.Size = New System.Drawing.Size(53, 13)
        Me._Label7_0.TabIndex = 20
        Me._Label7_0.Text = "動作ｳｪｲﾄ"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(4, 8)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(57, 17)
        Me._Label1_0.TabIndex = 15
        Me._Label1_0.Text = "視点距離"
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(4, 52)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(65, 12)
        Me._Label1_1.TabIndex = 14
        Me._Label1_1.Text = "中心視界幅"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(48, 72)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(13, 17)
        Me._Label1_2.TabIndex = 13
        Me._Label1_2.Text = "m"
        '
        '_Label1_3
        '
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(4, 92)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(64, 13)
        Me._Label1_3.TabIndex = 12
        Me._Label1_3.Text = "ﾏｰｶｰ間隔"
        '
        '_Label7_1
        '
        Me._Label7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_1, CType(1, Short))
        Me._Label7_1.Location = New System.Drawing.Point(28, 334)
        Me._Label7_1.Name = "_Label7_1"
        Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_1.Size = New System.Drawing.Size(37, 13)
        Me._Label7_1.TabIndex = 30
        Me._Label7_1.Text = "×10ms"
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(48, 236)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(17, 22)
        Me.TextBox1.TabIndex = 43
        Me.TextBox1.Text = "2"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox1, "線を太くします。")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Beam太さ"
        '
        'Form2R
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(736, 516)
        Me.Controls.Add(Me.VScroll1)
        Me.Controls.Add(Me.HScroll2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(30, 51)
        Me.MinimizeBox = False
        Me.Name = "Form2R"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "画像シミュレーション画面（リアルモード）.Net                                  By N.Norrodor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me._Image3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Slider2 As TrackBar
    Public WithEvents TextBox1 As TextBox
    Public WithEvents Label14 As Label
End Class
