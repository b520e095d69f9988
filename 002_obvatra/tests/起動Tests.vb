''' <summary>
''' Tests start-up and the licence dialog. The cases are the main form the application creates,
''' opening as a trial user with defaults from a fresh folder, a wrong key, and the purchase link,
''' which must go to the browser while the dialog stays open.
''' </summary>
Public Class 起動Tests

	''' <summary>
	''' Subclasses the application class only to reach the protected OnCreateMainForm and read
	''' MainForm.
	''' </summary>
	Private Class 起動
		Inherits obvatra.My.MyApplication

		Function 主フォーム() As Form
			OnCreateMainForm()
			Return MainForm
		End Function
	End Class

	<Fact>
	Sub 試用で起動するとFrm_Mainが初期値で開く()
		Dim dir = 一時フォルダ()
		UI.実行(Sub()
					Dim main = New 起動().主フォーム()
					Assert.Same(フォーム.Frm_Main, main)
					' A trial start registers nothing and takes SS.INI from the current folder.
					' The file does not exist yet, so every control shows its default.
					Dim 登録画面 = UI.メイン画面を開く(dir)
					Assert.IsType(Of obvatra.Frm_登録)(登録画面)
					Assert.False(obvatra.Mod_共通.登録済み)
					With フォーム.Frm_Main
						Assert.True(.Visible)
						Assert.Equal(dir & "\SS.INI", obvatra.Mod_共通.INIFile)
						Assert.Equal("obvatra  Ver1.0", .Text)
						Assert.Equal("", .Lbl_F.Text)
						Assert.Equal("5", .Lbl_S.Text)
						Assert.Equal("*.*", .Txt_File.Text)
						Assert.Equal("9999", .Txt_最大枚数.Text)
						Assert.Equal("10", .Txt_拡大倍率Max.Text)
						Assert.True(.Chk_jpg.Checked AndAlso .Chk_gif.Checked AndAlso .Chk_bmp.Checked AndAlso .Chk_dib.Checked)
						Assert.True(.Chk_情報表示.Checked)
						Assert.True(.optファイル名.Checked AndAlso .opt昇順.Checked)
						Assert.True(obvatra.Mod_共通.bln削除確認)
					End With
				End Sub)
	End Sub

	<Fact>
	Sub 違うライセンスキーはそう告げて入力欄に戻る()
		Dim dir = 一時フォルダ()
		UI.実行(Sub()
					ChDir(dir)
					obvatra.Mod_共通.INIFile = dir & "\SS.INI"
					Dim 表示 = ""
					With フォーム.Frm_登録
						.Show()
						.Text1.Text = "ABCDEFG"
						UI.応答(Sub(f)
									表示 = UI.文言(f)
									f.Close()
								End Sub)
						' A wrong key shows its message, keeps the dialog open with focus back in
						' Text1, and writes no SS.INI.
						.Command2.PerformClick()
						Assert.Contains("ライセンスキーが違います", 表示)
						Assert.True(.Visible)
						Assert.Same(.Text1, .ActiveControl)
					End With
					Assert.False(obvatra.Mod_共通.登録済み)
					Assert.False(File.Exists(Path.Combine(dir, "SS.INI")))
				End Sub)
	End Sub

	<Fact>
	Sub リンクは購入ページをブラウザに渡し登録画面は開いたまま()
		Dim dir = 一時フォルダ()
		Dim 記録 = Path.Combine(dir, "url.txt")
		Dim 購入ページ = "https://sw.vector.co.jp/swreg/step1.reserve?srno=YOUR_PRODUCT_ID"
		' BROWSER points at a shell script that writes its first argument to url.txt, so the test
		' can read the address the link handed on.
		File.WriteAllText(Path.Combine(dir, "browser.sh"), "printf '%s' ""$1"" > """ & 記録 & """" & vbLf)
		Environment.SetEnvironmentVariable("BROWSER", "sh " & Path.Combine(dir, "browser.sh"))
		UI.実行(Sub()
					Dim 開いたまま = False
					UI.メイン画面を開く(dir, Sub(登録画面)
											 ' Raises the link's click through reflection for its
											 ' first link. The dialog must still be visible once
											 ' the address has arrived.
											 GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(登録画面.LinkLabel1, {New LinkLabelLinkClickedEventArgs(登録画面.LinkLabel1.Links(0))})
											 UI.待つ(Function() File.Exists(記録) AndAlso File.ReadAllText(記録) = 購入ページ)
											 開いたまま = 登録画面.Visible
										 End Sub)
					Assert.Equal(購入ページ, File.ReadAllText(記録))
					Assert.True(開いたまま)
				End Sub)
	End Sub

End Class
