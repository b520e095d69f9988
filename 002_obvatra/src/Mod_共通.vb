''' <summary>
''' Shared globals (license constants, registration flag, image counts, INI path, file table, move
''' destinations), a ShellExecute declaration and a function that scales an image to fit a display
''' area.
''' </summary>
Module Mod_共通
    Public Const LicenseKey As String = "YOUR_LICENSE_KEY"
    Public Const レジURL As String = "https://sw.vector.co.jp/swreg/step1.reserve?srno=YOUR_SRNO"

    Public Folder As String

    Public Sec As Short
    Public Col As Integer
    Public 画像枚数, 最大画像枚数 As Short
    Public INIFile As String
    Public 登録済み As Boolean

    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, _
ByVal lpParameters As String, ByVal lpDirectory As String, _
ByVal nShowCmd As Integer) As Integer

    Public Const SW_SHOW As Short = 5

    Public Files(9999, 5) As String

    Public Function 縮尺計算(ByVal dbl画像Height As Double, ByVal dbl画像Width As Double, ByVal dbl表示域Height As Double, ByVal dbl表示域Width As Double) As Double
        Dim ht, wd, scl As Double

        scl = 1
        ' If any dimension is zero, the scale stays at 1 instead of dividing by zero.
        If dbl画像Height = 0 Or _
           dbl画像Width = 0 Or _
           dbl表示域Height = 0 Or _
           dbl表示域Width = 0 Then

        Else
            'スケールを計算
            ht = dbl表示域Height / dbl画像Height
            wd = dbl表示域Width / dbl画像Width

            ' 画面にぴったり収まる倍率を採用する
            If ht > wd Then
                scl = wd
            Else
                scl = ht
            End If
        End If

        縮尺計算 = scl
    End Function

    Public bln削除確認 As Boolean

    Public strファイル移動先(9) As String

End Module
