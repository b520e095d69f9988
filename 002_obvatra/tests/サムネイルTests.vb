Imports System.Drawing.Imaging

Public Class サムネイルTests

	<Fact>
	Sub 一覧でクリックした画像からスライドショーに戻る()
		Dim dir = 一時フォルダ()
		画像.一覧にする(Enumerable.Range(1, 23).Select(Function(i) 画像.作る(dir, i.ToString("00") & ".png", 30, 20, ImageFormat.Png)).ToArray())
		UI.実行(Sub()
					フォーム.Frm_Main.Chk_全画面表示.CheckState = CheckState.Unchecked
					Dim show = フォーム.Frm_スライドショー
					show.Show()
					UI.待つ(Function() show.picMain.Image IsNot Nothing)
					Dim f = フォーム.Frm_thumbnail
					Dim 開いた = False
					AddHandler f.Activated, Sub() 開いた = True
					' Key "c" hides the slideshow and opens the thumbnail form. Waiting for its
					' Activated event lets the page be built before the checks.
					show.ショートカットキー(Asc("c"))
					UI.待つ(Function() 開いた)
					Assert.False(show.Visible)
					Assert.Equal(2, f.VSc_PageScroll.Maximum)
					Assert.Equal(New Size(30, 20), f.Img_thumbnail(20).Image.Size)
					Assert.Equal(" 20 ", f.Lbl画像No(20).Text)
					Assert.Equal("サムネイル表示　1 - 20　【1】", f.Text)

					' Clicking a thumbnail turns its number label red and the previous one black,
					' and puts the slot's picture number in 【】 in the title.
					UI.クリック(f.Img_thumbnail(2))
					Assert.Equal(Color.Red, f.Lbl画像No(2).BackColor)
					Assert.Equal(Color.Black, f.Lbl画像No(1).BackColor)
					Assert.EndsWith("【2】", f.Text)

					Dim 前の画像 = f.Img_thumbnail(1).Image
					' Scrolling to 2 starts the page at picture 6, so slots 1 to 18 hold pictures
					' 6 to 23 and slot 19 is blank. The old page's images are disposed, so reading
					' their Width throws.
					GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.VSc_PageScroll, {New ScrollEventArgs(ScrollEventType.EndScroll, 2)})
					Assert.Equal(" 6 ", f.Lbl画像No(1).Text)
					Assert.Throws(Of ArgumentException)(Function() 前の画像.Width)
					Assert.Equal(" 23 ", f.Lbl画像No(18).Text)
					Assert.Equal("   ", f.Lbl画像No(19).Text)
					Assert.Null(f.Img_thumbnail(19).Image)
					' Slot 2 on this page is picture 7. Closing the form shows the slideshow again
					' at picture 7, which is 07.png.
					UI.クリック(f.Img_thumbnail(2))
					Assert.Equal("サムネイル表示　6 - 23　【7】", f.Text)

					f.Close()
					Assert.True(show.Visible)
					Assert.Equal(7, show.lng画像No)
					Assert.Equal("07.png", show.lbl情報2.Text)
				End Sub)
	End Sub

End Class
