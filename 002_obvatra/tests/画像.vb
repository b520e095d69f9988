Imports System.Drawing.Imaging

' Makes the pictures that the tests search and show.
Module 画像

	''' <summary>
	''' Writes a picture of the given size and format filled with one colour, optionally with an
	''' Exif shooting date, and returns its path.
	''' </summary>
	Function 作る(ByVal フォルダ As String, ByVal 名前 As String, ByVal 幅 As Integer, ByVal 高さ As Integer, ByVal 形式 As ImageFormat,
			Optional ByVal 更新日時 As String = "2004/01/01", Optional ByVal 撮影日時 As String = Nothing) As String
		Dim p = Path.Combine(フォルダ, 名前)
		Using bmp As New Bitmap(幅, 高さ), g = Graphics.FromImage(bmp), ms As New MemoryStream
			g.Clear(Color.SteelBlue)
			bmp.Save(ms, 形式)
			Dim data = ms.ToArray()
			If 撮影日時 IsNot Nothing Then data = Exif付き(data, 撮影日時)
			File.WriteAllBytes(p, data)
		End Using
		' The modified time is set after the bytes are written, since writing would replace it.
		File.SetLastWriteTime(p, CDate(更新日時))
		Return p
	End Function

	' A JPEG with an Exif APP1 segment whose sub-IFD holds DateTimeOriginal (36867).
	Function Exif付き(ByVal jpeg As Byte(), ByVal 日時 As String) As Byte()
		Dim tiff As New MemoryStream
		Dim w As New BinaryWriter(tiff)
		Dim 値 = Text.Encoding.ASCII.GetBytes(日時 & vbNullChar)
		' The TIFF header is little-endian, with magic 42 and the first IFD at 8. IFD0 has one
		' entry: the Exif IFD pointer, of type LONG, pointing to 26. 26 is 8 + 2 (count) + 12
		' (entry) + 4 (next IFD).
		w.Write(Text.Encoding.ASCII.GetBytes("II")) : w.Write(CUShort(42)) : w.Write(8UI)
		w.Write(CUShort(1)) : w.Write(CUShort(&H8769)) : w.Write(CUShort(4)) : w.Write(1UI) : w.Write(26UI) : w.Write(0UI)
		' The sub-IFD at 26 takes 2 + 12 + 4 = 18 bytes, so the ASCII date (type 2, with its null)
		' follows at 44.
		w.Write(CUShort(1)) : w.Write(CUShort(36867)) : w.Write(CUShort(2)) : w.Write(CUInt(値.Length)) : w.Write(44UI) : w.Write(0UI)
		w.Write(値)
		' The APP1 length counts its own 2 bytes and the 6-byte "Exif\0\0" besides the TIFF data,
		' hence the added 8.
		Dim 長さ = tiff.Length + 8
		Dim app1 = New Byte() {&HFF, &HE1, CByte(長さ >> 8), CByte(長さ And &HFF)}.Concat(Text.Encoding.ASCII.GetBytes("Exif" & vbNullChar & vbNullChar)).Concat(tiff.ToArray())
		' The segment goes right after the two-byte start-of-image marker.
		Return jpeg.Take(2).Concat(app1).Concat(jpeg.Skip(2)).ToArray()
	End Function

	' Files() and 画像枚数 as the search leaves them.
	Sub 一覧にする(ByVal ParamArray パス As String())
		' Rows start at 1. Each row is filled column by column as the search fills Files, and the
		' shooting date is always "No Data".
		For i = 0 To パス.Length - 1
			obvatra.Mod_共通.Files(i + 1, 1) = Path.GetDirectoryName(パス(i))
			obvatra.Mod_共通.Files(i + 1, 2) = Path.GetFileName(パス(i))
			obvatra.Mod_共通.Files(i + 1, 3) = CStr(New FileInfo(パス(i)).Length)
			obvatra.Mod_共通.Files(i + 1, 4) = File.GetLastWriteTime(パス(i)).ToString()
			obvatra.Mod_共通.Files(i + 1, 5) = "No Data"
		Next
		obvatra.Mod_共通.画像枚数 = CShort(パス.Length)
	End Sub

End Module
