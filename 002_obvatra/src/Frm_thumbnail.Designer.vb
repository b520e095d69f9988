<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_thumbnail
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows フォーム デザイナです。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
	Public WithEvents VSc_PageScroll As System.Windows.Forms.VScrollBar
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_20 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_19 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_18 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_17 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_16 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_15 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_14 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_13 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_12 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_11 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_10 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_9 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_8 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_7 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_6 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_5 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_4 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_3 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_2 As System.Windows.Forms.Label
	Public WithEvents _Lbl画像No_1 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_1 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_2 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_3 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_4 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_5 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_6 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_7 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_8 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_9 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_10 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_11 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_12 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_13 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_14 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_15 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_16 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_17 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_18 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_19 As System.Windows.Forms.Label
	Public WithEvents _Sap_thumbnail_20 As System.Windows.Forms.Label
	Public WithEvents _Img_thumbnail_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_4 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_5 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_10 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_9 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_8 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_7 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_6 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_11 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_12 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_13 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_14 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_15 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_20 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_19 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_18 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_17 As System.Windows.Forms.PictureBox
	Public WithEvents _Img_thumbnail_16 As System.Windows.Forms.PictureBox
	Public WithEvents Img_thumbnail As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Lbl画像No As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Sap_thumbnail As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_thumbnail))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.VSc_PageScroll = New System.Windows.Forms.VScrollBar
		Me.Label1 = New System.Windows.Forms.Label
		Me._Lbl画像No_20 = New System.Windows.Forms.Label
		Me._Lbl画像No_19 = New System.Windows.Forms.Label
		Me._Lbl画像No_18 = New System.Windows.Forms.Label
		Me._Lbl画像No_17 = New System.Windows.Forms.Label
		Me._Lbl画像No_16 = New System.Windows.Forms.Label
		Me._Lbl画像No_15 = New System.Windows.Forms.Label
		Me._Lbl画像No_14 = New System.Windows.Forms.Label
		Me._Lbl画像No_13 = New System.Windows.Forms.Label
		Me._Lbl画像No_12 = New System.Windows.Forms.Label
		Me._Lbl画像No_11 = New System.Windows.Forms.Label
		Me._Lbl画像No_10 = New System.Windows.Forms.Label
		Me._Lbl画像No_9 = New System.Windows.Forms.Label
		Me._Lbl画像No_8 = New System.Windows.Forms.Label
		Me._Lbl画像No_7 = New System.Windows.Forms.Label
		Me._Lbl画像No_6 = New System.Windows.Forms.Label
		Me._Lbl画像No_5 = New System.Windows.Forms.Label
		Me._Lbl画像No_4 = New System.Windows.Forms.Label
		Me._Lbl画像No_3 = New System.Windows.Forms.Label
		Me._Lbl画像No_2 = New System.Windows.Forms.Label
		Me._Lbl画像No_1 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_1 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_2 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_3 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_4 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_5 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_6 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_7 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_8 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_9 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_10 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_11 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_12 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_13 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_14 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_15 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_16 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_17 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_18 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_19 = New System.Windows.Forms.Label
		Me._Sap_thumbnail_20 = New System.Windows.Forms.Label
		Me._Img_thumbnail_1 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_2 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_3 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_4 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_5 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_10 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_9 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_8 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_7 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_6 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_11 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_12 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_13 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_14 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_15 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_20 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_19 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_18 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_17 = New System.Windows.Forms.PictureBox
		Me._Img_thumbnail_16 = New System.Windows.Forms.PictureBox
		Me.Img_thumbnail = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Lbl画像No = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Sap_thumbnail = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		CType(Me._Img_thumbnail_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_19, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_18, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Img_thumbnail_16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Img_thumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl画像No, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Sap_thumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'VSc_PageScroll
		'
		Me.VSc_PageScroll.Cursor = System.Windows.Forms.Cursors.Default
		Me.VSc_PageScroll.LargeChange = 1
		Me.VSc_PageScroll.Location = New System.Drawing.Point(768, 22)
		Me.VSc_PageScroll.Maximum = 1
		Me.VSc_PageScroll.Minimum = 1
		Me.VSc_PageScroll.Name = "VSc_PageScroll"
		Me.VSc_PageScroll.Size = New System.Drawing.Size(17, 557)
		Me.VSc_PageScroll.TabIndex = 0
		Me.VSc_PageScroll.TabStop = True
		Me.VSc_PageScroll.Value = 1
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(265, 17)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "ダブルクリックで拡大表示します。"
		'
		'_Lbl画像No_20
		'
		Me._Lbl画像No_20.AutoSize = True
		Me._Lbl画像No_20.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_20.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_20, CType(20, Short))
		Me._Lbl画像No_20.Location = New System.Drawing.Point(616, 442)
		Me._Lbl画像No_20.Name = "_Lbl画像No_20"
		Me._Lbl画像No_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_20.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_20.TabIndex = 20
		Me._Lbl画像No_20.Text = " 0 "
		'
		'_Lbl画像No_19
		'
		Me._Lbl画像No_19.AutoSize = True
		Me._Lbl画像No_19.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_19.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_19, CType(19, Short))
		Me._Lbl画像No_19.Location = New System.Drawing.Point(464, 442)
		Me._Lbl画像No_19.Name = "_Lbl画像No_19"
		Me._Lbl画像No_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_19.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_19.TabIndex = 19
		Me._Lbl画像No_19.Text = " 0 "
		'
		'_Lbl画像No_18
		'
		Me._Lbl画像No_18.AutoSize = True
		Me._Lbl画像No_18.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_18.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_18, CType(18, Short))
		Me._Lbl画像No_18.Location = New System.Drawing.Point(312, 442)
		Me._Lbl画像No_18.Name = "_Lbl画像No_18"
		Me._Lbl画像No_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_18.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_18.TabIndex = 18
		Me._Lbl画像No_18.Text = " 0 "
		'
		'_Lbl画像No_17
		'
		Me._Lbl画像No_17.AutoSize = True
		Me._Lbl画像No_17.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_17.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_17, CType(17, Short))
		Me._Lbl画像No_17.Location = New System.Drawing.Point(160, 442)
		Me._Lbl画像No_17.Name = "_Lbl画像No_17"
		Me._Lbl画像No_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_17.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_17.TabIndex = 17
		Me._Lbl画像No_17.Text = " 0 "
		'
		'_Lbl画像No_16
		'
		Me._Lbl画像No_16.AutoSize = True
		Me._Lbl画像No_16.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_16.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_16, CType(16, Short))
		Me._Lbl画像No_16.Location = New System.Drawing.Point(8, 442)
		Me._Lbl画像No_16.Name = "_Lbl画像No_16"
		Me._Lbl画像No_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_16.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_16.TabIndex = 16
		Me._Lbl画像No_16.Text = " 0 "
		'
		'_Lbl画像No_15
		'
		Me._Lbl画像No_15.AutoSize = True
		Me._Lbl画像No_15.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_15.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_15, CType(15, Short))
		Me._Lbl画像No_15.Location = New System.Drawing.Point(616, 302)
		Me._Lbl画像No_15.Name = "_Lbl画像No_15"
		Me._Lbl画像No_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_15.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_15.TabIndex = 15
		Me._Lbl画像No_15.Text = " 0 "
		'
		'_Lbl画像No_14
		'
		Me._Lbl画像No_14.AutoSize = True
		Me._Lbl画像No_14.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_14.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_14, CType(14, Short))
		Me._Lbl画像No_14.Location = New System.Drawing.Point(464, 302)
		Me._Lbl画像No_14.Name = "_Lbl画像No_14"
		Me._Lbl画像No_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_14.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_14.TabIndex = 14
		Me._Lbl画像No_14.Text = " 0 "
		'
		'_Lbl画像No_13
		'
		Me._Lbl画像No_13.AutoSize = True
		Me._Lbl画像No_13.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_13.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_13, CType(13, Short))
		Me._Lbl画像No_13.Location = New System.Drawing.Point(312, 302)
		Me._Lbl画像No_13.Name = "_Lbl画像No_13"
		Me._Lbl画像No_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_13.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_13.TabIndex = 13
		Me._Lbl画像No_13.Text = " 0 "
		'
		'_Lbl画像No_12
		'
		Me._Lbl画像No_12.AutoSize = True
		Me._Lbl画像No_12.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_12.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_12, CType(12, Short))
		Me._Lbl画像No_12.Location = New System.Drawing.Point(160, 302)
		Me._Lbl画像No_12.Name = "_Lbl画像No_12"
		Me._Lbl画像No_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_12.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_12.TabIndex = 12
		Me._Lbl画像No_12.Text = " 0 "
		'
		'_Lbl画像No_11
		'
		Me._Lbl画像No_11.AutoSize = True
		Me._Lbl画像No_11.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_11.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_11, CType(11, Short))
		Me._Lbl画像No_11.Location = New System.Drawing.Point(8, 302)
		Me._Lbl画像No_11.Name = "_Lbl画像No_11"
		Me._Lbl画像No_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_11.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_11.TabIndex = 11
		Me._Lbl画像No_11.Text = " 0 "
		'
		'_Lbl画像No_10
		'
		Me._Lbl画像No_10.AutoSize = True
		Me._Lbl画像No_10.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_10.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_10, CType(10, Short))
		Me._Lbl画像No_10.Location = New System.Drawing.Point(616, 162)
		Me._Lbl画像No_10.Name = "_Lbl画像No_10"
		Me._Lbl画像No_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_10.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_10.TabIndex = 10
		Me._Lbl画像No_10.Text = " 0 "
		'
		'_Lbl画像No_9
		'
		Me._Lbl画像No_9.AutoSize = True
		Me._Lbl画像No_9.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_9.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_9, CType(9, Short))
		Me._Lbl画像No_9.Location = New System.Drawing.Point(464, 162)
		Me._Lbl画像No_9.Name = "_Lbl画像No_9"
		Me._Lbl画像No_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_9.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_9.TabIndex = 9
		Me._Lbl画像No_9.Text = " 0 "
		'
		'_Lbl画像No_8
		'
		Me._Lbl画像No_8.AutoSize = True
		Me._Lbl画像No_8.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_8.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_8, CType(8, Short))
		Me._Lbl画像No_8.Location = New System.Drawing.Point(312, 162)
		Me._Lbl画像No_8.Name = "_Lbl画像No_8"
		Me._Lbl画像No_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_8.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_8.TabIndex = 8
		Me._Lbl画像No_8.Text = " 0 "
		'
		'_Lbl画像No_7
		'
		Me._Lbl画像No_7.AutoSize = True
		Me._Lbl画像No_7.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_7.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_7, CType(7, Short))
		Me._Lbl画像No_7.Location = New System.Drawing.Point(160, 162)
		Me._Lbl画像No_7.Name = "_Lbl画像No_7"
		Me._Lbl画像No_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_7.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_7.TabIndex = 7
		Me._Lbl画像No_7.Text = " 0 "
		'
		'_Lbl画像No_6
		'
		Me._Lbl画像No_6.AutoSize = True
		Me._Lbl画像No_6.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_6.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_6, CType(6, Short))
		Me._Lbl画像No_6.Location = New System.Drawing.Point(8, 162)
		Me._Lbl画像No_6.Name = "_Lbl画像No_6"
		Me._Lbl画像No_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_6.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_6.TabIndex = 6
		Me._Lbl画像No_6.Text = " 0 "
		'
		'_Lbl画像No_5
		'
		Me._Lbl画像No_5.AutoSize = True
		Me._Lbl画像No_5.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_5.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_5, CType(5, Short))
		Me._Lbl画像No_5.Location = New System.Drawing.Point(616, 22)
		Me._Lbl画像No_5.Name = "_Lbl画像No_5"
		Me._Lbl画像No_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_5.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_5.TabIndex = 5
		Me._Lbl画像No_5.Text = " 0 "
		'
		'_Lbl画像No_4
		'
		Me._Lbl画像No_4.AutoSize = True
		Me._Lbl画像No_4.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_4.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_4, CType(4, Short))
		Me._Lbl画像No_4.Location = New System.Drawing.Point(464, 22)
		Me._Lbl画像No_4.Name = "_Lbl画像No_4"
		Me._Lbl画像No_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_4.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_4.TabIndex = 4
		Me._Lbl画像No_4.Text = " 0 "
		'
		'_Lbl画像No_3
		'
		Me._Lbl画像No_3.AutoSize = True
		Me._Lbl画像No_3.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_3.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_3, CType(3, Short))
		Me._Lbl画像No_3.Location = New System.Drawing.Point(312, 22)
		Me._Lbl画像No_3.Name = "_Lbl画像No_3"
		Me._Lbl画像No_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_3.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_3.TabIndex = 3
		Me._Lbl画像No_3.Text = " 0 "
		'
		'_Lbl画像No_2
		'
		Me._Lbl画像No_2.AutoSize = True
		Me._Lbl画像No_2.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_2.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_2, CType(2, Short))
		Me._Lbl画像No_2.Location = New System.Drawing.Point(160, 22)
		Me._Lbl画像No_2.Name = "_Lbl画像No_2"
		Me._Lbl画像No_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_2.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_2.TabIndex = 2
		Me._Lbl画像No_2.Text = " 0 "
		'
		'_Lbl画像No_1
		'
		Me._Lbl画像No_1.Anchor = System.Windows.Forms.AnchorStyles.None
		Me._Lbl画像No_1.AutoSize = True
		Me._Lbl画像No_1.BackColor = System.Drawing.Color.Black
		Me._Lbl画像No_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Lbl画像No_1.ForeColor = System.Drawing.Color.White
		Me.Lbl画像No.SetIndex(Me._Lbl画像No_1, CType(1, Short))
		Me._Lbl画像No_1.Location = New System.Drawing.Point(8, 22)
		Me._Lbl画像No_1.Name = "_Lbl画像No_1"
		Me._Lbl画像No_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Lbl画像No_1.Size = New System.Drawing.Size(19, 12)
		Me._Lbl画像No_1.TabIndex = 1
		Me._Lbl画像No_1.Text = " 0 "
		'
		'_Sap_thumbnail_1
		'
		Me._Sap_thumbnail_1.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_1, CType(1, Short))
		Me._Sap_thumbnail_1.Location = New System.Drawing.Point(8, 22)
		Me._Sap_thumbnail_1.Name = "_Sap_thumbnail_1"
		Me._Sap_thumbnail_1.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_1.TabIndex = 22
		'
		'_Sap_thumbnail_2
		'
		Me._Sap_thumbnail_2.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_2, CType(2, Short))
		Me._Sap_thumbnail_2.Location = New System.Drawing.Point(160, 22)
		Me._Sap_thumbnail_2.Name = "_Sap_thumbnail_2"
		Me._Sap_thumbnail_2.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_2.TabIndex = 23
		'
		'_Sap_thumbnail_3
		'
		Me._Sap_thumbnail_3.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_3, CType(3, Short))
		Me._Sap_thumbnail_3.Location = New System.Drawing.Point(312, 22)
		Me._Sap_thumbnail_3.Name = "_Sap_thumbnail_3"
		Me._Sap_thumbnail_3.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_3.TabIndex = 24
		'
		'_Sap_thumbnail_4
		'
		Me._Sap_thumbnail_4.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_4, CType(4, Short))
		Me._Sap_thumbnail_4.Location = New System.Drawing.Point(464, 22)
		Me._Sap_thumbnail_4.Name = "_Sap_thumbnail_4"
		Me._Sap_thumbnail_4.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_4.TabIndex = 25
		'
		'_Sap_thumbnail_5
		'
		Me._Sap_thumbnail_5.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_5, CType(5, Short))
		Me._Sap_thumbnail_5.Location = New System.Drawing.Point(616, 22)
		Me._Sap_thumbnail_5.Name = "_Sap_thumbnail_5"
		Me._Sap_thumbnail_5.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_5.TabIndex = 26
		'
		'_Sap_thumbnail_6
		'
		Me._Sap_thumbnail_6.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_6, CType(6, Short))
		Me._Sap_thumbnail_6.Location = New System.Drawing.Point(8, 162)
		Me._Sap_thumbnail_6.Name = "_Sap_thumbnail_6"
		Me._Sap_thumbnail_6.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_6.TabIndex = 27
		'
		'_Sap_thumbnail_7
		'
		Me._Sap_thumbnail_7.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_7, CType(7, Short))
		Me._Sap_thumbnail_7.Location = New System.Drawing.Point(160, 162)
		Me._Sap_thumbnail_7.Name = "_Sap_thumbnail_7"
		Me._Sap_thumbnail_7.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_7.TabIndex = 28
		'
		'_Sap_thumbnail_8
		'
		Me._Sap_thumbnail_8.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_8, CType(8, Short))
		Me._Sap_thumbnail_8.Location = New System.Drawing.Point(312, 162)
		Me._Sap_thumbnail_8.Name = "_Sap_thumbnail_8"
		Me._Sap_thumbnail_8.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_8.TabIndex = 29
		'
		'_Sap_thumbnail_9
		'
		Me._Sap_thumbnail_9.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_9, CType(9, Short))
		Me._Sap_thumbnail_9.Location = New System.Drawing.Point(464, 162)
		Me._Sap_thumbnail_9.Name = "_Sap_thumbnail_9"
		Me._Sap_thumbnail_9.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_9.TabIndex = 30
		'
		'_Sap_thumbnail_10
		'
		Me._Sap_thumbnail_10.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_10, CType(10, Short))
		Me._Sap_thumbnail_10.Location = New System.Drawing.Point(616, 162)
		Me._Sap_thumbnail_10.Name = "_Sap_thumbnail_10"
		Me._Sap_thumbnail_10.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_10.TabIndex = 31
		'
		'_Sap_thumbnail_11
		'
		Me._Sap_thumbnail_11.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_11, CType(11, Short))
		Me._Sap_thumbnail_11.Location = New System.Drawing.Point(8, 302)
		Me._Sap_thumbnail_11.Name = "_Sap_thumbnail_11"
		Me._Sap_thumbnail_11.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_11.TabIndex = 32
		'
		'_Sap_thumbnail_12
		'
		Me._Sap_thumbnail_12.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_12, CType(12, Short))
		Me._Sap_thumbnail_12.Location = New System.Drawing.Point(160, 302)
		Me._Sap_thumbnail_12.Name = "_Sap_thumbnail_12"
		Me._Sap_thumbnail_12.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_12.TabIndex = 33
		'
		'_Sap_thumbnail_13
		'
		Me._Sap_thumbnail_13.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_13, CType(13, Short))
		Me._Sap_thumbnail_13.Location = New System.Drawing.Point(312, 302)
		Me._Sap_thumbnail_13.Name = "_Sap_thumbnail_13"
		Me._Sap_thumbnail_13.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_13.TabIndex = 34
		'
		'_Sap_thumbnail_14
		'
		Me._Sap_thumbnail_14.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_14, CType(14, Short))
		Me._Sap_thumbnail_14.Location = New System.Drawing.Point(464, 302)
		Me._Sap_thumbnail_14.Name = "_Sap_thumbnail_14"
		Me._Sap_thumbnail_14.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_14.TabIndex = 35
		'
		'_Sap_thumbnail_15
		'
		Me._Sap_thumbnail_15.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_15, CType(15, Short))
		Me._Sap_thumbnail_15.Location = New System.Drawing.Point(616, 302)
		Me._Sap_thumbnail_15.Name = "_Sap_thumbnail_15"
		Me._Sap_thumbnail_15.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_15.TabIndex = 36
		'
		'_Sap_thumbnail_16
		'
		Me._Sap_thumbnail_16.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_16, CType(16, Short))
		Me._Sap_thumbnail_16.Location = New System.Drawing.Point(8, 442)
		Me._Sap_thumbnail_16.Name = "_Sap_thumbnail_16"
		Me._Sap_thumbnail_16.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_16.TabIndex = 37
		'
		'_Sap_thumbnail_17
		'
		Me._Sap_thumbnail_17.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_17, CType(17, Short))
		Me._Sap_thumbnail_17.Location = New System.Drawing.Point(160, 442)
		Me._Sap_thumbnail_17.Name = "_Sap_thumbnail_17"
		Me._Sap_thumbnail_17.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_17.TabIndex = 38
		'
		'_Sap_thumbnail_18
		'
		Me._Sap_thumbnail_18.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_18, CType(18, Short))
		Me._Sap_thumbnail_18.Location = New System.Drawing.Point(312, 442)
		Me._Sap_thumbnail_18.Name = "_Sap_thumbnail_18"
		Me._Sap_thumbnail_18.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_18.TabIndex = 39
		'
		'_Sap_thumbnail_19
		'
		Me._Sap_thumbnail_19.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_19, CType(19, Short))
		Me._Sap_thumbnail_19.Location = New System.Drawing.Point(464, 442)
		Me._Sap_thumbnail_19.Name = "_Sap_thumbnail_19"
		Me._Sap_thumbnail_19.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_19.TabIndex = 40
		'
		'_Sap_thumbnail_20
		'
		Me._Sap_thumbnail_20.BackColor = System.Drawing.Color.Transparent
		Me._Sap_thumbnail_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Sap_thumbnail.SetIndex(Me._Sap_thumbnail_20, CType(20, Short))
		Me._Sap_thumbnail_20.Location = New System.Drawing.Point(616, 442)
		Me._Sap_thumbnail_20.Name = "_Sap_thumbnail_20"
		Me._Sap_thumbnail_20.Size = New System.Drawing.Size(145, 137)
		Me._Sap_thumbnail_20.TabIndex = 41
		'
		'_Img_thumbnail_1
		'
		Me._Img_thumbnail_1.Anchor = System.Windows.Forms.AnchorStyles.None
		Me._Img_thumbnail_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_1, CType(1, Short))
		Me._Img_thumbnail_1.InitialImage = Nothing
		Me._Img_thumbnail_1.Location = New System.Drawing.Point(8, 22)
		Me._Img_thumbnail_1.Name = "_Img_thumbnail_1"
		Me._Img_thumbnail_1.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_1.TabIndex = 42
		Me._Img_thumbnail_1.TabStop = False
		'
		'_Img_thumbnail_2
		'
		Me._Img_thumbnail_2.Anchor = System.Windows.Forms.AnchorStyles.None
		Me._Img_thumbnail_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_2, CType(2, Short))
		Me._Img_thumbnail_2.Location = New System.Drawing.Point(160, 22)
		Me._Img_thumbnail_2.Name = "_Img_thumbnail_2"
		Me._Img_thumbnail_2.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_2.TabIndex = 43
		Me._Img_thumbnail_2.TabStop = False
		'
		'_Img_thumbnail_3
		'
		Me._Img_thumbnail_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_3, CType(3, Short))
		Me._Img_thumbnail_3.Location = New System.Drawing.Point(312, 22)
		Me._Img_thumbnail_3.Name = "_Img_thumbnail_3"
		Me._Img_thumbnail_3.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_3.TabIndex = 44
		Me._Img_thumbnail_3.TabStop = False
		'
		'_Img_thumbnail_4
		'
		Me._Img_thumbnail_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_4.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_4, CType(4, Short))
		Me._Img_thumbnail_4.Location = New System.Drawing.Point(464, 22)
		Me._Img_thumbnail_4.Name = "_Img_thumbnail_4"
		Me._Img_thumbnail_4.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_4.TabIndex = 45
		Me._Img_thumbnail_4.TabStop = False
		'
		'_Img_thumbnail_5
		'
		Me._Img_thumbnail_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_5.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_5, CType(5, Short))
		Me._Img_thumbnail_5.Location = New System.Drawing.Point(616, 22)
		Me._Img_thumbnail_5.Name = "_Img_thumbnail_5"
		Me._Img_thumbnail_5.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_5.TabIndex = 46
		Me._Img_thumbnail_5.TabStop = False
		'
		'_Img_thumbnail_10
		'
		Me._Img_thumbnail_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_10.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_10, CType(10, Short))
		Me._Img_thumbnail_10.Location = New System.Drawing.Point(616, 162)
		Me._Img_thumbnail_10.Name = "_Img_thumbnail_10"
		Me._Img_thumbnail_10.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_10.TabIndex = 47
		Me._Img_thumbnail_10.TabStop = False
		'
		'_Img_thumbnail_9
		'
		Me._Img_thumbnail_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_9.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_9, CType(9, Short))
		Me._Img_thumbnail_9.Location = New System.Drawing.Point(464, 162)
		Me._Img_thumbnail_9.Name = "_Img_thumbnail_9"
		Me._Img_thumbnail_9.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_9.TabIndex = 48
		Me._Img_thumbnail_9.TabStop = False
		'
		'_Img_thumbnail_8
		'
		Me._Img_thumbnail_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_8.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_8, CType(8, Short))
		Me._Img_thumbnail_8.Location = New System.Drawing.Point(312, 162)
		Me._Img_thumbnail_8.Name = "_Img_thumbnail_8"
		Me._Img_thumbnail_8.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_8.TabIndex = 49
		Me._Img_thumbnail_8.TabStop = False
		'
		'_Img_thumbnail_7
		'
		Me._Img_thumbnail_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_7.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_7, CType(7, Short))
		Me._Img_thumbnail_7.Location = New System.Drawing.Point(160, 162)
		Me._Img_thumbnail_7.Name = "_Img_thumbnail_7"
		Me._Img_thumbnail_7.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_7.TabIndex = 50
		Me._Img_thumbnail_7.TabStop = False
		'
		'_Img_thumbnail_6
		'
		Me._Img_thumbnail_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_6.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_6, CType(6, Short))
		Me._Img_thumbnail_6.Location = New System.Drawing.Point(8, 162)
		Me._Img_thumbnail_6.Name = "_Img_thumbnail_6"
		Me._Img_thumbnail_6.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_6.TabIndex = 51
		Me._Img_thumbnail_6.TabStop = False
		'
		'_Img_thumbnail_11
		'
		Me._Img_thumbnail_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_11.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_11, CType(11, Short))
		Me._Img_thumbnail_11.Location = New System.Drawing.Point(8, 302)
		Me._Img_thumbnail_11.Name = "_Img_thumbnail_11"
		Me._Img_thumbnail_11.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_11.TabIndex = 52
		Me._Img_thumbnail_11.TabStop = False
		'
		'_Img_thumbnail_12
		'
		Me._Img_thumbnail_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_12.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_12, CType(12, Short))
		Me._Img_thumbnail_12.Location = New System.Drawing.Point(160, 302)
		Me._Img_thumbnail_12.Name = "_Img_thumbnail_12"
		Me._Img_thumbnail_12.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_12.TabIndex = 53
		Me._Img_thumbnail_12.TabStop = False
		'
		'_Img_thumbnail_13
		'
		Me._Img_thumbnail_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_13.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_13, CType(13, Short))
		Me._Img_thumbnail_13.Location = New System.Drawing.Point(312, 302)
		Me._Img_thumbnail_13.Name = "_Img_thumbnail_13"
		Me._Img_thumbnail_13.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_13.TabIndex = 54
		Me._Img_thumbnail_13.TabStop = False
		'
		'_Img_thumbnail_14
		'
		Me._Img_thumbnail_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_14.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_14, CType(14, Short))
		Me._Img_thumbnail_14.Location = New System.Drawing.Point(464, 302)
		Me._Img_thumbnail_14.Name = "_Img_thumbnail_14"
		Me._Img_thumbnail_14.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_14.TabIndex = 55
		Me._Img_thumbnail_14.TabStop = False
		'
		'_Img_thumbnail_15
		'
		Me._Img_thumbnail_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_15.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_15, CType(15, Short))
		Me._Img_thumbnail_15.Location = New System.Drawing.Point(616, 302)
		Me._Img_thumbnail_15.Name = "_Img_thumbnail_15"
		Me._Img_thumbnail_15.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_15.TabIndex = 56
		Me._Img_thumbnail_15.TabStop = False
		'
		'_Img_thumbnail_20
		'
		Me._Img_thumbnail_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_20.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_20, CType(20, Short))
		Me._Img_thumbnail_20.Location = New System.Drawing.Point(616, 442)
		Me._Img_thumbnail_20.Name = "_Img_thumbnail_20"
		Me._Img_thumbnail_20.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_20.TabIndex = 57
		Me._Img_thumbnail_20.TabStop = False
		'
		'_Img_thumbnail_19
		'
		Me._Img_thumbnail_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_19.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_19, CType(19, Short))
		Me._Img_thumbnail_19.Location = New System.Drawing.Point(464, 442)
		Me._Img_thumbnail_19.Name = "_Img_thumbnail_19"
		Me._Img_thumbnail_19.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_19.TabIndex = 58
		Me._Img_thumbnail_19.TabStop = False
		'
		'_Img_thumbnail_18
		'
		Me._Img_thumbnail_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_18.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_18, CType(18, Short))
		Me._Img_thumbnail_18.Location = New System.Drawing.Point(312, 442)
		Me._Img_thumbnail_18.Name = "_Img_thumbnail_18"
		Me._Img_thumbnail_18.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_18.TabIndex = 59
		Me._Img_thumbnail_18.TabStop = False
		'
		'_Img_thumbnail_17
		'
		Me._Img_thumbnail_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_17.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_17, CType(17, Short))
		Me._Img_thumbnail_17.Location = New System.Drawing.Point(160, 442)
		Me._Img_thumbnail_17.Name = "_Img_thumbnail_17"
		Me._Img_thumbnail_17.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_17.TabIndex = 60
		Me._Img_thumbnail_17.TabStop = False
		'
		'_Img_thumbnail_16
		'
		Me._Img_thumbnail_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Img_thumbnail_16.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Img_thumbnail.SetIndex(Me._Img_thumbnail_16, CType(16, Short))
		Me._Img_thumbnail_16.Location = New System.Drawing.Point(8, 442)
		Me._Img_thumbnail_16.Name = "_Img_thumbnail_16"
		Me._Img_thumbnail_16.Size = New System.Drawing.Size(145, 137)
		Me._Img_thumbnail_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me._Img_thumbnail_16.TabIndex = 61
		Me._Img_thumbnail_16.TabStop = False
		'
		'Frm_thumbnail
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(789, 584)
		Me.Controls.Add(Me._Lbl画像No_1)
		Me.Controls.Add(Me.VSc_PageScroll)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me._Lbl画像No_20)
		Me.Controls.Add(Me._Lbl画像No_19)
		Me.Controls.Add(Me._Lbl画像No_18)
		Me.Controls.Add(Me._Lbl画像No_17)
		Me.Controls.Add(Me._Lbl画像No_16)
		Me.Controls.Add(Me._Lbl画像No_15)
		Me.Controls.Add(Me._Lbl画像No_14)
		Me.Controls.Add(Me._Lbl画像No_13)
		Me.Controls.Add(Me._Lbl画像No_12)
		Me.Controls.Add(Me._Lbl画像No_11)
		Me.Controls.Add(Me._Lbl画像No_10)
		Me.Controls.Add(Me._Lbl画像No_9)
		Me.Controls.Add(Me._Lbl画像No_8)
		Me.Controls.Add(Me._Lbl画像No_7)
		Me.Controls.Add(Me._Lbl画像No_6)
		Me.Controls.Add(Me._Lbl画像No_5)
		Me.Controls.Add(Me._Lbl画像No_4)
		Me.Controls.Add(Me._Lbl画像No_3)
		Me.Controls.Add(Me._Lbl画像No_2)
		Me.Controls.Add(Me._Img_thumbnail_2)
		Me.Controls.Add(Me._Img_thumbnail_3)
		Me.Controls.Add(Me._Img_thumbnail_4)
		Me.Controls.Add(Me._Img_thumbnail_5)
		Me.Controls.Add(Me._Img_thumbnail_10)
		Me.Controls.Add(Me._Img_thumbnail_9)
		Me.Controls.Add(Me._Img_thumbnail_8)
		Me.Controls.Add(Me._Img_thumbnail_7)
		Me.Controls.Add(Me._Img_thumbnail_6)
		Me.Controls.Add(Me._Img_thumbnail_11)
		Me.Controls.Add(Me._Img_thumbnail_12)
		Me.Controls.Add(Me._Img_thumbnail_13)
		Me.Controls.Add(Me._Img_thumbnail_14)
		Me.Controls.Add(Me._Img_thumbnail_15)
		Me.Controls.Add(Me._Img_thumbnail_20)
		Me.Controls.Add(Me._Img_thumbnail_19)
		Me.Controls.Add(Me._Img_thumbnail_18)
		Me.Controls.Add(Me._Img_thumbnail_17)
		Me.Controls.Add(Me._Img_thumbnail_16)
		Me.Controls.Add(Me._Sap_thumbnail_2)
		Me.Controls.Add(Me._Sap_thumbnail_3)
		Me.Controls.Add(Me._Sap_thumbnail_4)
		Me.Controls.Add(Me._Sap_thumbnail_5)
		Me.Controls.Add(Me._Sap_thumbnail_6)
		Me.Controls.Add(Me._Sap_thumbnail_7)
		Me.Controls.Add(Me._Sap_thumbnail_8)
		Me.Controls.Add(Me._Sap_thumbnail_9)
		Me.Controls.Add(Me._Sap_thumbnail_10)
		Me.Controls.Add(Me._Sap_thumbnail_11)
		Me.Controls.Add(Me._Sap_thumbnail_12)
		Me.Controls.Add(Me._Sap_thumbnail_13)
		Me.Controls.Add(Me._Sap_thumbnail_14)
		Me.Controls.Add(Me._Sap_thumbnail_15)
		Me.Controls.Add(Me._Sap_thumbnail_16)
		Me.Controls.Add(Me._Sap_thumbnail_17)
		Me.Controls.Add(Me._Sap_thumbnail_18)
		Me.Controls.Add(Me._Sap_thumbnail_19)
		Me.Controls.Add(Me._Sap_thumbnail_20)
		Me.Controls.Add(Me._Img_thumbnail_1)
		Me.Controls.Add(Me._Sap_thumbnail_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.Name = "Frm_thumbnail"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "サムネイル表示"
		CType(Me._Img_thumbnail_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_20, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_19, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_18, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Img_thumbnail_16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Img_thumbnail, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Lbl画像No, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Sap_thumbnail, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
