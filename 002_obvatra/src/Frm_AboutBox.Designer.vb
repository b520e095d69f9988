<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AboutBox
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents Lbl_タイトル As System.Windows.Forms.Label
	Public WithEvents Lbl_バージョン As System.Windows.Forms.Label
	Public WithEvents Cmd_OK As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Lbl_タイトル = New System.Windows.Forms.Label
		Me.Lbl_バージョン = New System.Windows.Forms.Label
		Me.Cmd_OK = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Lbl_タイトル
		'
		Me.Lbl_タイトル.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl_タイトル.Location = New System.Drawing.Point(12, 12)
		Me.Lbl_タイトル.Name = "Lbl_タイトル"
		Me.Lbl_タイトル.Size = New System.Drawing.Size(226, 23)
		Me.Lbl_タイトル.TabIndex = 0
		'
		'Lbl_バージョン
		'
		Me.Lbl_バージョン.Location = New System.Drawing.Point(12, 42)
		Me.Lbl_バージョン.Name = "Lbl_バージョン"
		Me.Lbl_バージョン.Size = New System.Drawing.Size(226, 18)
		Me.Lbl_バージョン.TabIndex = 1
		'
		'Cmd_OK
		'
		Me.Cmd_OK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Cmd_OK.Location = New System.Drawing.Point(163, 70)
		Me.Cmd_OK.Name = "Cmd_OK"
		Me.Cmd_OK.Size = New System.Drawing.Size(75, 23)
		Me.Cmd_OK.TabIndex = 2
		Me.Cmd_OK.Text = "OK"
		'
		'Frm_AboutBox
		'
		Me.AcceptButton = Me.Cmd_OK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(250, 105)
		Me.Controls.Add(Me.Lbl_タイトル)
		Me.Controls.Add(Me.Lbl_バージョン)
		Me.Controls.Add(Me.Cmd_OK)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Frm_AboutBox"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "バージョン情報"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
