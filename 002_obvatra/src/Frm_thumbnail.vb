''' <summary>
''' Shows up to 20 image thumbnails from the shared Files table, five per row, and pages through
''' them by whole rows. On first activation it places the page around the slideshow's current image
''' and sizes the scroll bar; each scroll reloads the page through サムネイル表示, which keeps a
''' highlighted image in view through setActive. lngアクティブ画像No is the shared selection: clicks change
''' it, the title reports it, and closing the form hands it back and resumes the slideshow timer.
''' </summary>
Friend Class Frm_thumbnail
	
	Dim lng先頭画像No As Integer
	
	Dim lng最終画像No As Integer
	
	'---------------------------------------------------------------------------------------
	' プロシージャ : なし
	' 機能         : ｱｸﾃｨﾌﾞな画像のNo
	' 備考         : なし
	'---------------------------------------------------------------------------------------
	'
	Dim lngアクティブ画像No As Integer
	
	Dim bln起動時 As Boolean = True
	
	Dim i As Short
	
	Dim dbl表示域Height As Double
	
	Dim dbl表示域Width As Double
	
	Private Sub Frm_thumbnail_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		' Activated fires each time the form regains focus, so the flag limits this setup to the
		' first activation.
		If bln起動時 = True Then
			
			dbl表示域Height = Img_thumbnail(1).Height - 2
			dbl表示域Width = Img_thumbnail(1).Width - 2
			lngアクティブ画像No = Frm_スライドショー.lng画像No
			' Rounds down to the start of the image's row: active 48 gives Int(47/5)*5+1 = 46.
			lng先頭画像No = (Int(((lngアクティブ画像No - 1) / 5))) * 5 + 1
			
			' Steps back whole rows until the fourth row holds an image or the first row is
			' reached; with 50 images, 46 steps back to 31, showing 31–50.
			Do Until (lng先頭画像No + 20 - 5 <= 画像枚数) Or (lng先頭画像No = 1)
				lng先頭画像No = lng先頭画像No - 5
			Loop 
			
			If 画像枚数 <= 20 Then
				VSc_PageScroll.Maximum = 1 + VSc_PageScroll.LargeChange - 1
			Else
				' A scroll bar can only reach Maximum − LargeChange + 1, so the top value equals
				' the last page's row: 50 images gives Int(29/5)+2 = 7.
				VSc_PageScroll.Maximum = ((Int((画像枚数 - 21) / 5) + 2)) + VSc_PageScroll.LargeChange - 1
			End If
			' Maps the first image to a row, so first 31 gives value 7.
			VSc_PageScroll.Value = (Int((lng先頭画像No - 1) / 5)) + 1
			Call サムネイル表示()
			
			Me.Activate()
			
			bln起動時 = False
			
		End If
		
	End Sub
	
	Public Sub サムネイル表示()
		' A file that fails to load leaves its slot blank while the loop carries on.
		On Error Resume Next
		Dim lng画像No As Integer
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		For i = 1 To 20
			lng画像No = lng先頭画像No + (i - 1)
			' Disposes the previous bitmap before replacing it, so the old image's resources are
			' released.
			If Not Img_thumbnail(i).Image Is Nothing Then Img_thumbnail(i).Image.Dispose()
			Img_thumbnail(i).Image = Nothing
			Img_thumbnail(i).Tag = ""
			If lng画像No <= 画像枚数 Then
				Img_thumbnail(i).Image = System.Drawing.Image.FromFile((Files(lng画像No, 1) & "\" & Files(lng画像No, 2)).Replace("\", IO.Path.DirectorySeparatorChar))
				ToolTip1.SetToolTip(Img_thumbnail(i), Files(lng画像No, 1) & "\" & Files(lng画像No, 2))
				' The Tag holds the image number; empty slots keep "", which the click handlers
				' treat as no image.
				Img_thumbnail(i).Tag = lng画像No
				Lbl画像No(i).Text = " " & lng画像No.ToString() & " "
				lng最終画像No = lng画像No
			Else
				Lbl画像No(i).Text = "   "
			End If
		Next 
		
		' Moves the selection by whole rows, keeping its column: active 12 on a page starting at
		' 31 steps through 17, 22 and 27 to 32.
		Do Until (lngアクティブ画像No - lng先頭画像No + 1 >= 1) And (lngアクティブ画像No - lng先頭画像No + 1 <= 20)
			If lngアクティブ画像No - lng先頭画像No + 1 < 1 Then
				lngアクティブ画像No = lngアクティブ画像No + 5
			ElseIf lngアクティブ画像No - lng先頭画像No + 1 > 20 Then
				lngアクティブ画像No = lngアクティブ画像No - 5
			End If
		Loop 
		
		setActive(lngアクティブ画像No - lng先頭画像No + 1)
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
	
	Public Function WindowTitle() As String
		
		WindowTitle = "サムネイル表示　" & lng先頭画像No.ToString() & " - " & lng最終画像No.ToString() & "　【" & lngアクティブ画像No.ToString() & "】"
		
	End Function
	
	Private Sub Frm_thumbnail_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		Frm_スライドショー.Timer1.Enabled = True
		Frm_スライドショー.lng画像No = lngアクティブ画像No
		Frm_スライドショー.画像表示()
		Frm_スライドショー.Visible = True
		
	End Sub
	
	Private Sub Img_thumbnail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Img_thumbnail.Click
		Dim Index As Short = Img_thumbnail.GetIndex(eventSender)
		
		If Not Img_thumbnail(Index).Tag = Nothing Then
			If Index < 1 Or Index > 20 Then Index = 1
			setActive(Index)
		End If
		
	End Sub
	
	Public Sub setActive(ByVal Index As Short)
		
		For i = 1 To 20
			If i = Index Then
				Lbl画像No(i).BackColor = System.Drawing.Color.Red
			Else
				Lbl画像No(i).BackColor = System.Drawing.Color.Black
			End If
		Next 
		
		' Reads the number back from the slot's Tag, turning a grid position into an image number.
		lngアクティブ画像No = Img_thumbnail(Index).Tag
		Me.Text = WindowTitle
		
	End Sub
	
	Private Sub Img_thumbnail_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Img_thumbnail.DoubleClick
		Dim Index As Short = Img_thumbnail.GetIndex(eventSender)
		
		If Not Img_thumbnail(Index).Tag = Nothing Then
			
			Frm_拡大画像.画像 = Files(Img_thumbnail(Index).Tag, 1) & "\" & Files(Img_thumbnail(Index).Tag, 2)
			
			Frm_拡大画像.ShowDialog()
			
		End If
		
	End Sub
	
	Private Sub VSc_PageScroll_Change(ByVal newScrollValue As Integer)
		
		' Inverse of the mapping set on activation: value 7 gives first image 31.
		lng先頭画像No = (newScrollValue - 1) * 5 + 1
		Call サムネイル表示()
		
	End Sub
	
	Private Sub VSc_PageScroll_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VSc_PageScroll.Scroll
		Select Case eventArgs.Type
			' Reloads only when scrolling ends, so dragging the thumb does not reload twenty files
			' at every step.
			Case System.Windows.Forms.ScrollEventType.EndScroll
				Call VSc_PageScroll_Change(eventArgs.NewValue)
		End Select
	End Sub
End Class
