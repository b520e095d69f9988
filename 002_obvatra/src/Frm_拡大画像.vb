' Shows one image file enlarged in its own window. On the first activation after opening, LoadPic
' sizes the form from the image dimensions and the 縮尺計算 factor against 96% of the primary screen,
' then loads the picture; Enter or a click closes it.
Option Strict Off
Option Explicit On
Friend Class Frm_拡大画像
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Makes LoadPic run once per showing rather than on every refocus; FormClosed resets it.
	''' </summary>
	Dim 起動時 As Boolean = True
	
	Public 画像 As String '拡大対象の画像パスの格納
	
	Dim lng縦Max As Integer
	Dim lng横Max As Integer
	
	Dim dbl縮尺 As Double
	
	Private Sub Frm_拡大画像_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		If 起動時 = True Then
			LoadPic()
			
			起動時 = False
		End If
		
	End Sub
	Private Sub Frm_拡大画像_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		起動時 = True
		
	End Sub
	
	
	Private Sub Frm_拡大画像_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		' KeyPreview lets the form see Enter before the picture box.
		If eventArgs.KeyCode = Keys.Enter Then Me.Close()
	End Sub
	
	
	Public Sub LoadPic()
		
		' A failing step, such as an unreadable file, is skipped and later steps still run.
		On Error Resume Next
		
		Me.Text = "画像ロード中..."
		
		' A 1080-pixel-high screen gives 1036.8, rounded to 1037.
		lng縦Max = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.96
		lng横Max = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.96
		
		dbl縮尺 = 0
		
		Dim result As ImageSize = GetImageSize(画像, ImageType.imageUnknown)
		Dim lngHeight As Long = result.Height
		Dim lngWidth As Long = result.Width
		
		dbl縮尺 = 縮尺計算(lngHeight, lngWidth, lng縦Max, lng横Max)
		
		Me.Width = lngWidth * dbl縮尺
		Me.Height = lngHeight * dbl縮尺
		
		Me.Text = 画像
		ToolTip1.SetToolTip(Img, 画像)
		' Backslashes become the platform separator before loading.
		Img.Image = Bitmap.FromFile(画像.Replace("\", IO.Path.DirectorySeparatorChar))
		
	End Sub
	
	Private Sub Img_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Img.Click
		'クリックしたら閉じる
		Me.Close()
	End Sub
End Class
