<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ファイル移動の設定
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
	Public WithEvents Lbl_移動先1 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先1 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先2 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先2 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先3 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先3 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先4 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先4 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先5 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先5 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先6 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先6 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先7 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先7 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先8 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先8 As System.Windows.Forms.TextBox
	Public WithEvents Lbl_移動先9 As System.Windows.Forms.Label
	Public WithEvents Txt_移動先9 As System.Windows.Forms.TextBox
	Public WithEvents Chk_削除確認 As System.Windows.Forms.CheckBox
	Public WithEvents Cmd_OK As System.Windows.Forms.Button
	Public WithEvents Cmd_キャンセル As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Lbl_移動先1 = New System.Windows.Forms.Label
		Me.Txt_移動先1 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先2 = New System.Windows.Forms.Label
		Me.Txt_移動先2 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先3 = New System.Windows.Forms.Label
		Me.Txt_移動先3 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先4 = New System.Windows.Forms.Label
		Me.Txt_移動先4 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先5 = New System.Windows.Forms.Label
		Me.Txt_移動先5 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先6 = New System.Windows.Forms.Label
		Me.Txt_移動先6 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先7 = New System.Windows.Forms.Label
		Me.Txt_移動先7 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先8 = New System.Windows.Forms.Label
		Me.Txt_移動先8 = New System.Windows.Forms.TextBox
		Me.Lbl_移動先9 = New System.Windows.Forms.Label
		Me.Txt_移動先9 = New System.Windows.Forms.TextBox
		Me.Chk_削除確認 = New System.Windows.Forms.CheckBox
		Me.Cmd_OK = New System.Windows.Forms.Button
		Me.Cmd_キャンセル = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Lbl_移動先1
		'
		Me.Lbl_移動先1.Location = New System.Drawing.Point(12, 15)
		Me.Lbl_移動先1.Name = "Lbl_移動先1"
		Me.Lbl_移動先1.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先1.Text = "移動先 1"
		'
		'Txt_移動先1
		'
		Me.Txt_移動先1.Location = New System.Drawing.Point(78, 12)
		Me.Txt_移動先1.Name = "Txt_移動先1"
		Me.Txt_移動先1.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先1.TabIndex = 0
		'
		'Lbl_移動先2
		'
		Me.Lbl_移動先2.Location = New System.Drawing.Point(12, 40)
		Me.Lbl_移動先2.Name = "Lbl_移動先2"
		Me.Lbl_移動先2.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先2.Text = "移動先 2"
		'
		'Txt_移動先2
		'
		Me.Txt_移動先2.Location = New System.Drawing.Point(78, 37)
		Me.Txt_移動先2.Name = "Txt_移動先2"
		Me.Txt_移動先2.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先2.TabIndex = 1
		'
		'Lbl_移動先3
		'
		Me.Lbl_移動先3.Location = New System.Drawing.Point(12, 65)
		Me.Lbl_移動先3.Name = "Lbl_移動先3"
		Me.Lbl_移動先3.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先3.Text = "移動先 3"
		'
		'Txt_移動先3
		'
		Me.Txt_移動先3.Location = New System.Drawing.Point(78, 62)
		Me.Txt_移動先3.Name = "Txt_移動先3"
		Me.Txt_移動先3.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先3.TabIndex = 2
		'
		'Lbl_移動先4
		'
		Me.Lbl_移動先4.Location = New System.Drawing.Point(12, 90)
		Me.Lbl_移動先4.Name = "Lbl_移動先4"
		Me.Lbl_移動先4.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先4.Text = "移動先 4"
		'
		'Txt_移動先4
		'
		Me.Txt_移動先4.Location = New System.Drawing.Point(78, 87)
		Me.Txt_移動先4.Name = "Txt_移動先4"
		Me.Txt_移動先4.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先4.TabIndex = 3
		'
		'Lbl_移動先5
		'
		Me.Lbl_移動先5.Location = New System.Drawing.Point(12, 115)
		Me.Lbl_移動先5.Name = "Lbl_移動先5"
		Me.Lbl_移動先5.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先5.Text = "移動先 5"
		'
		'Txt_移動先5
		'
		Me.Txt_移動先5.Location = New System.Drawing.Point(78, 112)
		Me.Txt_移動先5.Name = "Txt_移動先5"
		Me.Txt_移動先5.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先5.TabIndex = 4
		'
		'Lbl_移動先6
		'
		Me.Lbl_移動先6.Location = New System.Drawing.Point(12, 140)
		Me.Lbl_移動先6.Name = "Lbl_移動先6"
		Me.Lbl_移動先6.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先6.Text = "移動先 6"
		'
		'Txt_移動先6
		'
		Me.Txt_移動先6.Location = New System.Drawing.Point(78, 137)
		Me.Txt_移動先6.Name = "Txt_移動先6"
		Me.Txt_移動先6.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先6.TabIndex = 5
		'
		'Lbl_移動先7
		'
		Me.Lbl_移動先7.Location = New System.Drawing.Point(12, 165)
		Me.Lbl_移動先7.Name = "Lbl_移動先7"
		Me.Lbl_移動先7.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先7.Text = "移動先 7"
		'
		'Txt_移動先7
		'
		Me.Txt_移動先7.Location = New System.Drawing.Point(78, 162)
		Me.Txt_移動先7.Name = "Txt_移動先7"
		Me.Txt_移動先7.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先7.TabIndex = 6
		'
		'Lbl_移動先8
		'
		Me.Lbl_移動先8.Location = New System.Drawing.Point(12, 190)
		Me.Lbl_移動先8.Name = "Lbl_移動先8"
		Me.Lbl_移動先8.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先8.Text = "移動先 8"
		'
		'Txt_移動先8
		'
		Me.Txt_移動先8.Location = New System.Drawing.Point(78, 187)
		Me.Txt_移動先8.Name = "Txt_移動先8"
		Me.Txt_移動先8.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先8.TabIndex = 7
		'
		'Lbl_移動先9
		'
		Me.Lbl_移動先9.Location = New System.Drawing.Point(12, 215)
		Me.Lbl_移動先9.Name = "Lbl_移動先9"
		Me.Lbl_移動先9.Size = New System.Drawing.Size(60, 12)
		Me.Lbl_移動先9.Text = "移動先 9"
		'
		'Txt_移動先9
		'
		Me.Txt_移動先9.Location = New System.Drawing.Point(78, 212)
		Me.Txt_移動先9.Name = "Txt_移動先9"
		Me.Txt_移動先9.Size = New System.Drawing.Size(300, 19)
		Me.Txt_移動先9.TabIndex = 8
		'
		'Chk_削除確認
		'
		Me.Chk_削除確認.Location = New System.Drawing.Point(14, 236)
		Me.Chk_削除確認.Name = "Chk_削除確認"
		Me.Chk_削除確認.Size = New System.Drawing.Size(250, 20)
		Me.Chk_削除確認.TabIndex = 9
		Me.Chk_削除確認.Text = "削除 [0] の前に確認する"
		'
		'Cmd_OK
		'
		Me.Cmd_OK.Location = New System.Drawing.Point(222, 264)
		Me.Cmd_OK.Name = "Cmd_OK"
		Me.Cmd_OK.Size = New System.Drawing.Size(75, 23)
		Me.Cmd_OK.TabIndex = 10
		Me.Cmd_OK.Text = "OK"
		'
		'Cmd_キャンセル
		'
		Me.Cmd_キャンセル.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cmd_キャンセル.Location = New System.Drawing.Point(303, 264)
		Me.Cmd_キャンセル.Name = "Cmd_キャンセル"
		Me.Cmd_キャンセル.Size = New System.Drawing.Size(75, 23)
		Me.Cmd_キャンセル.TabIndex = 11
		Me.Cmd_キャンセル.Text = "キャンセル"
		'
		'Frm_ファイル移動の設定
		'
		Me.AcceptButton = Me.Cmd_OK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cmd_キャンセル
		Me.ClientSize = New System.Drawing.Size(390, 299)
		Me.Controls.Add(Me.Lbl_移動先1)
		Me.Controls.Add(Me.Txt_移動先1)
		Me.Controls.Add(Me.Lbl_移動先2)
		Me.Controls.Add(Me.Txt_移動先2)
		Me.Controls.Add(Me.Lbl_移動先3)
		Me.Controls.Add(Me.Txt_移動先3)
		Me.Controls.Add(Me.Lbl_移動先4)
		Me.Controls.Add(Me.Txt_移動先4)
		Me.Controls.Add(Me.Lbl_移動先5)
		Me.Controls.Add(Me.Txt_移動先5)
		Me.Controls.Add(Me.Lbl_移動先6)
		Me.Controls.Add(Me.Txt_移動先6)
		Me.Controls.Add(Me.Lbl_移動先7)
		Me.Controls.Add(Me.Txt_移動先7)
		Me.Controls.Add(Me.Lbl_移動先8)
		Me.Controls.Add(Me.Txt_移動先8)
		Me.Controls.Add(Me.Lbl_移動先9)
		Me.Controls.Add(Me.Txt_移動先9)
		Me.Controls.Add(Me.Chk_削除確認)
		Me.Controls.Add(Me.Cmd_OK)
		Me.Controls.Add(Me.Cmd_キャンセル)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Frm_ファイル移動の設定"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ファイル移動の設定"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
