Imports System.Drawing.Imaging

Public Class スライドショーTests

	''' <summary>
	''' Shows the slideshow and pumps events until Activated fires, so each test acts on a form that
	''' has finished opening.
	''' </summary>
	Private Shared Function 開く() As obvatra.Frm_スライドショー
		Dim f = フォーム.Frm_スライドショー
		Dim 開いた = False
		AddHandler f.Activated, Sub() 開いた = True
		f.Show()
		UI.待つ(Function() 開いた)
		Return f
	End Function

	<Fact>
	Sub 画像を中央に縮小拡大して表示しキーで前後へ移る()
		Dim dir = 一時フォルダ()
		画像.一覧にする(画像.作る(dir, "big.jpg", 2000, 1000, ImageFormat.Jpeg, "2004/10/29 15:30"),
					画像.作る(dir, "small.png", 50, 40, ImageFormat.Png),
					画像.作る(dir, "note.jpg", 1, 1, ImageFormat.Bmp))
		' note.jpg is overwritten with text, so the third entry cannot be decoded and must take
		' the error path.
		File.WriteAllText(Path.Combine(dir, "note.jpg"), "not a picture")
		UI.実行(Sub()
					With フォーム.Frm_Main
						.Chk_縮小.CheckState = CheckState.Checked
						.Chk_拡大.CheckState = CheckState.Checked
						.Txt_拡大倍率Max.Text = "3"
						.Chk_全画面表示.CheckState = CheckState.Unchecked
					End With
					Dim f = 開く()
					' With shrink on, the 2000x1000 picture takes the smaller of the two
					' panel-to-picture ratios. For example, an 800 wide by 600 high panel gives
					' min(0.6, 0.4) = 0.4, so the picture is 800x400, centred in both directions.
					Dim s = Math.Min(f.pan背景.Height / 1000, f.pan背景.Width / 2000)
					Assert.Equal(New Size(CInt(2000 * s), CInt(1000 * s)), f.picMain.Size)
					Assert.Equal(CInt((f.pan背景.Height - f.picMain.Height) / 2), f.picMain.Top)
					Assert.Equal(CInt((f.pan背景.Width - f.picMain.Width) / 2), f.picMain.Left)
					Assert.Equal(New Size(2000, 1000), f.picMain.Image.Size)
					Assert.Equal(dir, f.lbl情報1.Text)
					Assert.Equal("big.jpg", f.lbl情報2.Text)
					Assert.EndsWith(" KB", f.lbl情報3.Text)
					Assert.Equal("更新日時 : " & CDate("2004/10/29 15:30").ToString(), f.lbl情報4.Text)
					Assert.Equal("撮影日時 : No Data", f.lbl情報5.Text)
					Assert.Equal("( 0001 / 0003 )", f.lbl件数表示.Text)

					' Key "s" steps to small.png. With enlarge on and a maximum ratio of 3, the
					' 50x40 picture grows to 150x120.
					f.ショートカットキー(Asc("s"))
					Assert.Equal(New Size(150, 120), f.picMain.Size)
					Assert.Equal("small.png", f.lbl情報2.Text)
					Assert.Equal("( 0002 / 0003 )", f.lbl件数表示.Text)

					' Key "S" also steps forward, to the unreadable note.jpg. The error label
					' takes the place of the picture.
					f.ショートカットキー(Asc("S"))
					Assert.True(f.Lbl_表示Err.Visible)
					Assert.False(f.picMain.Visible)
					Assert.Contains("表示できませんでした", f.Lbl_表示Err.Text)

					フォーム.Frm_Main.Chk_縮小.CheckState = CheckState.Unchecked
					フォーム.Frm_Main.Chk_拡大.CheckState = CheckState.Unchecked
					' With both scaling boxes off, pictures show at natural size. "a" and "A" both
					' step back, from 3 to 2 to 1, and a further step at picture 1 stays at 1.
					f.ショートカットキー(Asc("a"))
					Assert.Equal(New Size(50, 40), f.picMain.Size)
					f.ショートカットキー(Asc("A"))
					Assert.Equal(New Size(2000, 1000), f.picMain.Size)
					f.ショートカットキー(Asc("A"))
					Assert.Equal(1, f.lng画像No)

					' With super-fast checked, "z" leaves Timer1 off. "Z" starts it with a 1 ms
					' interval and relabels the button "Stop [Z]".
					f.Chk_超高速.CheckState = CheckState.Checked
					f.ショートカットキー(Asc("z"))
					Assert.False(f.Timer1.Enabled)
					f.ショートカットキー(Asc("Z"))
					Assert.Equal("Stop [Z]", f.Cmd_StartStop.Text)
					Assert.True(f.Timer1.Enabled)
					Assert.Equal(1, f.Timer1.Interval)
				End Sub)
	End Sub

	<Fact>
	Sub キー1で移動先へ移しキー0でごみ箱へ送る()
		Dim dir = 一時フォルダ()
		Dim 移動先 = 一時フォルダ()
		Dim ごみ箱 = 一時フォルダ()
		画像.一覧にする(画像.作る(dir, "a.jpg", 20, 20, ImageFormat.Jpeg), 画像.作る(dir, "b.jpg", 20, 20, ImageFormat.Jpeg))
		' XDG_DATA_HOME points the trash at a temporary folder, so the files and info parts of the
		' freedesktop.org trash layout can be checked there.
		Environment.SetEnvironmentVariable("XDG_DATA_HOME", ごみ箱)
		UI.実行(Sub()
					obvatra.Mod_共通.strファイル移動先(1) = 移動先
					obvatra.Mod_共通.bln削除確認 = False
					Dim f = 開く()
					' With confirmation off, key "1" moves the current file to destination 1 at
					' once.
					f.ショートカットキー(Asc("1"))
					Assert.True(File.Exists(Path.Combine(移動先, "a.jpg")))
					Assert.False(File.Exists(Path.Combine(dir, "a.jpg")))
					f.ショートカットキー(Asc("s"))
					' Key "0" sends b.jpg to the trash. Its .trashinfo must record the original
					' path.
					f.ショートカットキー(Asc("0"))
					Assert.False(File.Exists(Path.Combine(dir, "b.jpg")))
					Assert.True(File.Exists(Path.Combine(ごみ箱, "Trash", "files", "b.jpg")))
					Assert.Contains("Path=" & dir & "/b.jpg", File.ReadAllText(Path.Combine(ごみ箱, "Trash", "info", "b.jpg.trashinfo")))
				End Sub)
	End Sub

	<Fact>
	Sub 拡大画像は画面の96パーセントに収まる大きさで開きクリックで閉じる()
		Dim dir = 一時フォルダ()
		画像.作る(dir, "wide.png", 4000, 1000, ImageFormat.Png)
		UI.実行(Sub()
					Dim 大きさ As Size
					' The answer waits until the dialog's Img holds a picture. It then records the
					' window size and clicks the picture, which must close the dialog.
					UI.応答(Sub(f)
								大きさ = f.Size
								UI.クリック(フォーム.Frm_拡大画像.Img)
							End Sub, Function(f) フォーム.Frm_拡大画像.Img.Image IsNot Nothing)
					フォーム.Frm_拡大画像.画像 = dir & "\wide.png"
					フォーム.Frm_拡大画像.ShowDialog()
					Dim 画面 = Screen.PrimaryScreen.Bounds
					' The window fits 96% of the primary screen by the smaller ratio. For example,
					' on a 1920x1080 screen, 1843/4000 = 0.46075 beats 1037/1000, giving 1843x461.
					Dim s = Math.Min(CInt(画面.Height * 0.96) / 1000, CInt(画面.Width * 0.96) / 4000)
					Assert.Equal(New Size(CInt(4000 * s), CInt(1000 * s)), 大きさ)
					Assert.Equal(dir & "\wide.png", フォーム.Frm_拡大画像.Text)
					Assert.False(フォーム.Frm_拡大画像.Visible)
				End Sub)
	End Sub

	<Fact>
	Sub Mod_GetImageSizeは形式ごとに大きさと色数を読む()
		Dim dir = 一時フォルダ()
		Dim 読む = Function(名前 As String, 形式 As ImageFormat)
					   Dim r = obvatra.Mod_GetImageSize.GetImageSize(画像.作る(dir, 名前, 30, 20, 形式))
					   Return String.Join(" ", r.Image, r.Width, r.Height, r.BPP)
				   End Function
		Assert.Equal("imageBMP 30 20 32", 読む("a.bmp", ImageFormat.Bmp))
		Dim 上から = File.ReadAllBytes(Path.Combine(dir, "a.bmp"))
		' Writing -20 into the BMP height field at offset 22 makes the bitmap top-down. The size
		' read must still be a positive 20.
		BitConverter.GetBytes(-20).CopyTo(上から, 22)
		File.WriteAllBytes(Path.Combine(dir, "top.bmp"), 上から)
		Assert.Equal(20, obvatra.Mod_GetImageSize.GetImageSize(dir & "\top.bmp").Height)
		Assert.Equal("imageGIF 30 20 1", 読む("a.gif", ImageFormat.Gif))
		Assert.Equal("imageJPEG 30 20 24", 読む("a.jpg", ImageFormat.Jpeg))
		' Only the type and size are checked for PNG, not the colour depth.
		Assert.StartsWith("imagePNG 30 20", 読む("a.png", ImageFormat.Png))
		File.WriteAllText(Path.Combine(dir, "a.txt"), "not a picture")
		' Both a text file and a missing file give imageUnknown rather than an error.
		Assert.Equal(obvatra.Mod_GetImageSize.ImageType.imageUnknown, obvatra.Mod_GetImageSize.GetImageSize(dir & "\a.txt").Image)
		Assert.Equal(obvatra.Mod_GetImageSize.ImageType.imageUnknown, obvatra.Mod_GetImageSize.GetImageSize(dir & "\none.jpg").Image)
	End Sub

	<Fact>
	Sub 縮尺計算は小さい方の比率を取り大きさ0なら1()
		' The smaller of target over picture wins: 100/200 = 0.5 and 100/400 = 0.25 give 0.25. In
		' the next case, 2 beats 3. A zero picture size gives 1.
		Assert.Equal(0.25, obvatra.Mod_共通.縮尺計算(200, 400, 100, 100))
		Assert.Equal(2.0, obvatra.Mod_共通.縮尺計算(50, 100, 100, 300))
		Assert.Equal(1.0, obvatra.Mod_共通.縮尺計算(0, 400, 100, 100))
	End Sub

End Class
