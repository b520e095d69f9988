'----------------------------------------------------------------------------
'	スライドショー
'		・キー操作
'			A -> 前画像
'			S -> 次画像
'			Z -> 再生／停止
'			X -> 終了
'			C -> サムネイル一覧に移行
'			0 -> 削除
'			1～9 -> 画像の移動
'----------------------------------------------------------------------------

Friend Class Frm_スライドショー
	Inherits System.Windows.Forms.Form
	
	'	スライドショー
	
	Public lng画像No As Integer
	Private dblSec2 As Double
	Private dblSec2保存用 As Double
	Private blnResizeスタート As Boolean = False
	''' <summary>
	''' Fast mode saves the current seconds value and then zeroes the track bar. Setting Value to 0
	''' raises ValueChanged, which sets dblSec2 to 0, so the 0.001 on the last line of this branch
	''' must come after it. Unchecking writes the saved value back, and the bar's ValueChanged
	''' handler recomputes the timer from it.
	''' </summary>
	Private Sub Chk_超高速_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_超高速.CheckStateChanged
		If (Me.Chk_超高速.CheckState = System.Windows.Forms.CheckState.Checked) Then
			dblSec2保存用 = dblSec2
			TrackBar1.Value = 0
			TrackBar1.Enabled = False
			dblSec2 = 0.001
			
		Else
			dblSec2 = dblSec2保存用
			TrackBar1.Value = CInt(dblSec2)
			TrackBar1.Enabled = True
		End If
		
		If dblSec2 > 0 Then
			Timer1.Enabled = True
			' An interval of CInt(dblSec2 * 1000) turns seconds into milliseconds: 3 seconds gives
			' 3000, and fast mode's 0.001 gives 1.
			Timer1.Interval = CInt(dblSec2 * 1000)
			
		Else
			Timer1.Enabled = False
			
		End If
	End Sub
	
	
	''' <summary>
	''' The form is only hidden, not closed, so its FormClosed handler does not run and Frm_Main
	''' stays as it is.
	''' </summary>
	Private Sub Cmd_サムネイル_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_サムネイル.Click
		Timer1.Enabled = False
		Me.Visible = False
		Frm_thumbnail.Show()
	End Sub
	
	
	Private Sub Cmd_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_終了.Click
		Call Me.Close()
	End Sub
	
	
	''' <summary>
	''' Clicking toggles playback: a dblSec2 of 0 means stopped, and any value above 0 is the
	''' seconds between slides.
	''' </summary>
	Private Sub cmd_startstop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_StartStop.Click
		' A dblSec2 of 0 means stopped. Start reads the fast checkbox on this form, which Load set from
		' the one on Frm_Main.
		If dblSec2 = 0 Then
			Cmd_StartStop.Text = "Stop [Z]"
			
			If Me.Chk_超高速.CheckState = System.Windows.Forms.CheckState.Checked Then
				dblSec2 = 0.001
				
			Else
				dblSec2 = TrackBar1.Value
				
			End If
			
		Else
			Cmd_StartStop.Text = "Start [Z]"
			dblSec2 = 0
			
		End If
		
		If dblSec2 > 0 Then
			Timer1.Enabled = True
			Timer1.Interval = CInt(dblSec2 * 1000)
			
		Else
			Timer1.Enabled = False
			
		End If
	End Sub
	
	
	Private Sub Cmd_前_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_前.Click
		' 65 is the code of "A", so the button runs the same path as the key; 83 below is "S".
		Call ショートカットキー(65)
	End Sub
	
	
	Private Sub Cmd_次_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_次.Click
		Call ショートカットキー(83)
	End Sub

	
	Private Sub Frm_スライドショー_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Activated runs on every activation. Setting HScroll1.Value raises ValueChanged only when
		' the value actually changes, and that event is what redraws the image.
		If lng画像No <= 0 Then
			lng画像No = 1
		End If
		HScroll1.Value = lng画像No
		
		' The flag makes the maximize, the background colour and the first explicit draw happen
		' only on the first activation.
		If blnResizeスタート = True Then
			
		Else
			blnResizeスタート = True
			If Frm_Main.Chk_全画面表示.CheckState = System.Windows.Forms.CheckState.Checked Then
				Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
			End If
			
			pan背景.BackColor = Frm_Main.Lbl_COLOR.BackColor
			
			Call 画像表示()
		End If
	End Sub


	Private Sub Frm_スライドショー_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' The character's code goes to the shared key handler, and the key is marked handled only
		' if the code comes back as 0.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call ショートカットキー(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub

	
	Private Sub Frm_スライドショー_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'	設定情報
		Text = Frm_Main.Text
		HScroll1.Maximum = 画像枚数
		
		
		
		'		※コントロールの設定が無いよの回避法
		'	新フォームへのメインから追加なのか？と、いうより本来の設定値と違う物が
		'	スライドショーフォームのコントロールに現れている。
		'	つまり、メインの設定値を反映する直前のタイミングの設定のほうを
		'	引き継がせる処理が必要だと思われる
		Chk_超高速.CheckState = Frm_Main.Chk_超高速.CheckState
		' Sec and the fast-mode checkbox come from the main form. Setting TrackBar1.Value also
		' raises ValueChanged, which overwrites dblSec2 before the fast branch sets it to 0.001.
		dblSec2 = Sec
		dblSec2保存用 = dblSec2
		If Chk_超高速.CheckState = System.Windows.Forms.CheckState.Checked Then
			TrackBar1.Value = 0
			TrackBar1.Enabled = False
			dblSec2 = 0.001
			
		Else
			TrackBar1.Value = CInt(dblSec2)
			TrackBar1.Enabled = True
			
		End If
		
		lng画像No = 1
		
		'	再生時間による処理の分岐
		
		If dblSec2 = 0 Then
			Cmd_StartStop.Text = "Start [Z]"
		End If
		
		If Frm_Main.Chk_情報表示.CheckState = System.Windows.Forms.CheckState.Checked Then
			lbl情報1.Visible = True
			lbl情報2.Visible = True
			lbl情報3.Visible = True
			lbl情報4.Visible = True
			lbl情報5.Visible = True
			
		Else
			lbl情報1.Visible = False
			lbl情報2.Visible = False
			lbl情報3.Visible = False
			lbl情報4.Visible = False
			lbl情報5.Visible = False
			
		End If
		
		'	エラー処理
		
		pic表示Err.Visible = False
		Lbl_表示Err.Visible = False
	End Sub
	
	
	Private Sub Frm_スライドショー_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Frm_Main.Visible = True
	End Sub
	
	
	Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
		Call TrackBar1_Change()
	End Sub
	
	Public Sub TrackBar1_Change()
		dblSec2 = TrackBar1.Value
		
		If dblSec2 > 0 Then
			Timer1.Enabled = True
			Timer1.Interval = CInt(dblSec2 * 1000)
			
		Else
			Timer1.Enabled = False
			
		End If
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If dblSec2 = 0 Then
			Exit Sub
		End If
		
		
		' At the last position the show wraps to 1 only when the main form's loop box is checked.
		' Otherwise the tick does nothing, though the timer keeps firing.
		If lng画像No < HScroll1.Maximum Then
			lng画像No = lng画像No + 1
			
		ElseIf Frm_Main.Chk_ループ.CheckState = System.Windows.Forms.CheckState.Checked Then
			lng画像No = 1
			
		Else
			Exit Sub
		End If
		' Writing the position into the scroll bar triggers HScroll1_ValueChanged, which draws the
		' image.
		HScroll1.Value = lng画像No
		
	End Sub
	
	Public Sub 画像表示()
		On Error Resume Next
		
		'	件数表示更新
		lbl件数表示.Text = "( " & lng画像No.ToString("0000") & " / " & (HScroll1.Maximum - HScroll1.LargeChange + 1).ToString("0000") & " )"
		lbl件数表示.Refresh()
		
		'	情報表示更新
		lbl情報1.Text = Files(lng画像No, 1)
		lbl情報2.Text = Files(lng画像No, 2)
		' Sizes under 1024 bytes show in B and larger ones in KB, so 2048 shows as "2 KB".
		lbl情報3.Text = IIf(Files(lng画像No, 3) < 1024, String.Format("{0:#,##0 B}", CDbl(Files(lng画像No, 3))), String.Format("{0:#,##0 KB}", Files(lng画像No, 3) / 1024))
		lbl情報4.Text = "更新日時 : " & Files(lng画像No, 4)
		lbl情報5.Text = "撮影日時 : " & Files(lng画像No, 5)
		
		'	エラー処理
		pic表示Err.Visible = False
		Lbl_表示Err.Visible = False
		
		picMain.Visible = False
		picMain.Image = Nothing
		'	ImageからPictureBoxへの表示
		
		Dim tmpImageSize As Mod_GetImageSize.ImageSize = GetImageSize(Files(lng画像No, 1) & "\" & Files(lng画像No, 2), Mod_GetImageSize.ImageType.imageUnknown)
		Dim tmpH As Double = tmpImageSize.Height '画像オリジナルの高さ
		Dim tmpW As Double = tmpImageSize.Width '画像オリジナルの幅
		Dim tmpS As Double = Mod_共通.縮尺計算(tmpH, tmpW, pan背景.Height, pan背景.Width)
		
		' When shrinking is off, the scale is kept from falling below 1. When enlarging is off, it
		' cannot go above 1; otherwise it is capped at the maximum typed on the main form. For
		' example, with a cap of 2, a scale of 2.5 becomes 2, and an 800x600 image is drawn at
		' 1600x1200.
		If Frm_Main.Chk_縮小.CheckState <> System.Windows.Forms.CheckState.Checked And tmpS < 1 Then
			tmpS = 1
		End If
		If Frm_Main.Chk_拡大.CheckState <> System.Windows.Forms.CheckState.Checked And tmpS > 1 Then
			tmpS = 1
		ElseIf tmpS > CDbl(Frm_Main.Txt_拡大倍率Max.Text) Then
			tmpS = CDbl(Frm_Main.Txt_拡大倍率Max.Text)
		End If
		' 縮小 / 拡大を選択したときは制限しない
		
		picMain.Height = CInt(tmpH * tmpS)
		picMain.Width = CInt(tmpW * tmpS)
		
		' Backslashes in the joined path become the platform's directory separator before loading.
		picMain.Load((Files(lng画像No, 1) & "\" & Files(lng画像No, 2)).Replace("\", IO.Path.DirectorySeparatorChar))
		
		If picMain.Image Is Nothing Then
			pic表示Err.Visible = True
			Lbl_表示Err.Text = "表示できませんでした　：　" & Files(lng画像No, 1) & "\" & Files(lng画像No, 2)
			Lbl_表示Err.Visible = True
		Else
			' The image is centred in the panel: a panel 1000 high with an image 600 high gives a
			' Top of 200.
			picMain.Top = CInt((pan背景.Height - picMain.Height) / 2)
			picMain.Left = CInt((pan背景.Width - picMain.Width) / 2)
			picMain.Visible = True
		End If
		
		
		' The timer restarts here after every draw, so each slide gets the full interval.
		If dblSec2 > 0 Then
			Timer1.Interval = CInt(dblSec2 * 1000)
			Timer1.Enabled = True
		Else
			Timer1.Enabled = False
		End If
		
	End Sub
	
	Public Sub ショートカットキー(ByRef k As Short)
		' Each letter is matched in both lower and upper case. The digit codes 49 to 57 become the
		' move keys 1 to 9 through Val(Chr(k)).
		Select Case k
			Case 97, 65
				If lng画像No > 1 Then
					lng画像No = lng画像No - 1
					HScroll1.Value = lng画像No
				End If
				
			Case 83, 115
				If lng画像No < (HScroll1.Maximum - HScroll1.LargeChange + 1) Then
					lng画像No = lng画像No + 1
					HScroll1.Value = lng画像No
				End If
				
			Case 99, 67
				Call Cmd_サムネイル_Click(Cmd_サムネイル, New System.EventArgs())
				
			Case 122, 90
				Call cmd_startstop_Click(Cmd_StartStop, New System.EventArgs())
				
			Case 120, 88
				Call Cmd_終了_Click(Cmd_終了, New System.EventArgs())
				
			Case 48
				Call 削除()
				
			Case 49, 50, 51, 52, 53, 54, 55, 56, 57
				Call 移動(Val(Chr(k)))
				
		End Select
	End Sub
	
	Public Sub 削除()
		' Whether or not the recycle-bin call fails, control falls through to the label, so the
		' timer is re-enabled either way.
		On Error GoTo Err_削除
		
		Call SampleRecycleBin.ごみ箱へ(Me.Handle.ToInt32, Files(lng画像No, 1) & "\" & Files(lng画像No, 2), Not bln削除確認)
		
Err_削除: 
		Timer1.Enabled = True
	End Sub
	
	
	
	Public Sub 移動(ByVal intキー As Short)
		On Error GoTo Err_move
		
		Timer1.Enabled = False
		
		' A file is moved only when its slot holds a path that Dir finds as a directory. A
		' backslash is added only when the path lacks one, so "C:\x" and "C:\x\" both give
		' "C:\x\name.jpg".
		If strファイル移動先(intキー) <> "" And Dir(strファイル移動先(intキー), FileAttribute.Directory) <> "" Then
			Rename(Files(lng画像No, 1) & "\" & Files(lng画像No, 2), strファイル移動先(intキー) & IIf(Strings.Right(strファイル移動先(intキー), 1) = "\", "", "\") & Files(lng画像No, 2))
		End If
		
Err_move: 
		Timer1.Enabled = True
	End Sub

    Private Sub HScroll1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScroll1.ValueChanged
        ' The timer is stopped first so that 画像表示 can start it again with a fresh interval after
        ' each manual move.
        Timer1.Enabled = False
        lng画像No = HScroll1.Value
        画像表示()
    End Sub
End Class
