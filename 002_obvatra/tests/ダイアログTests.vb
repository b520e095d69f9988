''' <summary>
''' Checks the two small dialogs opened from the main window's menu. The move-settings dialog is
''' opened twice, answered first with OK and then with Cancel. Each pass records what the dialog
''' showed on opening, edits its fields and clicks. The OK edits therefore appear when it opens the
''' second time, while the Cancel edits never reach the shared values. The About box must show the
''' title and version and close on OK.
''' </summary>
Public Class ダイアログTests

	<Fact>
	Sub ファイル移動の設定はOKで保存しキャンセルで元のまま()
		UI.実行(Sub()
					For i = 1 To 9 : obvatra.Mod_共通.strファイル移動先(i) = "" : Next
					obvatra.Mod_共通.strファイル移動先(2) = "/tmp/前"
					obvatra.Mod_共通.bln削除確認 = True
					Dim 設定 = フォーム.Frm_ファイル移動の設定
					For Each ボタン In {設定.Cmd_OK, 設定.Cmd_キャンセル}
						Dim 開いた時 = ""
						UI.応答(Sub(f)
									開いた時 = 設定.Txt_移動先1.Text & "|" & 設定.Txt_移動先2.Text & "|" & 設定.Chk_削除確認.Checked
									設定.Txt_移動先1.Text = "/tmp/写真 " & ボタン.Name
									設定.Txt_移動先9.Text = "/tmp/九"
									設定.Chk_削除確認.Checked = ボタン Is 設定.Cmd_キャンセル
									ボタン.PerformClick()
								End Sub)
						フォーム.Frm_Main.Menu_ファイル移動の設定.PerformClick()
						Assert.False(設定.Visible)
						Assert.Equal(If(ボタン Is 設定.Cmd_OK, "|/tmp/前|True", "/tmp/写真 Cmd_OK|/tmp/前|False"), 開いた時)
					Next
					Assert.Equal("/tmp/写真 Cmd_OK", obvatra.Mod_共通.strファイル移動先(1))
					Assert.Equal("/tmp/前", obvatra.Mod_共通.strファイル移動先(2))
					Assert.Equal("/tmp/九", obvatra.Mod_共通.strファイル移動先(9))
					Assert.False(obvatra.Mod_共通.bln削除確認)
				End Sub)
	End Sub

	<Fact>
	Sub バージョン情報は題名と版を見せOKで閉じる()
		UI.実行(Sub()
					Dim 表示 = ""
					UI.応答(Sub(f)
								表示 = フォーム.Frm_AboutBox.Lbl_タイトル.Text & " " & フォーム.Frm_AboutBox.Lbl_バージョン.Text
								フォーム.Frm_AboutBox.Cmd_OK.PerformClick()
							End Sub)
					フォーム.Frm_Main.Menu_バージョン情報.PerformClick()
					Assert.Equal("obvatra Ver1.0", 表示)
					Assert.False(フォーム.Frm_AboutBox.Visible)
				End Sub)
	End Sub

End Class
