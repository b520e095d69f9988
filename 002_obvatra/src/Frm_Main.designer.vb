<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog1Color As System.Windows.Forms.ColorDialog
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタは使用しないでください。

	Public WithEvents Txt_最大枚数 As System.Windows.Forms.TextBox
	Public WithEvents Txt_File As System.Windows.Forms.TextBox
	Public WithEvents Txt_終了日時 As System.Windows.Forms.TextBox
	Public WithEvents Txt_開始日時 As System.Windows.Forms.TextBox
	Public WithEvents Txt_終了サイズ As System.Windows.Forms.TextBox
	Public WithEvents Txt_開始サイズ As System.Windows.Forms.TextBox
	Public WithEvents Chk_dib As System.Windows.Forms.CheckBox
	Public WithEvents Chk_bmp As System.Windows.Forms.CheckBox
	Public WithEvents Chk_gif As System.Windows.Forms.CheckBox
	Public WithEvents Chk_jpg As System.Windows.Forms.CheckBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Chk_再帰検索 As System.Windows.Forms.CheckBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Lbl_F As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Chk_超高速 As System.Windows.Forms.CheckBox
	Public WithEvents Chk_全画面表示 As System.Windows.Forms.CheckBox
	Public WithEvents Txt_拡大倍率Max As System.Windows.Forms.TextBox
	Public WithEvents Chk_縮小 As System.Windows.Forms.CheckBox
	Public WithEvents Chk_拡大 As System.Windows.Forms.CheckBox
	Public WithEvents Chk_ランダム As System.Windows.Forms.CheckBox
	Public WithEvents Chk_情報表示 As System.Windows.Forms.CheckBox
	Public WithEvents Chk_フォルダごと As System.Windows.Forms.CheckBox
	Public WithEvents opt降順 As System.Windows.Forms.RadioButton
	Public WithEvents opt昇順 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents opt撮影日時 As System.Windows.Forms.RadioButton
	Public WithEvents opt更新日時 As System.Windows.Forms.RadioButton
	Public WithEvents optサイズ As System.Windows.Forms.RadioButton
	Public WithEvents optファイル名 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Chk_ループ As System.Windows.Forms.CheckBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Lbl_COLOR2 As System.Windows.Forms.Label
	Public WithEvents Lbl_COLOR As System.Windows.Forms.Label
	Public WithEvents Lbl_切り替え時間 As System.Windows.Forms.Label
	Public WithEvents Lbl_S As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Menu_設定ファイルを開く As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_設定の保存 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_Line As System.Windows.Forms.ToolStripSeparator
	Public WithEvents Menu_終了 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_ファイル As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_初期値に戻す As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_編集 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_ファイル移動の設定 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_ツール As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_HomePage As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_Line3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents Menu_バージョン情報 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Menu_ヘルプ As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Txt_最大枚数 = New System.Windows.Forms.TextBox
		Me.Txt_File = New System.Windows.Forms.TextBox
		Me.Txt_終了日時 = New System.Windows.Forms.TextBox
		Me.Txt_開始日時 = New System.Windows.Forms.TextBox
		Me.Txt_終了サイズ = New System.Windows.Forms.TextBox
		Me.Txt_開始サイズ = New System.Windows.Forms.TextBox
		Me.Chk_dib = New System.Windows.Forms.CheckBox
		Me.Chk_bmp = New System.Windows.Forms.CheckBox
		Me.Chk_gif = New System.Windows.Forms.CheckBox
		Me.Chk_jpg = New System.Windows.Forms.CheckBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Chk_再帰検索 = New System.Windows.Forms.CheckBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Lbl_F = New System.Windows.Forms.Label
		Me.Chk_超高速 = New System.Windows.Forms.CheckBox
		Me.Chk_全画面表示 = New System.Windows.Forms.CheckBox
		Me.Txt_拡大倍率Max = New System.Windows.Forms.TextBox
		Me.Chk_縮小 = New System.Windows.Forms.CheckBox
		Me.Chk_拡大 = New System.Windows.Forms.CheckBox
		Me.Chk_ランダム = New System.Windows.Forms.CheckBox
		Me.Chk_情報表示 = New System.Windows.Forms.CheckBox
		Me.Chk_フォルダごと = New System.Windows.Forms.CheckBox
		Me.opt降順 = New System.Windows.Forms.RadioButton
		Me.opt昇順 = New System.Windows.Forms.RadioButton
		Me.opt撮影日時 = New System.Windows.Forms.RadioButton
		Me.opt更新日時 = New System.Windows.Forms.RadioButton
		Me.optサイズ = New System.Windows.Forms.RadioButton
		Me.optファイル名 = New System.Windows.Forms.RadioButton
		Me.Chk_ループ = New System.Windows.Forms.CheckBox
		Me.Lbl_COLOR = New System.Windows.Forms.Label
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
		Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.TrackBar1 = New System.Windows.Forms.TrackBar
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Lbl_COLOR2 = New System.Windows.Forms.Label
		Me.Lbl_切り替え時間 = New System.Windows.Forms.Label
		Me.Lbl_S = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.Menu_ファイル = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_設定ファイルを開く = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_設定の保存 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Line = New System.Windows.Forms.ToolStripSeparator
		Me.Menu_終了 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_編集 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_初期値に戻す = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_ツール = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_ファイル移動の設定 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_ヘルプ = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_HomePage = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Line3 = New System.Windows.Forms.ToolStripSeparator
		Me.Menu_バージョン情報 = New System.Windows.Forms.ToolStripMenuItem
		Me.Frame6.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Txt_最大枚数
		'
		Me.Txt_最大枚数.AcceptsReturn = True
		Me.Txt_最大枚数.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_最大枚数.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_最大枚数.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_最大枚数.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_最大枚数.Location = New System.Drawing.Point(109, 104)
		Me.Txt_最大枚数.MaxLength = 0
		Me.Txt_最大枚数.Name = "Txt_最大枚数"
		Me.Txt_最大枚数.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_最大枚数.Size = New System.Drawing.Size(131, 19)
		Me.Txt_最大枚数.TabIndex = 22
		Me.Txt_最大枚数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Txt_最大枚数, "画像ファイルの最大数を指定してください。（MAX：9999）指定枚数の画像ファイルが検索された時点で、スライドショーが開始されます。")
		'
		'Txt_File
		'
		Me.Txt_File.AcceptsReturn = True
		Me.Txt_File.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_File.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_File.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_File.Location = New System.Drawing.Point(109, 44)
		Me.Txt_File.MaxLength = 0
		Me.Txt_File.Name = "Txt_File"
		Me.Txt_File.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_File.Size = New System.Drawing.Size(335, 19)
		Me.Txt_File.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me.Txt_File, "画像ファイルの名前を指定してください。「*」や「?」を使った指定が可能です。「*.*」を指定すると、全ファイルが対象になります。")
		'
		'Txt_終了日時
		'
		Me.Txt_終了日時.AcceptsReturn = True
		Me.Txt_終了日時.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_終了日時.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_終了日時.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_終了日時.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_終了日時.Location = New System.Drawing.Point(313, 84)
		Me.Txt_終了日時.MaxLength = 0
		Me.Txt_終了日時.Name = "Txt_終了日時"
		Me.Txt_終了日時.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_終了日時.Size = New System.Drawing.Size(131, 19)
		Me.Txt_終了日時.TabIndex = 20
		Me.ToolTip1.SetToolTip(Me.Txt_終了日時, "画像ファイルの更新日時の最大値を指定してください。（例：2004/10/29 15:30:00）指定がない場合は空欄にしてください。")
		'
		'Txt_開始日時
		'
		Me.Txt_開始日時.AcceptsReturn = True
		Me.Txt_開始日時.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_開始日時.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_開始日時.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_開始日時.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_開始日時.Location = New System.Drawing.Point(109, 84)
		Me.Txt_開始日時.MaxLength = 0
		Me.Txt_開始日時.Name = "Txt_開始日時"
		Me.Txt_開始日時.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_開始日時.Size = New System.Drawing.Size(131, 19)
		Me.Txt_開始日時.TabIndex = 18
		Me.ToolTip1.SetToolTip(Me.Txt_開始日時, "画像ファイルの更新日時の最小値を指定してください。（例：2004/10/29 15:30:00）指定がない場合は空欄にしてください。")
		'
		'Txt_終了サイズ
		'
		Me.Txt_終了サイズ.AcceptsReturn = True
		Me.Txt_終了サイズ.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_終了サイズ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_終了サイズ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_終了サイズ.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_終了サイズ.Location = New System.Drawing.Point(313, 64)
		Me.Txt_終了サイズ.MaxLength = 0
		Me.Txt_終了サイズ.Name = "Txt_終了サイズ"
		Me.Txt_終了サイズ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_終了サイズ.Size = New System.Drawing.Size(131, 19)
		Me.Txt_終了サイズ.TabIndex = 15
		Me.Txt_終了サイズ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Txt_終了サイズ, "画像ファイルのサイズの最大値を指定してください。（キロバイト単位）指定がない場合は空欄にしてください。")
		'
		'Txt_開始サイズ
		'
		Me.Txt_開始サイズ.AcceptsReturn = True
		Me.Txt_開始サイズ.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_開始サイズ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_開始サイズ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_開始サイズ.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_開始サイズ.Location = New System.Drawing.Point(109, 64)
		Me.Txt_開始サイズ.MaxLength = 0
		Me.Txt_開始サイズ.Name = "Txt_開始サイズ"
		Me.Txt_開始サイズ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_開始サイズ.Size = New System.Drawing.Size(131, 19)
		Me.Txt_開始サイズ.TabIndex = 12
		Me.Txt_開始サイズ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Txt_開始サイズ, "画像ファイルのサイズの最小値を指定してください。（キロバイト単位）指定がない場合は空欄にしてください。")
		'
		'Chk_dib
		'
		Me.Chk_dib.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_dib.Checked = True
		Me.Chk_dib.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_dib.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_dib.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_dib.Location = New System.Drawing.Point(344, 20)
		Me.Chk_dib.Name = "Chk_dib"
		Me.Chk_dib.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_dib.Size = New System.Drawing.Size(103, 17)
		Me.Chk_dib.TabIndex = 8
		Me.Chk_dib.Text = "*.dib(&D)"
		Me.ToolTip1.SetToolTip(Me.Chk_dib, "画像ファイルの種類を選択してください。")
		Me.Chk_dib.UseVisualStyleBackColor = False
		'
		'Chk_bmp
		'
		Me.Chk_bmp.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_bmp.Checked = True
		Me.Chk_bmp.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_bmp.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_bmp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_bmp.Location = New System.Drawing.Point(240, 20)
		Me.Chk_bmp.Name = "Chk_bmp"
		Me.Chk_bmp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_bmp.Size = New System.Drawing.Size(103, 17)
		Me.Chk_bmp.TabIndex = 7
		Me.Chk_bmp.Text = "*.bmp(&B)"
		Me.ToolTip1.SetToolTip(Me.Chk_bmp, "画像ファイルの種類を選択してください。")
		Me.Chk_bmp.UseVisualStyleBackColor = False
		'
		'Chk_gif
		'
		Me.Chk_gif.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_gif.Checked = True
		Me.Chk_gif.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_gif.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_gif.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_gif.Location = New System.Drawing.Point(136, 20)
		Me.Chk_gif.Name = "Chk_gif"
		Me.Chk_gif.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_gif.Size = New System.Drawing.Size(103, 17)
		Me.Chk_gif.TabIndex = 6
		Me.Chk_gif.Text = "*gif(&G)"
		Me.ToolTip1.SetToolTip(Me.Chk_gif, "画像ファイルの種類を選択してください。")
		Me.Chk_gif.UseVisualStyleBackColor = False
		'
		'Chk_jpg
		'
		Me.Chk_jpg.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_jpg.Checked = True
		Me.Chk_jpg.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_jpg.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_jpg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_jpg.Location = New System.Drawing.Point(20, 20)
		Me.Chk_jpg.Name = "Chk_jpg"
		Me.Chk_jpg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_jpg.Size = New System.Drawing.Size(121, 17)
		Me.Chk_jpg.TabIndex = 5
		Me.Chk_jpg.Text = "*.jpg (*.jpeg)(&J)"
		Me.ToolTip1.SetToolTip(Me.Chk_jpg, "画像ファイルの種類を選択してください。")
		Me.Chk_jpg.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(550, 454)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(83, 57)
		Me.Command2.TabIndex = 45
		Me.Command2.Text = "スライドショー開始(&A)"
		Me.ToolTip1.SetToolTip(Me.Command2, "クリックすると、設定された条件でスライドショーが開始されます。")
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Chk_再帰検索
		'
		Me.Chk_再帰検索.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_再帰検索.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_再帰検索.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_再帰検索.Location = New System.Drawing.Point(126, 54)
		Me.Chk_再帰検索.Name = "Chk_再帰検索"
		Me.Chk_再帰検索.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_再帰検索.Size = New System.Drawing.Size(175, 17)
		Me.Chk_再帰検索.TabIndex = 3
		Me.Chk_再帰検索.Text = "サブフォルダ内も検索する(&U)"
		Me.ToolTip1.SetToolTip(Me.Chk_再帰検索, "チェックをつけると、サブフォルダの中の画像ファイルもスライドショー表示されます。")
		Me.Chk_再帰検索.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(8, 22)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(109, 25)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "フォルダ選択(&R)"
		Me.ToolTip1.SetToolTip(Me.Command1, "スライドショー表示する画像ファイルが入っているフォルダを指定してください。")
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Lbl_F
		'
		Me.Lbl_F.BackColor = System.Drawing.SystemColors.Control
		Me.Lbl_F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Lbl_F.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl_F.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lbl_F.Location = New System.Drawing.Point(126, 18)
		Me.Lbl_F.Name = "Lbl_F"
		Me.Lbl_F.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl_F.Size = New System.Drawing.Size(501, 31)
		Me.Lbl_F.TabIndex = 2
		Me.Lbl_F.Text = "Lbl_F"
		Me.ToolTip1.SetToolTip(Me.Lbl_F, "上の「フォルダ選択」ボタンを押して、スライドショー表示する画像ファイルが入っているフォ" & _
				"ルダを指定してください。")
		'
		'Chk_超高速
		'
		Me.Chk_超高速.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_超高速.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_超高速.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_超高速.Location = New System.Drawing.Point(462, 138)
		Me.Chk_超高速.Name = "Chk_超高速"
		Me.Chk_超高速.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_超高速.Size = New System.Drawing.Size(77, 17)
		Me.Chk_超高速.TabIndex = 36
		Me.Chk_超高速.Text = "超高速(&Y)"
		Me.ToolTip1.SetToolTip(Me.Chk_超高速, "チェックすると可能な限り高速にスライドショーします。")
		Me.Chk_超高速.UseVisualStyleBackColor = False
		'
		'Chk_全画面表示
		'
		Me.Chk_全画面表示.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_全画面表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_全画面表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_全画面表示.Location = New System.Drawing.Point(18, 230)
		Me.Chk_全画面表示.Name = "Chk_全画面表示"
		Me.Chk_全画面表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_全画面表示.Size = New System.Drawing.Size(167, 17)
		Me.Chk_全画面表示.TabIndex = 38
		Me.Chk_全画面表示.Text = "全画面表示(&Z)"
		Me.ToolTip1.SetToolTip(Me.Chk_全画面表示, "チェックをすると、スライドショーが画面いっぱいに表示されます。")
		Me.Chk_全画面表示.UseVisualStyleBackColor = False
		'
		'Txt_拡大倍率Max
		'
		Me.Txt_拡大倍率Max.AcceptsReturn = True
		Me.Txt_拡大倍率Max.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_拡大倍率Max.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_拡大倍率Max.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_拡大倍率Max.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Txt_拡大倍率Max.Location = New System.Drawing.Point(226, 230)
		Me.Txt_拡大倍率Max.MaxLength = 0
		Me.Txt_拡大倍率Max.Name = "Txt_拡大倍率Max"
		Me.Txt_拡大倍率Max.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_拡大倍率Max.Size = New System.Drawing.Size(35, 19)
		Me.Txt_拡大倍率Max.TabIndex = 42
		Me.Txt_拡大倍率Max.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.Txt_拡大倍率Max, "最大の拡大倍率を指定します。これ以上は拡大されないので、拡大時に画像が悪くなるのを防げ" & _
				"ます。")
		'
		'Chk_縮小
		'
		Me.Chk_縮小.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_縮小.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_縮小.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_縮小.Location = New System.Drawing.Point(200, 182)
		Me.Chk_縮小.Name = "Chk_縮小"
		Me.Chk_縮小.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_縮小.Size = New System.Drawing.Size(211, 17)
		Me.Chk_縮小.TabIndex = 39
		Me.Chk_縮小.Text = "画面より大きい画像は縮小する(&K)"
		Me.ToolTip1.SetToolTip(Me.Chk_縮小, "チェックをすると、大きい画像は画面内に表示できる大きさに縮小します。")
		Me.Chk_縮小.UseVisualStyleBackColor = False
		'
		'Chk_拡大
		'
		Me.Chk_拡大.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_拡大.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_拡大.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_拡大.Location = New System.Drawing.Point(200, 206)
		Me.Chk_拡大.Name = "Chk_拡大"
		Me.Chk_拡大.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_拡大.Size = New System.Drawing.Size(211, 17)
		Me.Chk_拡大.TabIndex = 40
		Me.Chk_拡大.Text = "画面より小さい画像は拡大する(&C)"
		Me.ToolTip1.SetToolTip(Me.Chk_拡大, "チェックをすると、小さい画像は画面の大きさに合わせて拡大します。")
		Me.Chk_拡大.UseVisualStyleBackColor = False
		'
		'Chk_ランダム
		'
		Me.Chk_ランダム.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_ランダム.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_ランダム.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_ランダム.Location = New System.Drawing.Point(20, 20)
		Me.Chk_ランダム.Name = "Chk_ランダム"
		Me.Chk_ランダム.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_ランダム.Size = New System.Drawing.Size(117, 17)
		Me.Chk_ランダム.TabIndex = 24
		Me.Chk_ランダム.Text = "ランダム表示(&M)"
		Me.ToolTip1.SetToolTip(Me.Chk_ランダム, "チェックをすると、画像ファイルをランダムな順番で表示します。")
		Me.Chk_ランダム.UseVisualStyleBackColor = False
		'
		'Chk_情報表示
		'
		Me.Chk_情報表示.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_情報表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_情報表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_情報表示.Location = New System.Drawing.Point(18, 206)
		Me.Chk_情報表示.Name = "Chk_情報表示"
		Me.Chk_情報表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_情報表示.Size = New System.Drawing.Size(167, 17)
		Me.Chk_情報表示.TabIndex = 37
		Me.Chk_情報表示.Text = "ファイル情報を表示する(&I)"
		Me.ToolTip1.SetToolTip(Me.Chk_情報表示, "チェックをすると、ファイル名などの情報がスライドショー画面で表示されます。")
		Me.Chk_情報表示.UseVisualStyleBackColor = False
		'
		'Chk_フォルダごと
		'
		Me.Chk_フォルダごと.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_フォルダごと.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_フォルダごと.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_フォルダごと.Location = New System.Drawing.Point(8, 80)
		Me.Chk_フォルダごと.Name = "Chk_フォルダごと"
		Me.Chk_フォルダごと.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_フォルダごと.Size = New System.Drawing.Size(173, 17)
		Me.Chk_フォルダごと.TabIndex = 46
		Me.Chk_フォルダごと.Text = "サブフォルダごとで並び替え"
		Me.ToolTip1.SetToolTip(Me.Chk_フォルダごと, "チェックすると、サブフォルダ単位で並べ替えを行います。チェックがない場合は、検索さ" & _
				"れた全画像ファイルで並べ替えを行います。")
		Me.Chk_フォルダごと.UseVisualStyleBackColor = False
		'
		'opt降順
		'
		Me.opt降順.BackColor = System.Drawing.SystemColors.Control
		Me.opt降順.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt降順.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt降順.Location = New System.Drawing.Point(8, 40)
		Me.opt降順.Name = "opt降順"
		Me.opt降順.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt降順.Size = New System.Drawing.Size(165, 17)
		Me.opt降順.TabIndex = 31
		Me.opt降順.TabStop = True
		Me.opt降順.Text = "降順"
		Me.ToolTip1.SetToolTip(Me.opt降順, "画像ファイルを並べ替える順番を選択してください。")
		Me.opt降順.UseVisualStyleBackColor = False
		'
		'opt昇順
		'
		Me.opt昇順.BackColor = System.Drawing.SystemColors.Control
		Me.opt昇順.Checked = True
		Me.opt昇順.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt昇順.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt昇順.Location = New System.Drawing.Point(8, 16)
		Me.opt昇順.Name = "opt昇順"
		Me.opt昇順.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt昇順.Size = New System.Drawing.Size(165, 17)
		Me.opt昇順.TabIndex = 30
		Me.opt昇順.TabStop = True
		Me.opt昇順.Text = "昇順"
		Me.ToolTip1.SetToolTip(Me.opt昇順, "画像ファイルを並べ替える順番を選択してください。")
		Me.opt昇順.UseVisualStyleBackColor = False
		'
		'opt撮影日時
		'
		Me.opt撮影日時.BackColor = System.Drawing.SystemColors.Control
		Me.opt撮影日時.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt撮影日時.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt撮影日時.Location = New System.Drawing.Point(8, 88)
		Me.opt撮影日時.Name = "opt撮影日時"
		Me.opt撮影日時.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt撮影日時.Size = New System.Drawing.Size(221, 17)
		Me.opt撮影日時.TabIndex = 47
		Me.opt撮影日時.TabStop = True
		Me.opt撮影日時.Text = "撮影日時（デジカメ画像などで有効）"
		Me.ToolTip1.SetToolTip(Me.opt撮影日時, "画像ファイルを規則的な順番に並べて表示する場合は、何の順番に並べるかを選択してくだ" & _
				"さい。")
		Me.opt撮影日時.UseVisualStyleBackColor = False
		'
		'opt更新日時
		'
		Me.opt更新日時.BackColor = System.Drawing.SystemColors.Control
		Me.opt更新日時.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt更新日時.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt更新日時.Location = New System.Drawing.Point(8, 64)
		Me.opt更新日時.Name = "opt更新日時"
		Me.opt更新日時.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt更新日時.Size = New System.Drawing.Size(165, 17)
		Me.opt更新日時.TabIndex = 28
		Me.opt更新日時.TabStop = True
		Me.opt更新日時.Text = "更新日時"
		Me.ToolTip1.SetToolTip(Me.opt更新日時, "画像ファイルを規則的な順番に並べて表示する場合は、何の順番に並べるかを選択してくだ" & _
				"さい。")
		Me.opt更新日時.UseVisualStyleBackColor = False
		'
		'optサイズ
		'
		Me.optサイズ.BackColor = System.Drawing.SystemColors.Control
		Me.optサイズ.Cursor = System.Windows.Forms.Cursors.Default
		Me.optサイズ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optサイズ.Location = New System.Drawing.Point(8, 40)
		Me.optサイズ.Name = "optサイズ"
		Me.optサイズ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optサイズ.Size = New System.Drawing.Size(165, 17)
		Me.optサイズ.TabIndex = 27
		Me.optサイズ.TabStop = True
		Me.optサイズ.Text = "サイズ"
		Me.ToolTip1.SetToolTip(Me.optサイズ, "画像ファイルを規則的な順番に並べて表示する場合は、何の順番に並べるかを選択してくだ" & _
				"さい。")
		Me.optサイズ.UseVisualStyleBackColor = False
		'
		'optファイル名
		'
		Me.optファイル名.BackColor = System.Drawing.SystemColors.Control
		Me.optファイル名.Checked = True
		Me.optファイル名.Cursor = System.Windows.Forms.Cursors.Default
		Me.optファイル名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optファイル名.Location = New System.Drawing.Point(8, 16)
		Me.optファイル名.Name = "optファイル名"
		Me.optファイル名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optファイル名.Size = New System.Drawing.Size(165, 17)
		Me.optファイル名.TabIndex = 26
		Me.optファイル名.TabStop = True
		Me.optファイル名.Text = "ファイル名"
		Me.ToolTip1.SetToolTip(Me.optファイル名, "画像ファイルを規則的な順番に並べて表示する場合は、何の順番に並べるかを選択してくだ" & _
				"さい。")
		Me.optファイル名.UseVisualStyleBackColor = False
		'
		'Chk_ループ
		'
		Me.Chk_ループ.BackColor = System.Drawing.SystemColors.Control
		Me.Chk_ループ.Cursor = System.Windows.Forms.Cursors.Default
		Me.Chk_ループ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Chk_ループ.Location = New System.Drawing.Point(18, 182)
		Me.Chk_ループ.Name = "Chk_ループ"
		Me.Chk_ループ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Chk_ループ.Size = New System.Drawing.Size(167, 17)
		Me.Chk_ループ.TabIndex = 36
		Me.Chk_ループ.Text = "繰り返し表示する(&P)"
		Me.ToolTip1.SetToolTip(Me.Chk_ループ, "チェックをすると、全ファイルを表示した後、再び最初からスライドショー表示が開始され" & _
				"ます。")
		Me.Chk_ループ.UseVisualStyleBackColor = False
		'
		'Lbl_COLOR
		'
		Me.Lbl_COLOR.BackColor = System.Drawing.Color.White
		Me.Lbl_COLOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl_COLOR.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl_COLOR.ForeColor = System.Drawing.Color.Black
		Me.Lbl_COLOR.Location = New System.Drawing.Point(424, 236)
		Me.Lbl_COLOR.Name = "Lbl_COLOR"
		Me.Lbl_COLOR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl_COLOR.Size = New System.Drawing.Size(77, 41)
		Me.Lbl_COLOR.TabIndex = 44
		Me.Lbl_COLOR.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Lbl_COLOR, "スライドショー画面での背景色を設定してください。変更するには、ココをクリックしてく" & _
				"ださい。")
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Txt_最大枚数)
		Me.Frame6.Controls.Add(Me.Txt_File)
		Me.Frame6.Controls.Add(Me.Txt_終了日時)
		Me.Frame6.Controls.Add(Me.Txt_開始日時)
		Me.Frame6.Controls.Add(Me.Txt_終了サイズ)
		Me.Frame6.Controls.Add(Me.Txt_開始サイズ)
		Me.Frame6.Controls.Add(Me.Chk_dib)
		Me.Frame6.Controls.Add(Me.Chk_bmp)
		Me.Frame6.Controls.Add(Me.Chk_gif)
		Me.Frame6.Controls.Add(Me.Chk_jpg)
		Me.Frame6.Controls.Add(Me.Label10)
		Me.Frame6.Controls.Add(Me.Label9)
		Me.Frame6.Controls.Add(Me.Label7)
		Me.Frame6.Controls.Add(Me.Label6)
		Me.Frame6.Controls.Add(Me.Label5)
		Me.Frame6.Controls.Add(Me.Label4)
		Me.Frame6.Controls.Add(Me.Label3)
		Me.Frame6.Controls.Add(Me.Label1)
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(8, 109)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(637, 133)
		Me.Frame6.TabIndex = 4
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "検索する条件"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(12, 108)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(90, 17)
		Me.Label10.TabIndex = 21
		Me.Label10.Text = "最大枚数(&W)"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(12, 48)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(90, 17)
		Me.Label9.TabIndex = 9
		Me.Label9.Text = "ファイル名(&N)"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(243, 68)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(21, 17)
		Me.Label7.TabIndex = 13
		Me.Label7.Text = "KB"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(275, 88)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(21, 17)
		Me.Label6.TabIndex = 19
		Me.Label6.Text = "～"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(12, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(88, 17)
		Me.Label5.TabIndex = 17
		Me.Label5.Text = "更新日時(&V)"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(447, 68)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(21, 17)
		Me.Label4.TabIndex = 16
		Me.Label4.Text = "KB"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(275, 68)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(17, 17)
		Me.Label3.TabIndex = 14
		Me.Label3.Text = "～"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 68)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(82, 17)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "サイズ(&S)"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Chk_再帰検索)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me.Lbl_F)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 27)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(637, 79)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "画像ファイルを検索するフォルダ"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.TrackBar1)
		Me.Frame3.Controls.Add(Me.Chk_超高速)
		Me.Frame3.Controls.Add(Me.Chk_全画面表示)
		Me.Frame3.Controls.Add(Me.Txt_拡大倍率Max)
		Me.Frame3.Controls.Add(Me.Chk_縮小)
		Me.Frame3.Controls.Add(Me.Chk_拡大)
		Me.Frame3.Controls.Add(Me.Chk_ランダム)
		Me.Frame3.Controls.Add(Me.Chk_情報表示)
		Me.Frame3.Controls.Add(Me.Frame5)
		Me.Frame3.Controls.Add(Me.Frame4)
		Me.Frame3.Controls.Add(Me.Chk_ループ)
		Me.Frame3.Controls.Add(Me.Label11)
		Me.Frame3.Controls.Add(Me.Lbl_COLOR2)
		Me.Frame3.Controls.Add(Me.Lbl_COLOR)
		Me.Frame3.Controls.Add(Me.Lbl_切り替え時間)
		Me.Frame3.Controls.Add(Me.Lbl_S)
		Me.Frame3.Controls.Add(Me.Label2)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 248)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(637, 289)
		Me.Frame3.TabIndex = 23
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "表示の設定"
		'
		'TrackBar1
		'
		Me.TrackBar1.Location = New System.Drawing.Point(126, 131)
		Me.TrackBar1.Maximum = 30
		Me.TrackBar1.Name = "TrackBar1"
		Me.TrackBar1.Size = New System.Drawing.Size(210, 42)
		Me.TrackBar1.TabIndex = 36
		Me.ToolTip1.SetToolTip(Me.TrackBar1, "画像ファイルの切り替え時間を指定してください。（０秒～３０秒）０秒に設定すると、自動では" & _
				"切り替わりません。")
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.Chk_フォルダごと)
		Me.Frame5.Controls.Add(Me.opt降順)
		Me.Frame5.Controls.Add(Me.opt昇順)
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(396, 18)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(205, 109)
		Me.Frame5.TabIndex = 29
		Me.Frame5.TabStop = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.opt撮影日時)
		Me.Frame4.Controls.Add(Me.opt更新日時)
		Me.Frame4.Controls.Add(Me.optサイズ)
		Me.Frame4.Controls.Add(Me.optファイル名)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(164, 18)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(233, 109)
		Me.Frame4.TabIndex = 25
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "並べ替え(&O)"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(266, 232)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(149, 17)
		Me.Label11.TabIndex = 41
		Me.Label11.Text = "倍以上には拡大しない(&H)"
		'
		'Lbl_COLOR2
		'
		Me.Lbl_COLOR2.BackColor = System.Drawing.SystemColors.Window
		Me.Lbl_COLOR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl_COLOR2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl_COLOR2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl_COLOR2.Location = New System.Drawing.Point(424, 236)
		Me.Lbl_COLOR2.Name = "Lbl_COLOR2"
		Me.Lbl_COLOR2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl_COLOR2.Size = New System.Drawing.Size(41, 13)
		Me.Lbl_COLOR2.TabIndex = 43
		Me.Lbl_COLOR2.Text = "背景色"
		'
		'Lbl_切り替え時間
		'
		Me.Lbl_切り替え時間.BackColor = System.Drawing.SystemColors.Control
		Me.Lbl_切り替え時間.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl_切り替え時間.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lbl_切り替え時間.Location = New System.Drawing.Point(24, 138)
		Me.Lbl_切り替え時間.Name = "Lbl_切り替え時間"
		Me.Lbl_切り替え時間.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl_切り替え時間.Size = New System.Drawing.Size(89, 21)
		Me.Lbl_切り替え時間.TabIndex = 32
		Me.Lbl_切り替え時間.Text = "切り替え時間(&K)"
		'
		'Lbl_S
		'
		Me.Lbl_S.BackColor = System.Drawing.SystemColors.Control
		Me.Lbl_S.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Lbl_S.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl_S.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lbl_S.Location = New System.Drawing.Point(342, 138)
		Me.Lbl_S.Name = "Lbl_S"
		Me.Lbl_S.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl_S.Size = New System.Drawing.Size(69, 17)
		Me.Lbl_S.TabIndex = 34
		Me.Lbl_S.Text = "Lbl_S"
		Me.Lbl_S.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(418, 142)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(21, 17)
		Me.Label2.TabIndex = 35
		Me.Label2.Text = "秒"
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ファイル, Me.Menu_編集, Me.Menu_ツール, Me.Menu_ヘルプ})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(653, 24)
		Me.MainMenu1.TabIndex = 46
		'
		'Menu_ファイル
		'
		Me.Menu_ファイル.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_設定ファイルを開く, Me.Menu_設定の保存, Me.Menu_Line, Me.Menu_終了})
		Me.Menu_ファイル.Name = "Menu_ファイル"
		Me.Menu_ファイル.Size = New System.Drawing.Size(66, 20)
		Me.Menu_ファイル.Text = "ファイル(&F)"
		'
		'Menu_設定ファイルを開く
		'
		Me.Menu_設定ファイルを開く.Name = "Menu_設定ファイルを開く"
		Me.Menu_設定ファイルを開く.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.Menu_設定ファイルを開く.Size = New System.Drawing.Size(209, 22)
		Me.Menu_設定ファイルを開く.Text = "設定ファイルを開く(&O)"
		'
		'Menu_設定の保存
		'
		Me.Menu_設定の保存.Name = "Menu_設定の保存"
		Me.Menu_設定の保存.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.Menu_設定の保存.Size = New System.Drawing.Size(209, 22)
		Me.Menu_設定の保存.Text = "設定の保存(&S)"
		'
		'Menu_Line
		'
		Me.Menu_Line.Name = "Menu_Line"
		Me.Menu_Line.Size = New System.Drawing.Size(206, 6)
		'
		'Menu_終了
		'
		Me.Menu_終了.Name = "Menu_終了"
		Me.Menu_終了.Size = New System.Drawing.Size(209, 22)
		Me.Menu_終了.Text = "終了(&X)"
		'
		'Menu_編集
		'
		Me.Menu_編集.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_初期値に戻す})
		Me.Menu_編集.Name = "Menu_編集"
		Me.Menu_編集.Size = New System.Drawing.Size(56, 20)
		Me.Menu_編集.Text = "編集(&E)"
		'
		'Menu_初期値に戻す
		'
		Me.Menu_初期値に戻す.Name = "Menu_初期値に戻す"
		Me.Menu_初期値に戻す.Size = New System.Drawing.Size(152, 22)
		Me.Menu_初期値に戻す.Text = "初期値に戻す(&Z)"
		'
		'Menu_ツール
		'
		Me.Menu_ツール.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ファイル移動の設定})
		Me.Menu_ツール.Name = "Menu_ツール"
		Me.Menu_ツール.Size = New System.Drawing.Size(61, 20)
		Me.Menu_ツール.Text = "ツール(&T)"
		'
		'Menu_ファイル移動の設定
		'
		Me.Menu_ファイル移動の設定.Name = "Menu_ファイル移動の設定"
		Me.Menu_ファイル移動の設定.Size = New System.Drawing.Size(179, 22)
		Me.Menu_ファイル移動の設定.Text = "ファイル移動の設定(&M)"
		'
		'Menu_ヘルプ
		'
		Me.Menu_ヘルプ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_HomePage, Me.Menu_Line3, Me.Menu_バージョン情報})
		Me.Menu_ヘルプ.Name = "Menu_ヘルプ"
		Me.Menu_ヘルプ.Size = New System.Drawing.Size(62, 20)
		Me.Menu_ヘルプ.Text = "ヘルプ(&H)"
		'
		'Menu_HomePage
		'
		Me.Menu_HomePage.Name = "Menu_HomePage"
		Me.Menu_HomePage.Size = New System.Drawing.Size(216, 22)
		Me.Menu_HomePage.Text = "作者（SOLRITOR）のホームページへ"
		'
		'Menu_Line3
		'
		Me.Menu_Line3.Name = "Menu_Line3"
		Me.Menu_Line3.Size = New System.Drawing.Size(213, 6)
		'
		'Menu_バージョン情報
		'
		Me.Menu_バージョン情報.Name = "Menu_バージョン情報"
		Me.Menu_バージョン情報.Size = New System.Drawing.Size(216, 22)
		Me.Menu_バージョン情報.Text = "バージョン情報(&A)"
		'
		'Frm_Main
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(653, 545)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 48)
		Me.MaximizeBox = False
		Me.Name = "Frm_Main"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "obvatra"
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame5.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
#End Region
End Class
