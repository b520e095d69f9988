<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_検索
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Cmd_スライドショー As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Lbl_i As System.Windows.Forms.Label
    Public WithEvents Lbl_P As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_検索))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cmd_スライドショー = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Lbl_i = New System.Windows.Forms.Label
        Me.Lbl_P = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ExifCtl = New AxEASYEXIFLib.AxExifCtl
        CType(Me.ExifCtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cmd_スライドショー
        '
        Me.Cmd_スライドショー.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_スライドショー.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_スライドショー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_スライドショー.Location = New System.Drawing.Point(66, 123)
        Me.Cmd_スライドショー.Name = "Cmd_スライドショー"
        Me.Cmd_スライドショー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_スライドショー.Size = New System.Drawing.Size(119, 21)
        Me.Cmd_スライドショー.TabIndex = 4
        Me.Cmd_スライドショー.Text = "スライドショー開始"
        Me.Cmd_スライドショー.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(189, 123)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(119, 21)
        Me.Command1.TabIndex = 3
        Me.Command1.Text = "強制終了"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Lbl_i
        '
        Me.Lbl_i.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Lbl_i.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_i.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_i.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_i.Location = New System.Drawing.Point(4, 92)
        Me.Lbl_i.Name = "Lbl_i"
        Me.Lbl_i.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_i.Size = New System.Drawing.Size(301, 25)
        Me.Lbl_i.TabIndex = 2
        Me.Lbl_i.Text = "Lbl_i"
        '
        'Lbl_P
        '
        Me.Lbl_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Lbl_P.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_P.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_P.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_P.Location = New System.Drawing.Point(4, 52)
        Me.Lbl_P.Name = "Lbl_P"
        Me.Lbl_P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_P.Size = New System.Drawing.Size(301, 37)
        Me.Lbl_P.TabIndex = 1
        Me.Lbl_P.Text = "Lbl_P"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(4, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(301, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "画像ファイル検索中..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ExifCtl
        '
        Me.ExifCtl.Enabled = True
        Me.ExifCtl.Location = New System.Drawing.Point(13, 12)
        Me.ExifCtl.Name = "ExifCtl"
        Me.ExifCtl.OcxState = CType(resources.GetObject("ExifCtl.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ExifCtl.Size = New System.Drawing.Size(32, 32)
        Me.ExifCtl.TabIndex = 5
        '
        'Frm_検索
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(312, 149)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExifCtl)
        Me.Controls.Add(Me.Cmd_スライドショー)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Lbl_i)
        Me.Controls.Add(Me.Lbl_P)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_検索"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.ExifCtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExifCtl As AxEASYEXIFLib.AxExifCtl
#End Region 
End Class
