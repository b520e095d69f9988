<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_スライドショー
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	'メモ: 次のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	Public WithEvents Chk_超高速 As System.Windows.Forms.CheckBox
    Public WithEvents Cmd_次 As System.Windows.Forms.Button
    Public WithEvents Cmd_前 As System.Windows.Forms.Button
    Public WithEvents Cmd_サムネイル As System.Windows.Forms.Button
    Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_StartStop As System.Windows.Forms.Button
    Public WithEvents Cmd_終了 As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents lbl情報5 As System.Windows.Forms.Label
    Public WithEvents pic表示Err As System.Windows.Forms.PictureBox
    Public WithEvents Lbl_表示Err As System.Windows.Forms.Label
    Public WithEvents lbl情報4 As System.Windows.Forms.Label
    Public WithEvents lbl情報3 As System.Windows.Forms.Label
    Public WithEvents lbl情報2 As System.Windows.Forms.Label
    Public WithEvents lbl情報1 As System.Windows.Forms.Label
    Public WithEvents picMain As System.Windows.Forms.PictureBox
    Public WithEvents pan背景 As System.Windows.Forms.Panel
    Public WithEvents lbl件数表示 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用してください。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_スライドショー))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk_超高速 = New System.Windows.Forms.CheckBox
        Me.Cmd_次 = New System.Windows.Forms.Button
        Me.Cmd_前 = New System.Windows.Forms.Button
        Me.Cmd_サムネイル = New System.Windows.Forms.Button
        Me.HScroll1 = New System.Windows.Forms.HScrollBar
        Me.Cmd_StartStop = New System.Windows.Forms.Button
        Me.Cmd_終了 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pan背景 = New System.Windows.Forms.Panel
        Me.lbl情報5 = New System.Windows.Forms.Label
        Me.pic表示Err = New System.Windows.Forms.PictureBox
        Me.Lbl_表示Err = New System.Windows.Forms.Label
        Me.lbl情報4 = New System.Windows.Forms.Label
        Me.lbl情報3 = New System.Windows.Forms.Label
        Me.lbl情報2 = New System.Windows.Forms.Label
        Me.lbl情報1 = New System.Windows.Forms.Label
        Me.picMain = New System.Windows.Forms.PictureBox
        Me.lbl件数表示 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.pan背景.SuspendLayout()
        CType(Me.pic表示Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chk_超高速
        '
        Me.Chk_超高速.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_超高速.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_超高速.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_超高速.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_超高速.Location = New System.Drawing.Point(298, 402)
        Me.Chk_超高速.Name = "Chk_超高速"
        Me.Chk_超高速.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_超高速.Size = New System.Drawing.Size(77, 17)
        Me.Chk_超高速.TabIndex = 5
        Me.Chk_超高速.Text = "超高速(&Y)"
        Me.Chk_超高速.UseVisualStyleBackColor = False
        '
        'Cmd_次
        '
        Me.Cmd_次.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cmd_次.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_次.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_次.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_次.Location = New System.Drawing.Point(56, 398)
        Me.Cmd_次.Name = "Cmd_次"
        Me.Cmd_次.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_次.Size = New System.Drawing.Size(49, 25)
        Me.Cmd_次.TabIndex = 2
        Me.Cmd_次.Text = "→[S]"
        Me.Cmd_次.UseVisualStyleBackColor = False
        '
        'Cmd_前
        '
        Me.Cmd_前.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cmd_前.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_前.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_前.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_前.Location = New System.Drawing.Point(4, 398)
        Me.Cmd_前.Name = "Cmd_前"
        Me.Cmd_前.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_前.Size = New System.Drawing.Size(49, 25)
        Me.Cmd_前.TabIndex = 1
        Me.Cmd_前.Text = "←[A]"
        Me.Cmd_前.UseVisualStyleBackColor = False
        '
        'Cmd_サムネイル
        '
        Me.Cmd_サムネイル.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cmd_サムネイル.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_サムネイル.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_サムネイル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_サムネイル.Location = New System.Drawing.Point(487, 398)
        Me.Cmd_サムネイル.Name = "Cmd_サムネイル"
        Me.Cmd_サムネイル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_サムネイル.Size = New System.Drawing.Size(69, 25)
        Me.Cmd_サムネイル.TabIndex = 7
        Me.Cmd_サムネイル.Text = "ｻﾑﾈｲﾙ[C]"
        Me.Cmd_サムネイル.UseVisualStyleBackColor = False
        '
        'HScroll1
        '
        Me.HScroll1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.LargeChange = 1
        Me.HScroll1.Location = New System.Drawing.Point(0, 363)
        Me.HScroll1.Minimum = 1
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1.Size = New System.Drawing.Size(640, 20)
        Me.HScroll1.TabIndex = 0
        Me.HScroll1.TabStop = True
        Me.HScroll1.Value = 1
        '
        'Cmd_StartStop
        '
        Me.Cmd_StartStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cmd_StartStop.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_StartStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_StartStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_StartStop.Location = New System.Drawing.Point(108, 398)
        Me.Cmd_StartStop.Name = "Cmd_StartStop"
        Me.Cmd_StartStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_StartStop.Size = New System.Drawing.Size(69, 25)
        Me.Cmd_StartStop.TabIndex = 3
        Me.Cmd_StartStop.Text = "Stop [Z]"
        Me.Cmd_StartStop.UseVisualStyleBackColor = False
        '
        'Cmd_終了
        '
        Me.Cmd_終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cmd_終了.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_終了.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_終了.Location = New System.Drawing.Point(559, 398)
        Me.Cmd_終了.Name = "Cmd_終了"
        Me.Cmd_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_終了.Size = New System.Drawing.Size(69, 25)
        Me.Cmd_終了.TabIndex = 8
        Me.Cmd_終了.Text = "終了 [X]"
        Me.Cmd_終了.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'pan背景
        '
        Me.pan背景.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pan背景.BackColor = System.Drawing.SystemColors.Control
        Me.pan背景.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pan背景.Controls.Add(Me.lbl情報5)
        Me.pan背景.Controls.Add(Me.pic表示Err)
        Me.pan背景.Controls.Add(Me.Lbl_表示Err)
        Me.pan背景.Controls.Add(Me.lbl情報4)
        Me.pan背景.Controls.Add(Me.lbl情報3)
        Me.pan背景.Controls.Add(Me.lbl情報2)
        Me.pan背景.Controls.Add(Me.lbl情報1)
        Me.pan背景.Controls.Add(Me.picMain)
        Me.pan背景.Cursor = System.Windows.Forms.Cursors.Default
        Me.pan背景.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pan背景.Location = New System.Drawing.Point(0, 0)
        Me.pan背景.Margin = New System.Windows.Forms.Padding(0)
        Me.pan背景.Name = "pan背景"
        Me.pan背景.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pan背景.Size = New System.Drawing.Size(641, 363)
        Me.pan背景.TabIndex = 6
        Me.pan背景.TabStop = True
        '
        'lbl情報5
        '
        Me.lbl情報5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl情報5.BackColor = System.Drawing.SystemColors.Control
        Me.lbl情報5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl情報5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl情報5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl情報5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl情報5.Location = New System.Drawing.Point(444, 328)
        Me.lbl情報5.Name = "lbl情報5"
        Me.lbl情報5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl情報5.Size = New System.Drawing.Size(181, 17)
        Me.lbl情報5.TabIndex = 14
        '
        'pic表示Err
        '
        Me.pic表示Err.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic表示Err.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic表示Err.Image = CType(resources.GetObject("pic表示Err.Image"), System.Drawing.Image)
        Me.pic表示Err.Location = New System.Drawing.Point(323, 120)
        Me.pic表示Err.Name = "pic表示Err"
        Me.pic表示Err.Size = New System.Drawing.Size(16, 18)
        Me.pic表示Err.TabIndex = 15
        Me.pic表示Err.TabStop = False
        '
        'Lbl_表示Err
        '
        Me.Lbl_表示Err.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_表示Err.AutoSize = True
        Me.Lbl_表示Err.BackColor = System.Drawing.Color.Black
        Me.Lbl_表示Err.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_表示Err.ForeColor = System.Drawing.Color.White
        Me.Lbl_表示Err.Location = New System.Drawing.Point(220, 160)
        Me.Lbl_表示Err.Name = "Lbl_表示Err"
        Me.Lbl_表示Err.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_表示Err.Size = New System.Drawing.Size(185, 12)
        Me.Lbl_表示Err.TabIndex = 13
        Me.Lbl_表示Err.Text = "表示できませんでした　：　（ファイル名）"
        Me.Lbl_表示Err.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl情報4
        '
        Me.lbl情報4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl情報4.BackColor = System.Drawing.SystemColors.Control
        Me.lbl情報4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl情報4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl情報4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl情報4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl情報4.Location = New System.Drawing.Point(444, 312)
        Me.lbl情報4.Name = "lbl情報4"
        Me.lbl情報4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl情報4.Size = New System.Drawing.Size(181, 17)
        Me.lbl情報4.TabIndex = 10
        '
        'lbl情報3
        '
        Me.lbl情報3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl情報3.BackColor = System.Drawing.SystemColors.Control
        Me.lbl情報3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl情報3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl情報3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl情報3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl情報3.Location = New System.Drawing.Point(444, 296)
        Me.lbl情報3.Name = "lbl情報3"
        Me.lbl情報3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl情報3.Size = New System.Drawing.Size(181, 17)
        Me.lbl情報3.TabIndex = 9
        '
        'lbl情報2
        '
        Me.lbl情報2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl情報2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl情報2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl情報2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl情報2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl情報2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl情報2.Location = New System.Drawing.Point(444, 280)
        Me.lbl情報2.Name = "lbl情報2"
        Me.lbl情報2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl情報2.Size = New System.Drawing.Size(181, 17)
        Me.lbl情報2.TabIndex = 8
        '
        'lbl情報1
        '
        Me.lbl情報1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl情報1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl情報1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl情報1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl情報1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl情報1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl情報1.Location = New System.Drawing.Point(444, 248)
        Me.lbl情報1.Name = "lbl情報1"
        Me.lbl情報1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl情報1.Size = New System.Drawing.Size(181, 33)
        Me.lbl情報1.TabIndex = 7
        '
        'picMain
        '
        Me.picMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.picMain.Location = New System.Drawing.Point(-18, 8)
        Me.picMain.Margin = New System.Windows.Forms.Padding(0)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(338, 254)
        Me.picMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMain.TabIndex = 16
        Me.picMain.TabStop = False
        Me.picMain.WaitOnLoad = True
        '
        'lbl件数表示
        '
        Me.lbl件数表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl件数表示.BackColor = System.Drawing.Color.Transparent
        Me.lbl件数表示.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl件数表示.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl件数表示.Location = New System.Drawing.Point(388, 406)
        Me.lbl件数表示.Name = "lbl件数表示"
        Me.lbl件数表示.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl件数表示.Size = New System.Drawing.Size(93, 17)
        Me.lbl件数表示.TabIndex = 6
        Me.lbl件数表示.Text = "( 9999 / 9999 )"
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.Location = New System.Drawing.Point(176, 396)
        Me.TrackBar1.Maximum = 30
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(119, 42)
        Me.TrackBar1.TabIndex = 4
        '
        'Frm_スライドショー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(639, 432)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Chk_超高速)
        Me.Controls.Add(Me.Cmd_次)
        Me.Controls.Add(Me.Cmd_前)
        Me.Controls.Add(Me.Cmd_サムネイル)
        Me.Controls.Add(Me.HScroll1)
        Me.Controls.Add(Me.Cmd_StartStop)
        Me.Controls.Add(Me.Cmd_終了)
        Me.Controls.Add(Me.pan背景)
        Me.Controls.Add(Me.lbl件数表示)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Name = "Frm_スライドショー"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obvatra"
        Me.pan背景.ResumeLayout(False)
        Me.pan背景.PerformLayout()
        CType(Me.pic表示Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
#End Region
End Class
