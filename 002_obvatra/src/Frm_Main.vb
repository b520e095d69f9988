''' <summary>
''' Main settings window for a slideshow: the user picks a folder, image types, a name mask, size
''' and date limits, sort order and display options, and starts the image search from here. On load
''' it resets every field with 項目初期化, checks the stored license key, then loads SS.INI from the
''' current directory through INI("R"), and closing the form writes the same file back through
''' INI("W"). Folder, Sec, Col, 最大画像枚数, bln削除確認, strファイル移動先 and 画像枚数 are values declared outside
''' this class that these methods fill or test. Check-box handlers keep dependent controls enabled
''' or disabled, and Leave handlers rewrite date and number boxes into one fixed format. Command2
''' validates the inputs, runs Frm_検索 modally, and then either hides this form and shows
''' Frm_スライドショー, or reports a cancel or no images, depending on the sign of 画像枚数.
''' </summary>
Friend Class Frm_Main
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' While random order is checked, the sort frames, sort options and per-folder option are
	''' greyed out. Their values are kept and are still written by INI("W").
	''' </summary>
	Private Sub CHK_ランダム_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_ランダム.CheckStateChanged
		If Chk_ランダム.CheckState = System.Windows.Forms.CheckState.Checked Then
			Frame4.Enabled = False
			Frame5.Enabled = False
			optファイル名.Enabled = False
			optサイズ.Enabled = False
			opt更新日時.Enabled = False
			opt昇順.Enabled = False
			opt降順.Enabled = False
			opt撮影日時.Enabled = False
			Chk_フォルダごと.Enabled = False
		Else
			Frame4.Enabled = True
			Frame5.Enabled = True
			optファイル名.Enabled = True
			optサイズ.Enabled = True
			opt更新日時.Enabled = True
			opt昇順.Enabled = True
			opt降順.Enabled = True
			opt撮影日時.Enabled = True
			Chk_フォルダごと.Enabled = True
		End If
	End Sub

	''' <summary>
	''' The maximum zoom box is editable only while enlarging is checked. Its text is kept either
	''' way.
	''' </summary>
	Private Sub Chk_拡大_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_拡大.CheckStateChanged
		If Chk_拡大.CheckState = System.Windows.Forms.CheckState.Checked Then
			Txt_拡大倍率Max.Enabled = True
		Else
			Txt_拡大倍率Max.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Checking this box disables the interval track bar and blanks the seconds label. Unchecking
	''' it re-enables both and calls TrackBar1_Change, which shows the current Sec again.
	''' </summary>
	Private Sub Chk_超高速_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_超高速.CheckStateChanged
		If Chk_超高速.CheckState = System.Windows.Forms.CheckState.Checked Then
			TrackBar1.Enabled = False
			Lbl_切り替え時間.Enabled = False
			Lbl_S.Text = ""
		Else
			TrackBar1.Enabled = True
			Lbl_切り替え時間.Enabled = True
			TrackBar1_Change()
		End If
	End Sub

	''' <summary>
	''' Folder is replaced only by a non-empty result from the browse dialog. The label is then
	''' resynced from Folder, so an empty result leaves both unchanged.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

		Dim objBrowseDlg As New Cls_BrowseFolder
		Dim strDir As String

		'フォルダ参照ダイアログの表示
		strDir = objBrowseDlg.BrowseDialog(Me, "フォルダを選択してください。", Lbl_F.Text)

		'ダイアログの結果（選択フォルダ）の取得
		If strDir <> "" Then
			Folder = strDir
		End If

		Lbl_F.Text = Folder
	End Sub

	''' <summary>
	''' The checks run in order, and each failure focuses the offending control and stops: no
	''' folder, then no image type, then a blank mask (defaulted to *.*), the image limit, and a
	''' blank zoom limit (defaulted to 10).
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		If Trim(Folder) = "" Then
			MsgBox("フォルダを選択してください", MsgBoxStyle.Exclamation)
			Command1.Focus()
			Exit Sub
		End If

		' The non-short-circuit And tests all four boxes, so the search is blocked only when every
		' type is unchecked.
		If Chk_jpg.CheckState <> System.Windows.Forms.CheckState.Checked And Chk_gif.CheckState <> System.Windows.Forms.CheckState.Checked And Chk_bmp.CheckState <> System.Windows.Forms.CheckState.Checked And Chk_dib.CheckState <> System.Windows.Forms.CheckState.Checked Then
			MsgBox("画像ファイルの種類を選択してください", MsgBoxStyle.Exclamation)
			Chk_jpg.Focus()
			Exit Sub
		End If

		If Trim(Txt_File.Text) = "" Then
			Txt_File.Text = "*.*"
		End If

		' Above 9999, the last row of Files, the count falls back to 9999 as the INI read does.
		If Trim(Txt_最大枚数.Text) = "" OrElse CDbl(Txt_最大枚数.Text) > 9999 Then
			最大画像枚数 = 9999
		Else
			最大画像枚数 = CShort(Txt_最大枚数.Text)
		End If

		If Trim(Txt_拡大倍率Max.Text) = "" Then
			Txt_拡大倍率Max.Text = "10"
		End If

		Frm_検索.ShowDialog()
		' A new instance for each search, so that its Activated (which starts the scan) is raised again.
		Frm_検索.Dispose()

		' 画像枚数 decides the outcome: a positive count hides this form and opens the slideshow
		' non-modally, a negative value means the search was cancelled, and zero means nothing
		' matched.
		If 画像枚数 > 0 Then
			Me.Visible = False
			Frm_スライドショー.Show()
		ElseIf 画像枚数 < 0 Then
			MsgBox("キャンセルされました", MsgBoxStyle.Information)
		Else
			MsgBox("画像ファイルがありません", MsgBoxStyle.Critical)
		End If
	End Sub

	Private Sub Frm_Main_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Me.Text = My.Application.Info.Title & "  Ver" & _
			My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

		' Defaults are set first so that every control and shared value has a state before the
		' license dialog and the INI read.
		Call 項目初期化()

		' The path is taken from the current directory, not the executable's folder. It is
		' computed once here, so any later change of the current directory does not move where
		' FormClosed writes.
		INIFile = CurDir() & "\SS.INI"

		Dim strKey As String
		strKey = Y_GetINIValue("LICENSE", "KEY", 255, INIFile)

		' The trimmed LICENSE/KEY value is compared with a fixed string. Only a match sets 登録済み,
		' and anything else opens the registration dialog modally before the settings are read.
		If Trim(strKey) = "YHUFVHR" Then
			登録済み = True
		Else
			登録済み = False
			Frm_登録.ShowDialog()
		End If

		' Reading last overrides the defaults from 項目初期化. Setting check states in INI("R") raises
		' their CheckStateChanged handlers, so the dependent controls follow the loaded values.
		INI("R", INIFile)

	End Sub

	Private Sub Frm_Main_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

		' Every setting, including window position and move destinations, is written back to the
		' startup INI file on close.
		INI("W", INIFile)

	End Sub

	Private Sub Lbl_COLOR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lbl_COLOR.Click
		Dim objRet As System.Windows.Forms.DialogResult

		' Any error from the colour dialog jumps straight to the end and leaves the colour as it
		' was.
		On Error GoTo EXIT_TITLE
		objRet = CommonDialog1Color.ShowDialog()
		If Not objRet = System.Windows.Forms.DialogResult.Cancel Then
			' The colour passes through its OLE integer form, the same form INI stores under COLOR
			' and reads back with FromOle.
			Lbl_COLOR.BackColor = System.Drawing.ColorTranslator.FromOle(System.Drawing.ColorTranslator.ToOle(CommonDialog1Color.Color))
		End If
EXIT_TITLE:
	End Sub

	Private Sub Lbl_COLOR2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Lbl_COLOR2.Click
		' Both labels route to the same handler, so clicking either one changes Lbl_COLOR.
		Call Lbl_COLOR_Click(Lbl_COLOR, New System.EventArgs())
	End Sub

	Sub Menu_HomePage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_HomePage.Click
		Call ShellExecute(Me.Handle.ToInt32, vbNullChar, "http://www.author-home.example/", "open", vbNullChar, SW_SHOW)
	End Sub

	Public Sub Menu_バージョン情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_バージョン情報.Click
		Frm_AboutBox.ShowDialog()
	End Sub


	Sub Menu_ファイル移動の設定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_ファイル移動の設定.Click
		Frm_ファイル移動の設定.ShowDialog()
	End Sub

	Sub Menu_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_終了.Click
		' Close raises FormClosed, which saves SS.INI, and End then terminates the whole
		' application even if other forms are open.
		Me.Close()
		End
	End Sub

	Sub Menu_初期値に戻す_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_初期値に戻す.Click
		' Only the form fields and Folder, Sec, Col and bln削除確認 are reset. The move destinations
		' in strファイル移動先 and any INI file stay untouched.
		Call 項目初期化()
	End Sub

	Sub Menu_設定の保存_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_設定の保存.Click
		Dim strINI_FILE_NAME As String

		' Both dialogs get identical settings so that either one can be shown with the name last
		' used by the other.
		CommonDialog1Open.InitialDirectory = CurDir()
		CommonDialog1Save.InitialDirectory = CurDir()

		CommonDialog1Open.DefaultExt = "sss"
		CommonDialog1Save.DefaultExt = "sss"

		CommonDialog1Open.Filter = "obvatra設定ファイル|*.SSS"
		CommonDialog1Save.Filter = "obvatra設定ファイル|*.SSS"

		CommonDialog1Open.FileName = ""
		CommonDialog1Save.FileName = ""

		CommonDialog1Save.ShowDialog()
		' Copying the chosen name into the open dialog makes a later "open settings" start from
		' it. A cancelled dialog leaves the name blank from the reset above, so the routine exits
		' below.
		CommonDialog1Open.FileName = CommonDialog1Save.FileName


		strINI_FILE_NAME = CommonDialog1Open.FileName

		If strINI_FILE_NAME = "" Then Exit Sub

		' Dir returns an empty string when no file matches, so the overwrite question appears only
		' for an existing file.
		If Dir(strINI_FILE_NAME) <> "" Then
			' Any answer but Yes keeps the existing file.
			If MsgBox(strINI_FILE_NAME & vbCr & vbCr & "は存在します。上書きしますか", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		End If

		INI("W", strINI_FILE_NAME)

	End Sub

	''' <summary>
	''' RW selects writing ("W") or reading ("R") the whole settings set under section SETING of
	''' INI_FILE_NAME. Any other value does nothing.
	''' </summary>
	Sub INI(ByRef RW As String, ByRef INI_FILE_NAME As String)
		Dim STR As String

		Select Case RW
			Case "W"

				STR = Y_SetINIValue("SETING", "FOLDER", Lbl_F.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "SEC", CStr(Sec), INI_FILE_NAME)
				' CStr of a CheckState gives its numeric value (0, 1 or 2), which the R branch
				' turns back into a state with CInt.
				STR = Y_SetINIValue("SETING", "CHK_超高速", CStr(Chk_超高速.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_全画面表示", CStr(Chk_全画面表示.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_ループ", CStr(Chk_ループ.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_再帰検索", CStr(Chk_再帰検索.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_フォルダごと", CStr(Chk_フォルダごと.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_情報表示", CStr(Chk_情報表示.CheckState), INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "CHK_ランダム", CStr(Chk_ランダム.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_縮小", CStr(Chk_縮小.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_拡大", CStr(Chk_拡大.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "拡大倍率Max", Txt_拡大倍率Max.Text, INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "CHK_JPG", CStr(Chk_jpg.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_GIF", CStr(Chk_gif.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_BMP", CStr(Chk_bmp.CheckState), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "CHK_DIB", CStr(Chk_dib.CheckState), INI_FILE_NAME)

				' Radio states are stored as "True" or "False", the form that CBool parses in the
				' R branch.
				STR = Y_SetINIValue("SETING", "OPTION1", CStr(optファイル名.Checked), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "OPTION2", CStr(optサイズ.Checked), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "OPTION3", CStr(opt更新日時.Checked), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "OPTION4", CStr(opt昇順.Checked), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "OPTION5", CStr(opt降順.Checked), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "Opt_撮影日時", CStr(opt撮影日時.Checked), INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "WINDOW_TOP", CStr(Me.Top), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "WINDOW_LEFT", CStr(Me.Left), INI_FILE_NAME)

				' The colour is saved as an OLE integer rather than a Color name.
				STR = Y_SetINIValue("SETING", "COLOR", CStr(System.Drawing.ColorTranslator.ToOle(Lbl_COLOR.BackColor)), INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "FILE", Txt_File.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "SIZE_S", Txt_開始サイズ.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "SIZE_E", Txt_終了サイズ.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "DATE_S", Txt_開始日時.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "DATE_E", Txt_終了日時.Text, INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "最大枚数", Txt_最大枚数.Text, INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "削除確認", CStr(bln削除確認), INI_FILE_NAME)

				STR = Y_SetINIValue("SETING", "ファイル移動先1", strファイル移動先(1), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先2", strファイル移動先(2), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先3", strファイル移動先(3), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先4", strファイル移動先(4), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先5", strファイル移動先(5), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先6", strファイル移動先(6), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先7", strファイル移動先(7), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先8", strファイル移動先(8), INI_FILE_NAME)
				STR = Y_SetINIValue("SETING", "ファイル移動先9", strファイル移動先(9), INI_FILE_NAME)

			Case "R"

				' Every key falls back to a default when its value is empty. A non-empty value
				' that does not convert to the target type makes the conversion throw.
				Folder = Y_GetINIValue("SETING", "FOLDER", 255, INI_FILE_NAME)
				Lbl_F.Text = Folder
				STR = Y_GetINIValue("SETING", "SEC", 255, INI_FILE_NAME)
				' A missing SEC gives 5 seconds.
				Sec = CShort(IIf(STR = "", 5, STR))
				Lbl_S.Text = CStr(Sec)
				' Setting Value raises ValueChanged, which reassigns Sec from the track bar. The
				' stored number must lie within the track bar's range, or the setter throws.
				TrackBar1.Value = CInt(Sec)

				STR = Y_GetINIValue("SETING", "CHK_超高速", 255, INI_FILE_NAME)
				' This is read after SEC on purpose: when it loads as checked, its handler blanks
				' the seconds label that was just set.
				Chk_超高速.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_全画面表示", 255, INI_FILE_NAME)
				Chk_全画面表示.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_ループ", 255, INI_FILE_NAME)
				Chk_ループ.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_再帰検索", 255, INI_FILE_NAME)
				Chk_再帰検索.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_フォルダごと", 255, INI_FILE_NAME)
				Chk_フォルダごと.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_情報表示", 255, INI_FILE_NAME)
				' A missing value leaves info display on, unlike the other boxes nearby, which
				' default to off.
				Chk_情報表示.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Checked, STR))

				STR = Y_GetINIValue("SETING", "CHK_ランダム", 255, INI_FILE_NAME)
				' Loading this state runs the handler that enables or greys the sort options read
				' further down.
				Chk_ランダム.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_縮小", 255, INI_FILE_NAME)
				Chk_縮小.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "CHK_拡大", 255, INI_FILE_NAME)
				Chk_拡大.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Unchecked, STR))

				STR = Y_GetINIValue("SETING", "拡大倍率Max", 255, INI_FILE_NAME)
				' A value that is non-numeric or outside 1 to 100 becomes 10. For example, "250"
				' becomes "10" and "3" is kept.
				If Not IsNumeric(STR) Then STR = "0"
				If CDbl(STR) >= 1 And CDbl(STR) <= 100 Then
					Txt_拡大倍率Max.Text = STR
				Else
					Txt_拡大倍率Max.Text = "10"
				End If

				STR = Y_GetINIValue("SETING", "CHK_JPG", 255, INI_FILE_NAME)
				' A missing value leaves each image type checked, matching 項目初期化.
				Chk_jpg.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Checked, STR))

				STR = Y_GetINIValue("SETING", "CHK_GIF", 255, INI_FILE_NAME)
				Chk_gif.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Checked, STR))

				STR = Y_GetINIValue("SETING", "CHK_BMP", 255, INI_FILE_NAME)
				Chk_bmp.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Checked, STR))

				STR = Y_GetINIValue("SETING", "CHK_DIB", 255, INI_FILE_NAME)
				Chk_dib.CheckState = CInt(IIf(STR = "", System.Windows.Forms.CheckState.Checked, STR))

				STR = Y_GetINIValue("SETING", "OPTION1", 255, INI_FILE_NAME)
				' A missing value gives sort by file name, ascending.
				optファイル名.Checked = CBool(IIf(STR = "", True, STR))
				STR = Y_GetINIValue("SETING", "OPTION2", 255, INI_FILE_NAME)
				optサイズ.Checked = CBool(IIf(STR = "", False, STR))
				STR = Y_GetINIValue("SETING", "OPTION3", 255, INI_FILE_NAME)
				opt更新日時.Checked = CBool(IIf(STR = "", False, STR))
				STR = Y_GetINIValue("SETING", "OPTION4", 255, INI_FILE_NAME)
				opt昇順.Checked = CBool(IIf(STR = "", True, STR))
				STR = Y_GetINIValue("SETING", "OPTION5", 255, INI_FILE_NAME)
				opt降順.Checked = CBool(IIf(STR = "", False, STR))
				STR = Y_GetINIValue("SETING", "Opt_撮影日時", 255, INI_FILE_NAME)
				opt撮影日時.Checked = CBool(IIf(STR = "", False, STR))

				STR = Y_GetINIValue("SETING", "WINDOW_TOP", 255, INI_FILE_NAME)
				' A missing position puts the window at 0 on that axis.
				Me.Top = CInt(IIf(STR = "", 0, STR))
				STR = Y_GetINIValue("SETING", "WINDOW_LEFT", 255, INI_FILE_NAME)
				Me.Left = CInt(IIf(STR = "", 0, STR))

				STR = Y_GetINIValue("SETING", "COLOR", 255, INI_FILE_NAME)
				' A missing colour gives OLE 0, which is black, the same as Col = 0 in 項目初期化.
				Lbl_COLOR.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(IIf(STR = "", 0, STR)))

				STR = Y_GetINIValue("SETING", "FILE", 255, INI_FILE_NAME)
				Txt_File.Text = IIf(STR = "", "*.*", STR)
				' The size and date limits are loaded as raw text. The Leave checks reformat them
				' only when the user leaves the box.
				Txt_開始サイズ.Text = Y_GetINIValue("SETING", "SIZE_S", 255, INI_FILE_NAME)
				Txt_終了サイズ.Text = Y_GetINIValue("SETING", "SIZE_E", 255, INI_FILE_NAME)
				Txt_開始日時.Text = Y_GetINIValue("SETING", "DATE_S", 255, INI_FILE_NAME)
				Txt_終了日時.Text = Y_GetINIValue("SETING", "DATE_E", 255, INI_FILE_NAME)

				STR = Y_GetINIValue("SETING", "最大枚数", 255, INI_FILE_NAME)
				If Not IsNumeric(STR) Then STR = "0"
				' A value that is non-numeric, zero or over 9999 shows as 9999. For example,
				' "12000" becomes "9999".
				If CDbl(STR) >= 1 And CDbl(STR) <= 9999 Then
					Txt_最大枚数.Text = STR
				Else
					Txt_最大枚数.Text = "9999"
				End If

				STR = Y_GetINIValue("SETING", "削除確認", 255, INI_FILE_NAME)
				' Delete confirmation stays on unless the file explicitly holds a false value.
				If STR = "" Then
					bln削除確認 = True
				Else
					bln削除確認 = CBool(STR)
				End If

				' Nine move destinations, indexes 1 to 9, are loaded raw, and empty keys give
				' empty strings.
				strファイル移動先(1) = Y_GetINIValue("SETING", "ファイル移動先1", 255, INI_FILE_NAME)
				strファイル移動先(2) = Y_GetINIValue("SETING", "ファイル移動先2", 255, INI_FILE_NAME)
				strファイル移動先(3) = Y_GetINIValue("SETING", "ファイル移動先3", 255, INI_FILE_NAME)
				strファイル移動先(4) = Y_GetINIValue("SETING", "ファイル移動先4", 255, INI_FILE_NAME)
				strファイル移動先(5) = Y_GetINIValue("SETING", "ファイル移動先5", 255, INI_FILE_NAME)
				strファイル移動先(6) = Y_GetINIValue("SETING", "ファイル移動先6", 255, INI_FILE_NAME)
				strファイル移動先(7) = Y_GetINIValue("SETING", "ファイル移動先7", 255, INI_FILE_NAME)
				strファイル移動先(8) = Y_GetINIValue("SETING", "ファイル移動先8", 255, INI_FILE_NAME)
				strファイル移動先(9) = Y_GetINIValue("SETING", "ファイル移動先9", 255, INI_FILE_NAME)

		End Select

	End Sub

	Sub Menu_設定ファイルを開く_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu_設定ファイルを開く.Click
		Dim strINI_FILE_NAME As String

		CommonDialog1Open.InitialDirectory = CurDir()
		CommonDialog1Save.InitialDirectory = CurDir()

		CommonDialog1Open.DefaultExt = "sss"
		CommonDialog1Save.DefaultExt = "sss"

		CommonDialog1Open.Filter = "スライドショー設定ファイル|*.SSS"
		CommonDialog1Save.Filter = "スライドショー設定ファイル|*.SSS"

		CommonDialog1Open.FileName = ""
		CommonDialog1Save.FileName = ""

		' The same dialog-sharing steps as in the save menu apply here. A cancel leaves FileName
		' blank and returns without reading.
		CommonDialog1Open.ShowDialog()
		CommonDialog1Save.FileName = CommonDialog1Open.FileName

		strINI_FILE_NAME = CommonDialog1Open.FileName

		If strINI_FILE_NAME = "" Then Exit Sub

		' Loading a settings file also moves the window and replaces the move destinations.
		INI("R", strINI_FILE_NAME)
	End Sub

	''' <summary>
	''' Sets every search and display field to its default, plus Folder, Sec and Col. Menu_初期値に戻す
	''' calls this again later.
	''' </summary>
	Sub 項目初期化()
		Folder = ""
		Sec = 5
		Col = 0

		Lbl_F.Text = Folder
		Lbl_S.Text = Sec.ToString
		TrackBar1.Value = CInt(Sec)

		Chk_ループ.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_再帰検索.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_フォルダごと.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_情報表示.CheckState = System.Windows.Forms.CheckState.Checked

		Chk_ランダム.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_超高速.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_縮小.CheckState = System.Windows.Forms.CheckState.Unchecked
		Chk_拡大.CheckState = System.Windows.Forms.CheckState.Unchecked

		Chk_jpg.CheckState = System.Windows.Forms.CheckState.Checked
		Chk_gif.CheckState = System.Windows.Forms.CheckState.Checked
		Chk_bmp.CheckState = System.Windows.Forms.CheckState.Checked
		Chk_dib.CheckState = System.Windows.Forms.CheckState.Checked

		optファイル名.Checked = True
		opt昇順.Checked = True

		Txt_File.Text = "*.*"
		Txt_開始サイズ.Text = ""
		Txt_終了サイズ.Text = ""
		Txt_開始日時.Text = ""
		Txt_終了日時.Text = ""
		Txt_最大枚数.Text = "9999"
		Txt_拡大倍率Max.Text = "10"

		Lbl_COLOR.BackColor = System.Drawing.ColorTranslator.FromOle(Col)

		' CheckStateChanged fires only when the state actually changes, so the dependent enabling
		' is applied here directly for boxes that already held the assigned state.
		Call CHK_ランダム_CheckStateChanged(Chk_ランダム, New System.EventArgs())
		Call Chk_拡大_CheckStateChanged(Chk_拡大, New System.EventArgs())
		Call Chk_超高速_CheckStateChanged(Chk_超高速, New System.EventArgs())

		Chk_全画面表示.CheckState = System.Windows.Forms.CheckState.Checked

		bln削除確認 = True
	End Sub

	Private Sub Txt_開始日時_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_開始日時.Leave
		Call 日付チェック(Txt_開始日時)
	End Sub

	Private Sub Txt_拡大倍率Max_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_拡大倍率Max.Leave
		Call 数字チェック(Txt_拡大倍率Max)
	End Sub

	Private Sub Txt_最大枚数_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_最大枚数.Leave
		Call 数字チェック(Txt_最大枚数)
	End Sub

	Private Sub Txt_終了日時_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_終了日時.Leave
		Call 日付チェック(Txt_終了日時)
	End Sub

	Private Sub Txt_開始サイズ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_開始サイズ.Leave
		Call 数字チェック(Txt_開始サイズ)
	End Sub

	Private Sub Txt_終了サイズ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_終了サイズ.Leave
		Call 数字チェック(Txt_終了サイズ)
	End Sub

	''' <summary>
	''' An empty box is allowed. Invalid text shows a message, then focuses the box and selects its
	''' whole text. Valid text is rewritten as "yyyy/MM/dd HH:mm:ss", so a date typed without a time
	''' gains 00:00:00, and "/" becomes the current culture's date separator.
	''' </summary>
	Sub 日付チェック(ByRef 対象TextBox As System.Windows.Forms.TextBox)
		対象TextBox.Text = Trim(対象TextBox.Text)
		If 対象TextBox.Text <> "" Then
			If Not IsDate(対象TextBox.Text) Then
				Err.Clear()
				MsgBox("有効な日時ではありません", MsgBoxStyle.Critical)
				GoTo EXIT_TITLE
			End If
			対象TextBox.Text = Date.Parse(対象TextBox.Text).ToString("yyyy/MM/dd HH:mm:ss")
		End If
		Exit Sub
EXIT_TITLE:
		対象TextBox.Focus()
		対象TextBox.SelectionStart = 0
		対象TextBox.SelectionLength = Len(対象TextBox.Text)
	End Sub

	''' <summary>
	''' An empty box is allowed. Non-numeric or negative text is rejected with focus and full
	''' selection. Valid text is rounded by CInt and shown with thousands separators, e.g. "1500"
	''' becomes "1,500" and "1234.6" becomes "1,235".
	''' </summary>
	Sub 数字チェック(ByRef 対象TextBox As System.Windows.Forms.TextBox)
		対象TextBox.Text = Trim(対象TextBox.Text)
		If 対象TextBox.Text <> "" Then
			If Not IsNumeric(対象TextBox.Text) Then
				Err.Clear()
				MsgBox("数字ではありません", MsgBoxStyle.Critical)
				GoTo EXIT_TITLE
			End If
			If CInt(対象TextBox.Text) < 0 Then
				MsgBox("マイナスは指定できません", MsgBoxStyle.Critical)
				GoTo EXIT_TITLE
			End If
			対象TextBox.Text = String.Format("{0:#,##0}", CInt(対象TextBox.Text))
		End If
		Exit Sub
EXIT_TITLE:
		対象TextBox.Focus()
		対象TextBox.SelectionStart = 0
		対象TextBox.SelectionLength = Len(対象TextBox.Text)
	End Sub

	''' <summary>
	''' Every change to the track bar, whether by the user or by code setting Value, updates Sec and
	''' the label.
	''' </summary>
	Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
		TrackBar1_Change()
	End Sub

	''' <summary>
	''' Sec always mirrors the track bar value, e.g. a value of 8 gives Sec = 8 and shows "8". This
	''' is also called after fast mode is turned off, to refill the blanked label.
	''' </summary>
	Sub TrackBar1_Change()
		Sec = CShort(TrackBar1.Value)
		Lbl_S.Text = CStr(Sec)
	End Sub
End Class
