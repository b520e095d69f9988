''' <summary>
''' Checks that INI writes the main window's settings and the shared move settings to a file and
''' reads them back, and that reading a missing file restores the defaults. It also checks that
''' Cls_FindFile walks a folder's entries, giving each entry's directory flag and byte size.
''' </summary>
Public Class 設定Tests

	<Fact>
	Sub 設定を書いて読むと元に戻り無いファイルは既定値になる()
		Dim dir = 一時フォルダ()
		UI.実行(Sub()
					With フォーム.Frm_Main
						.Lbl_F.Text = "/tmp/写真 フォルダ"
						.TrackBar1.Value = 12
						.Chk_再帰検索.CheckState = CheckState.Checked
						.Chk_拡大.CheckState = CheckState.Checked
						.Txt_拡大倍率Max.Text = "3"
						.Chk_gif.CheckState = CheckState.Unchecked
						.opt撮影日時.Checked = True
						.opt降順.Checked = True
						.Lbl_COLOR.BackColor = Color.FromArgb(10, 20, 30)
						.Txt_File.Text = "a*.jpg"
						.Txt_開始日時.Text = "2004/10/29 15:30:00"
						.Txt_最大枚数.Text = "100"
						obvatra.Mod_共通.bln削除確認 = False
						For i = 1 To 9 : obvatra.Mod_共通.strファイル移動先(i) = "" : Next
						obvatra.Mod_共通.strファイル移動先(3) = "/tmp/移動先"
						' After writing, 項目初期化 and clearing destination 3 wipe the values, so only
						' the read can bring them back.
						.INI("W", dir & "\設定.SSS")
						.項目初期化()
						obvatra.Mod_共通.strファイル移動先(3) = ""
						.INI("R", dir & "\設定.SSS")
						Assert.Equal("/tmp/写真 フォルダ", obvatra.Mod_共通.Folder)
						Assert.Equal(12, .TrackBar1.Value)
						Assert.True(.Chk_再帰検索.Checked AndAlso .Chk_拡大.Checked AndAlso .Txt_拡大倍率Max.Enabled)
						Assert.Equal("3", .Txt_拡大倍率Max.Text)
						Assert.False(.Chk_gif.Checked)
						Assert.True(.opt撮影日時.Checked AndAlso .opt降順.Checked)
						Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), .Lbl_COLOR.BackColor.ToArgb())
						Assert.Equal("a*.jpg", .Txt_File.Text)
						Assert.Equal("2004/10/29 15:30:00", .Txt_開始日時.Text)
						Assert.Equal("100", .Txt_最大枚数.Text)
						Assert.False(obvatra.Mod_共通.bln削除確認)
						Assert.Equal("/tmp/移動先", obvatra.Mod_共通.strファイル移動先(3))

						' A missing file yields the defaults and clears destination 3 again.
						.INI("R", dir & "\無い.SSS")
						Assert.Equal("", .Lbl_F.Text)
						Assert.Equal("5", .Lbl_S.Text)
						Assert.False(.Chk_再帰検索.Checked)
						Assert.Equal("10", .Txt_拡大倍率Max.Text)
						Assert.True(.Chk_gif.Checked AndAlso .optファイル名.Checked AndAlso .opt昇順.Checked)
						Assert.Equal("*.*", .Txt_File.Text)
						Assert.Equal("9999", .Txt_最大枚数.Text)
						Assert.True(obvatra.Mod_共通.bln削除確認)
						Assert.Equal("", obvatra.Mod_共通.strファイル移動先(3))
					End With
				End Sub)
	End Sub

	<Fact>
	Sub Cls_FindFileがフォルダの名前と種類と大きさを返す()
		Dim dir = 一時フォルダ()
		' New Byte(1233) has upper bound 1233, so it holds 1234 bytes. Likewise, Byte(9) holds 10.
		File.WriteAllBytes(Path.Combine(dir, "b.txt"), New Byte(1233) {})
		File.WriteAllBytes(Path.Combine(dir, "写真.jpg"), New Byte(9) {})
		Directory.CreateDirectory(Path.Combine(dir, "sub"))
		Dim 見つけた As New Dictionary(Of String, String)
		Dim f As New obvatra.Cls_FindFile
		f.FileMask = dir & "\*.*"
		' NextFile returns "" once the entries run out. The expected keys rule out "." and "..".
		Do
			Dim 名前 = f.NextFile
			If 名前 = "" Then Exit Do
			見つけた(名前) = f.IsDir & " " & f.Size
		Loop
		Assert.Equal({"b.txt", "sub", "写真.jpg"}, 見つけた.Keys.OrderBy(Function(k) k, StringComparer.Ordinal))
		Assert.Equal("False 1234", 見つけた("b.txt"))
		Assert.StartsWith("True", 見つけた("sub"))
		Assert.Equal("False 10", 見つけた("写真.jpg"))

		' A mask in a missing folder gives "" on the first call.
		f.FileMask = dir & "\無い\*.*"
		Assert.Equal("", f.NextFile)
	End Sub

End Class
