''' <summary>
''' Tests the main window's setting logic by setting its controls and shared values directly and
''' reading them back. The cases are reset to defaults, checkboxes that enable or disable related
''' controls, and the date and number checks on text fields. Where a check rejects input, 応答
''' captures the message box text and closes the box, so the test can then inspect what the field
''' was left holding.
''' </summary>
Public Class メイン画面Tests

	<Fact>
	Sub 初期値に戻すで既定の設定になる()
		UI.実行(Sub()
					With フォーム.Frm_Main
						obvatra.Mod_共通.Folder = "/tmp"
						.TrackBar1.Value = 12
						.Chk_ランダム.CheckState = CheckState.Checked
						.Chk_jpg.CheckState = CheckState.Unchecked
						.optサイズ.Checked = True
						.opt降順.Checked = True
						.Txt_File.Text = "a*.jpg"
						.Txt_開始サイズ.Text = "10"
						.Txt_最大枚数.Text = "5"
						.Lbl_COLOR.BackColor = Color.Red
						.Chk_全画面表示.CheckState = CheckState.Unchecked
						.Chk_超高速.CheckState = CheckState.Checked
						.Chk_縮小.CheckState = CheckState.Checked
						.Chk_拡大.CheckState = CheckState.Checked
						.Txt_拡大倍率Max.Text = "3"
						obvatra.Mod_共通.bln削除確認 = False
						' The defaults are an empty folder, an interval of 5, the pattern *.*, a
						' maximum of 9999, a ratio of 10, a black background (OLE colour 0), full
						' screen and delete confirmation on, and the other display options off.
						.Menu_初期値に戻す.PerformClick()
						Assert.Equal("", obvatra.Mod_共通.Folder)
						Assert.Equal("", .Lbl_F.Text)
						Assert.Equal(5, .TrackBar1.Value)
						Assert.Equal("5", .Lbl_S.Text)
						Assert.False(.Chk_ランダム.Checked)
						Assert.True(.optファイル名.Enabled)
						Assert.True(.Chk_jpg.Checked)
						Assert.True(.optファイル名.Checked AndAlso .opt昇順.Checked)
						Assert.Equal("*.*", .Txt_File.Text)
						Assert.Equal("", .Txt_開始サイズ.Text)
						Assert.Equal("9999", .Txt_最大枚数.Text)
						Assert.Equal(0, ColorTranslator.ToOle(.Lbl_COLOR.BackColor))
						Assert.True(.Chk_全画面表示.Checked)
						Assert.False(.Chk_超高速.Checked OrElse .Chk_縮小.Checked OrElse .Chk_拡大.Checked)
						Assert.True(.TrackBar1.Enabled)
						Assert.Equal("10", .Txt_拡大倍率Max.Text)
						Assert.True(obvatra.Mod_共通.bln削除確認)
					End With
				End Sub)
	End Sub

	<Fact>
	Sub チェックボックスが関連する項目を切り替える()
		UI.実行(Sub()
					With フォーム.Frm_Main
						' Random order disables both ordering frames, the shooting-date option and
						' the per-folder option. Unchecking it restores all of them.
						.Chk_ランダム.CheckState = CheckState.Checked
						Assert.False(.Frame4.Enabled OrElse .Frame5.Enabled OrElse .opt撮影日時.Enabled OrElse .Chk_フォルダごと.Enabled)
						.Chk_ランダム.CheckState = CheckState.Unchecked
						Assert.True(.Frame4.Enabled AndAlso .Frame5.Enabled AndAlso .opt撮影日時.Enabled AndAlso .Chk_フォルダごと.Enabled)

						.Chk_拡大.CheckState = CheckState.Checked
						Assert.True(.Txt_拡大倍率Max.Enabled)
						.Chk_拡大.CheckState = CheckState.Unchecked
						Assert.False(.Txt_拡大倍率Max.Enabled)

						' Super-fast blanks Lbl_S and disables the slider. Unchecking it shows the
						' slider's 7 again and stores it in Sec.
						.TrackBar1.Value = 7
						.Chk_超高速.CheckState = CheckState.Checked
						Assert.False(.TrackBar1.Enabled OrElse .Lbl_切り替え時間.Enabled)
						Assert.Equal("", .Lbl_S.Text)
						.Chk_超高速.CheckState = CheckState.Unchecked
						Assert.True(.TrackBar1.Enabled)
						Assert.Equal("7", .Lbl_S.Text)
						Assert.Equal(7S, obvatra.Mod_共通.Sec)
					End With
				End Sub)
	End Sub

	<Fact>
	Sub 日付チェックは正しい日時を書き直し誤りは選択して残す()
		UI.実行(Sub()
					With フォーム.Frm_Main
						.Txt_開始日時.Text = " 2004/10/29 15:30 "
						' A valid date is trimmed and rewritten in full form, gaining seconds.
						.日付チェック(.Txt_開始日時)
						Assert.Equal("2004/10/29 15:30:00", .Txt_開始日時.Text)

						Dim 表示 = ""
						UI.応答(Sub(f)
									表示 = UI.文言(f)
									f.Close()
								End Sub)
						' An invalid date stays as typed with all ten characters selected for
						' retyping.
						.Txt_開始日時.Text = "2004/13/45"
						.日付チェック(.Txt_開始日時)
						Assert.Contains("有効な日時ではありません", 表示)
						Assert.Equal("2004/13/45", .Txt_開始日時.Text)
						Assert.Equal(0, .Txt_開始日時.SelectionStart)
						Assert.Equal(10, .Txt_開始日時.SelectionLength)
					End With
				End Sub)
	End Sub

	<Fact>
	Sub 数字チェックは桁区切りに丸め数字以外と負の数は選択して残す()
		UI.実行(Sub()
					With フォーム.Frm_Main
						.Txt_開始サイズ.Text = "12345.6"
						' A valid number is rounded to a whole and given a thousands separator:
						' 12345.6 becomes 12,346.
						.数字チェック(.Txt_開始サイズ)
						Assert.Equal("12,346", .Txt_開始サイズ.Text)

						For Each 入力 In {"abc", "-5"}
							Dim 表示 = ""
							UI.応答(Sub(f)
										表示 = UI.文言(f)
										f.Close()
									End Sub)
							' Both text and a negative number keep the input, select all of it and
							' show their own message.
							.Txt_終了サイズ.Text = 入力
							.数字チェック(.Txt_終了サイズ)
							Assert.Contains(If(入力 = "abc", "数字ではありません", "マイナスは指定できません"), 表示)
							Assert.Equal(入力, .Txt_終了サイズ.Text)
							Assert.Equal(入力.Length, .Txt_終了サイズ.SelectionLength)
						Next
					End With
				End Sub)
	End Sub

End Class
