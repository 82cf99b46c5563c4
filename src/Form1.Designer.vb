<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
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
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。  
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(12, 12)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(113, 29)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "HISﾌｧｲﾙ読込"
        Me.ToolTip1.SetToolTip(Me.Command1, "HISﾌｧｲﾙを読み込みます(再読み込み)。")
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(137, 16)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(65, 22)
        Me.Text1.TabIndex = 1
        Me.Text1.Text = "0"
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Text1, "ステップ間の時間(s)")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 15)
        Me.Label1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Label1, "CSV出力ﾌｧｲﾙ名")
        '
        'Command2
        '
        Me.Command2.Enabled = False
        Me.Command2.Location = New System.Drawing.Point(12, 72)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(98, 29)
        Me.Command2.TabIndex = 3
        Me.Command2.Text = "ノーマルモード"
        Me.ToolTip1.SetToolTip(Me.Command2, "画像シミュレーション画面(ノーマルモード)を表示します。")
        Me.Command2.UseVisualStyleBackColor = True
        '
        'Command3
        '
        Me.Command3.Enabled = False
        Me.Command3.Location = New System.Drawing.Point(116, 72)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(98, 29)
        Me.Command3.TabIndex = 4
        Me.Command3.Text = "リアルモード"
        Me.ToolTip1.SetToolTip(Me.Command3, "画像シミュレーション画面(リアルモード)を表示します。")
        Me.Command3.UseVisualStyleBackColor = True
        '
        'Command4
        '
        Me.Command4.Enabled = False
        Me.Command4.Location = New System.Drawing.Point(220, 72)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(98, 29)
        Me.Command4.TabIndex = 5
        Me.Command4.Text = "CSV出力"
        Me.ToolTip1.SetToolTip(Me.Command4, "HISﾌｧｲﾙのデータをCSVﾌｧｲﾙに保存します。")
        Me.Command4.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 113)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command4)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "画像シミュレーション"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
