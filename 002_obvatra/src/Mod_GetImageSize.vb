''' <summary>
''' Finds an image file's format and its width, height and bits per pixel by reading header bytes
''' directly. GetImageSize picks the format, either from the first four bytes or from the file
''' extension when CheckType is ImageFile, and then passes the file to the matching GetBMPSize,
''' GetGIFSize, GetJPEGSize or GetPNGSize. Each reader first calls FileExistCheck and checks the
''' format signature on its own. Any failure returns an ImageSize whose Image is imageUnknown and
''' whose sizes are zero.
''' </summary>
Friend Module Mod_GetImageSize

    '////////////////////////////////////////////////////////////////////////
    '   画像検査共通モジュール
    '////////////////////////////////////////////////////////////////////////

    ''画像検査共通モジュール
    ''汎用の画像処理関数モジュール

    Public Enum ImageType
        ''' <summary>
        ''' Zero is both the default for CheckType, meaning "detect from the header", and the result
        ''' for unreadable or unrecognised files; a default ImageSize already holds it.
        ''' </summary>
        imageUnknown = 0
        imageBMP = 1
        imageGIF = 2
        imageJPEG = 3
        imagePNG = 4
        ''' <summary>
        ''' Only a request for extension-based detection in GetImageSize; no reader ever returns it.
        ''' </summary>
        ImageFile = 5

    End Enum

    Public Structure ImageSize
        Dim Image As ImageType
        Dim Width As Integer
        Dim Height As Integer
        Dim BPP As Integer
    End Structure

    Public Function GetImageSize(ByVal Filename As String, _
            Optional ByVal CheckType As ImageType = ImageType.imageUnknown) _
            As ImageSize

        ' Four bytes (indices 0 to 3) are enough for the longest signature tested here, PNG's 89
        ' 'P' 'N' 'G'.
        Dim Header(3) As Byte
        Dim fnum As Integer
        Dim iSt As ImageSize


        'ファイルの先頭部分に書かれているヘッダ情報から、格納された画像の
        '種類を判定して定義する
        '（予め拡張子などは調べていない）
        If Not FileExistCheck(Filename) Then
            'ファイルが存在しない場合は種類未定義として処理を抜ける
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        ' A caller that passes a concrete format skips detection here, and the chosen reader still
        ' rejects a file whose signature does not match.
        If CheckType = ImageType.imageUnknown Then

            fnum = FreeFile()

            FileOpen(fnum, Filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
            FileGet(fnum, Header)
            FileClose(fnum)

            If Header(0) = Asc("B") And Header(1) = Asc("M") Then
                CheckType = ImageType.imageBMP
            ElseIf Header(0) = Asc("G") And Header(1) = Asc("I") _
                                        And Header(2) = Asc("F") Then
                CheckType = ImageType.imageGIF
            ElseIf Header(0) = &HFF And Header(1) = &HD8 Then
                CheckType = ImageType.imageJPEG
            ElseIf Header(0) = &H89 And Header(1) = Asc("P") _
                                    And Header(2) = Asc("N") _
                                    And Header(3) = Asc("G") Then
                CheckType = ImageType.imagePNG
            Else
                iSt.Image = ImageType.imageUnknown
                GoTo Exit_Proc
            End If

        ElseIf CheckType = ImageType.ImageFile Then
            '拡張子をチェックして判定する(ファイル種類の補正)
            If LCase(Filename) Like "*.bmp" Then
                CheckType = ImageType.imageBMP
            ElseIf LCase(Filename) Like "*.gif" Then
                CheckType = ImageType.imageGIF
            ElseIf LCase(Filename) Like "*.jpg" Or LCase(Filename) Like "*.jpeg" Then
                CheckType = ImageType.imageJPEG
            ElseIf LCase(Filename) Like "*.png" Then
                CheckType = ImageType.imagePNG
            Else
                iSt.Image = ImageType.imageUnknown
                GoTo Exit_Proc
            End If
        End If

        Select Case CheckType
            Case ImageType.imageBMP
                iSt = GetBMPSize(Filename)
            Case ImageType.imageGIF
                iSt = GetGIFSize(Filename)
            Case ImageType.imageJPEG
                iSt = GetJPEGSize(Filename)
            Case ImageType.imagePNG
                iSt = GetPNGSize(Filename)
            ' Leaves iSt at its default, so Image stays imageUnknown.
            Case Else
        End Select


Exit_Proc:
        GetImageSize = iSt

    End Function

    Public Function GetBMPSize(ByVal Filename As String) As ImageSize
        Dim FHeader(53) As Byte
        Dim fnum As Integer
        Dim iSt As ImageSize

        'BMPファイルのヘッダ内にある画像サイズを取得するAPI

        If Not FileExistCheck(Filename) Then
            'ファイルが存在しない場合は種類未定義として処理を抜ける
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        fnum = FreeFile()

        FileOpen(fnum, Filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        FileGet(fnum, FHeader)
        FileClose(fnum)

        'ファイルの先頭54byteはWindowsBMPファイルの固定ヘッダ。
        '19番目から26番目までに格納されているバイトコードは
        'リトルエンディアンによる「幅」「高さ」が格納されている。
        'BMPファイルであることは必要条件判定として先頭２Byteが「BM」であることを確認する

        If FHeader(0) <> Asc("B") Or FHeader(1) <> Asc("M") Then
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        'BMPファイル情報を格納

        iSt.Image = ImageType.imageBMP

        '幅
        iSt.Width = FHeader(21) * 256 * 256 * 256 + FHeader(20) * 256 * 256 _
                  + FHeader(19) * 256 + FHeader(18)
        '高さ
        ' A top-down bitmap stores its height negative.
        iSt.Height = Math.Abs(BitConverter.ToInt32(FHeader, 22))
        'カラー情報
        iSt.BPP = FHeader(29) * 256 + FHeader(28)

Exit_Proc:
        GetBMPSize = iSt

    End Function

    Public Function GetGIFSize(ByVal Filename As String) As ImageSize
        ' 13 bytes: the 6-byte signature plus the 7-byte logical screen descriptor.
        Dim Fheader(12) As Byte
        Dim fnum As Integer
        Dim iSt As ImageSize

        'GIFファイルのヘッダ内にある画像サイズを取得するAPI

        If Not FileExistCheck(Filename) Then
            'ファイルが存在しない場合は種類未定義として処理を抜ける
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        fnum = FreeFile()

        FileOpen(fnum, Filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        FileGet(fnum, Fheader)
        FileClose(fnum)

        If Fheader(0) <> Asc("G") Or Fheader(1) <> Asc("I") Or _
                        Fheader(2) <> Asc("F") Then
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        'GIFファイル情報を格納

        iSt.Image = ImageType.imageGIF

        '幅
        iSt.Width = Fheader(7) * 256 + Fheader(6)
        '高さ
        iSt.Height = Fheader(9) * 256 + Fheader(8)
        'カラー情報
        'GIFはパレット画像なので色数そのものでなく、
        'ビット数で指定される：最大値は 2^8=256色
        iSt.BPP = (Fheader(10) And &H7) + 1

Exit_Proc:
        GetGIFSize = iSt

    End Function

    Public Function GetJPEGSize(ByVal Filename As String) As ImageSize
        Dim FBody() As Byte
        Dim fnum As Integer
        Dim iSt As ImageSize
        Dim FLen As Integer

        'JPEGファイルのヘッダ内にある画像サイズを取得するAPI

        If Not FileExistCheck(Filename) Then
            'ファイルが存在しない場合は種類未定義として処理を抜ける
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        Dim i As Integer

        ' FLen is the last index, so the ReDim below loads the whole file. FileExistCheck has
        ' already ensured the file is at least 2 bytes long, so FBody(0) and FBody(1) exist.
        FLen = FileLen(Filename) - 1

        ReDim FBody(FLen)

        fnum = FreeFile()

        FileOpen(fnum, Filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        FileGet(fnum, FBody)
        FileClose(fnum)

        '・先頭にマジックナンバーが記録されていることの確認
        If FBody(0) <> &HFF Or FBody(1) <> &HD8 Then
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        ' Reset so the result stays unknown unless a SOF segment is found below.
        iSt.Image = ImageType.imageUnknown

        Dim ln As Integer

        'SOFマーカー内に格納された記録から、高さ、幅、色数を得る。
        i = 2
        ' Walks the segments that follow the 2-byte SOI. Each segment is FF, a marker byte and a
        ' big-endian length. A byte other than FF at a segment start ends the scan with the result
        ' still unknown.
        Do While i < FLen - 3
            '最初の一文字はseparatorマーカーなので"&HFF"
            If FBody(i) <> &HFF Then Exit Do
            'SOFマーカーから幅・高さ、色数を取得
            If (FBody(i + 1) >= &HC0 And FBody(i + 1) <= &HC3) _
                Or (FBody(i + 1) >= &HC9 And FBody(i + 1) <= &HCB) Then
                iSt.Image = ImageType.imageJPEG
                ' In SOF, i+4 is the precision, i+5..6 the height and i+7..8 the width, all
                ' big-endian. For example, 01 E0 02 80 gives height 480 and width 640.
                iSt.Width = FBody(i + 7) * 256 + FBody(i + 8)
                iSt.Height = FBody(i + 5) * 256 + FBody(i + 6)
                ' Reported as 24 whatever the component count.
                iSt.BPP = 24
                Exit Do
            Else
                'それ以外のマーカーはスキップする
                ln = 256 * FBody(i + 2) + FBody(i + 3)
                ' The length counts itself but not the FF and marker bytes, hence +2. For example,
                ' FF E0 00 10 at i = 2 moves i to 20.
                i += ln + 2
            End If
        Loop


Exit_Proc:
        GetJPEGSize = iSt

    End Function


    Public Function GetPNGSize(ByVal Filename As String) As ImageSize
        ' 29 bytes: the 8-byte signature, IHDR's length and type (8 bytes), and its 13 data bytes.
        Dim FHeader(28) As Byte
        Dim fnum As Integer
        Dim iSt As ImageSize

        'PNGファイルのヘッダ内にある画像サイズを取得するAPI

        If Not FileExistCheck(Filename) Then
            'ファイルが存在しない場合は種類未定義として処理を抜ける
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        fnum = FreeFile()

        FileOpen(fnum, Filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        FileGet(fnum, FHeader)
        FileClose(fnum)

        'ファイルの先頭うち４バイトはPNGファイルの固定ヘッダ。（\0x89+"PNG"）
        '17番目から24番目までに格納されているバイトコードは
        'ビッグエンディアンの規定で記録されている

        If FHeader(0) <> &H89 Or FHeader(1) <> Asc("P") _
                              Or FHeader(2) <> Asc("N") _
                              Or FHeader(3) <> Asc("G") Then
            iSt.Image = ImageType.imageUnknown
            GoTo Exit_Proc
        End If

        'PNGファイル情報を格納

        iSt.Image = ImageType.imagePNG

        '幅
        iSt.Width = FHeader(16) * 256 * 256 * 256 + FHeader(17) * 256 * 256 _
                    + FHeader(18) * 256 + FHeader(19)
        '高さ
        iSt.Height = FHeader(20) * 256 * 256 * 256 + FHeader(21) * 256 * 256 _
                        + FHeader(22) * 256 + FHeader(23)
        'カラー情報
        If FHeader(25) = 0 Or FHeader(25) = 3 Then
            'グレスケ・パレット
            iSt.BPP = FHeader(24)
        ElseIf FHeader(25) = 2 Then
            'フルカラー
            iSt.BPP = FHeader(24) * 3
        End If

Exit_Proc:
        GetPNGSize = iSt

    End Function


    Public Function FileExistCheck(ByVal Filename As String) As Boolean
        ''ファイルが存在するか存在しないかだけをチェックする。
        If Dir(Filename) = "" Then
            FileExistCheck = False
        Else
            Dim FLen As Long
            FLen = FileLen(Filename) - 1
            ' FLen is length minus one, so files of 0 or 1 bytes count as missing. This guarantees
            ' the two-byte signature reads in GetJPEGSize.
            If FLen <= 0 Then
                FileExistCheck = False
            Else
                FileExistCheck = True
            End If
        End If
    End Function
End Module
