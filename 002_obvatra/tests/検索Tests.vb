Imports System.Drawing.Imaging

Public Class 検索Tests

	' Sizes rise b, a, e, c, d; dates rise b, d, a, e, c; a and e hold a shooting date.
	Private Shared Function 画像フォルダ() As String
		Dim d = 一時フォルダ()
		画像.作る(d, "a.jpg", 16, 16, ImageFormat.Jpeg, "2004/03/01", "2005:03:14 10:20:30")
		画像.作る(d, "b.gif", 16, 16, ImageFormat.Gif, "2004/01/01")
		画像.作る(d, "c.bmp", 100, 100, ImageFormat.Bmp, "2004/05/01")
		画像.作る(d, "d.dib", 200, 200, ImageFormat.Bmp, "2004/02/01")
		画像.作る(d, "e.jpeg", 64, 64, ImageFormat.Jpeg, "2004/04/01", "2003:01:01 00:00:00")
		画像.作る(d, "f.png", 16, 16, ImageFormat.Png)
		File.WriteAllText(Path.Combine(d, "note.txt"), "text")
		画像.作る(Directory.CreateDirectory(Path.Combine(d, "sub")).FullName, "0.jpg", 16, 16, ImageFormat.Jpeg, "2004/06/01")
		Return d
	End Function

	''' <summary>
	''' The settings words change the search, and the result is the names in Files order. For
	''' example, 日付 keeps a (03/01) and e (04/01) inside 02/15 to 04/15. 最大枚数 2 cuts the list to the
	''' first two, while 40,000 with a separator is accepted and cuts nothing. With フォルダごと, 0.jpg
	''' from the sub folder comes after the top folder's files instead of first.
	''' </summary>
	<Theory>
	<InlineData("", "a.jpg b.gif c.bmp d.dib e.jpeg")>
	<InlineData("種類", "a.jpg c.bmp e.jpeg")>
	<InlineData("マスク", "a.jpg b.gif c.bmp")>
	<InlineData("サイズ", "c.bmp")>
	<InlineData("日付", "a.jpg e.jpeg")>
	<InlineData("再帰", "0.jpg a.jpg b.gif c.bmp d.dib e.jpeg")>
	<InlineData("最大枚数", "a.jpg b.gif")>
	<InlineData("最大枚数超過", "a.jpg b.gif c.bmp d.dib e.jpeg")>
	<InlineData("降順", "e.jpeg d.dib c.bmp b.gif a.jpg")>
	<InlineData("サイズ順", "b.gif a.jpg e.jpeg c.bmp d.dib")>
	<InlineData("更新日時順 降順", "c.bmp e.jpeg a.jpg d.dib b.gif")>
	<InlineData("撮影日時順", "e.jpeg a.jpg b.gif c.bmp d.dib")>
	<InlineData("再帰 フォルダごと", "a.jpg b.gif c.bmp d.dib e.jpeg 0.jpg")>
	<InlineData("ランダム", "a.jpg b.gif c.bmp d.dib e.jpeg")>
	Sub 検索して絞り込み並べる(ByVal 設定 As String, ByVal 結果 As String)
		Dim dir = 画像フォルダ()
		UI.実行(Sub()
					UI.メイン画面を開く(一時フォルダ())
					With フォーム.Frm_Main
						For Each 語 In 設定.Split(" "c)
							Select Case 語
								Case "種類" : .Chk_gif.CheckState = CheckState.Unchecked : .Chk_dib.CheckState = CheckState.Unchecked
								Case "マスク" : .Txt_File.Text = "[a-c]*"
								Case "サイズ" : .Txt_開始サイズ.Text = "1" : .Txt_終了サイズ.Text = "100"
								Case "日付" : .Txt_開始日時.Text = "2004/02/15" : .Txt_終了日時.Text = "2004/04/15"
								Case "再帰" : .Chk_再帰検索.CheckState = CheckState.Checked
								Case "最大枚数" : .Txt_最大枚数.Text = "2"
								Case "最大枚数超過" : .Txt_最大枚数.Text = "40,000"
								Case "降順" : .opt降順.Checked = True
								Case "サイズ順" : .optサイズ.Checked = True
								Case "更新日時順" : .opt更新日時.Checked = True
								Case "撮影日時順" : .opt撮影日時.Checked = True
								Case "フォルダごと" : .Chk_フォルダごと.CheckState = CheckState.Checked
								Case "ランダム" : .Chk_ランダム.CheckState = CheckState.Checked
							End Select
						Next
						' Once the folder and the registered flag are set, Command2 runs the
						' search. On success the main window hides and the slideshow shows.
						obvatra.Mod_共通.Folder = dir
						obvatra.Mod_共通.登録済み = True
						.Command2.PerformClick()
						Assert.False(.Visible)
					End With
					Assert.True(フォーム.Frm_スライドショー.Visible)
					Dim 一覧 = Enumerable.Range(1, obvatra.Mod_共通.画像枚数).Select(Function(i) obvatra.Mod_共通.Files(i, 2)).ToList()
					' Random order is sorted before comparing, so only the set of names is
					' checked.
					If 設定 = "ランダム" Then 一覧.Sort(StringComparer.Ordinal)
					Assert.Equal(結果, String.Join(" ", 一覧))
					For i = 1 To obvatra.Mod_共通.画像枚数
						' The Files columns are 1 folder, 2 name, 3 size in bytes, 4 modified
						' time, and 5 shooting date or "No Data".
						Dim p = obvatra.Mod_共通.Files(i, 1).Replace("\", "/") & "/" & obvatra.Mod_共通.Files(i, 2)
						Assert.StartsWith(dir, obvatra.Mod_共通.Files(i, 1))
						Assert.Equal(New FileInfo(p).Length, CLng(obvatra.Mod_共通.Files(i, 3)))
						Assert.Equal(File.GetLastWriteTime(p), CDate(obvatra.Mod_共通.Files(i, 4)))
						Assert.Equal(If(obvatra.Mod_共通.Files(i, 2) = "a.jpg", "2005/03/14 10:20:30", If(obvatra.Mod_共通.Files(i, 2) = "e.jpeg", "2003/01/01 00:00:00", "No Data")), obvatra.Mod_共通.Files(i, 5))
					Next
				End Sub)
	End Sub

	<Fact>
	Sub フォルダと種類がないか何も見つからなければ告げる()
		UI.実行(Sub()
					UI.メイン画面を開く(一時フォルダ())
					Dim 表示 As New List(Of String)
					For Each 場合 In {"フォルダ", "種類", "なし"}
						With フォーム.Frm_Main
							' The three passes are no folder, no kinds checked, and an empty
							' folder. Each shows its own message and leaves the main window
							' visible.
							obvatra.Mod_共通.Folder = If(場合 = "フォルダ", "", 一時フォルダ())
							Dim 種類 = If(場合 = "種類", CheckState.Unchecked, CheckState.Checked)
							.Chk_jpg.CheckState = 種類 : .Chk_gif.CheckState = 種類 : .Chk_bmp.CheckState = 種類 : .Chk_dib.CheckState = 種類
							obvatra.Mod_共通.登録済み = True
							' The filter skips the Frm_検索 window, so only the message box is
							' answered and closed.
							UI.応答(Sub(f)
										表示.Add(UI.文言(f))
										f.Close()
									End Sub, Function(f) TypeOf f IsNot obvatra.Frm_検索)
							.Command2.PerformClick()
							Assert.True(.Visible)
						End With
					Next
					Assert.Contains("フォルダを選択してください", 表示(0))
					Assert.Contains("画像ファイルの種類を選択してください", 表示(1))
					Assert.Contains("画像ファイルがありません", 表示(2))
					Assert.Equal(0S, obvatra.Mod_共通.画像枚数)
				End Sub)
	End Sub

	<Fact>
	Sub 日付書式補正はExifの日時だけを直す()
		UI.実行(Sub()
					' Trimmed Exif dates have the colons in the date part turned into slashes. A
					' bare time and "No Data" are left alone, and blanks give "".
					Assert.Equal("2005/03/14 10:20:30", フォーム.Frm_検索.日付書式補正(" 2005:03:14 10:20:30 "))
					Assert.Equal("12:30:00", フォーム.Frm_検索.日付書式補正("12:30:00"))
					Assert.Equal("No Data", フォーム.Frm_検索.日付書式補正("No Data"))
					Assert.Equal("", フォーム.Frm_検索.日付書式補正("   "))
				End Sub)
	End Sub

End Class
