' Reads and writes INI entries through the Win32 ANSI profile functions. Y_SetINIValue and
' Y_GetINIValue rewrite key names in the same way, so a value written under a name is read back
' under that same name. Y_GetINIValue passes a null-filled fixed-length buffer for the API to
' fill, and EditBuf cuts the result at the first null character.
Imports VB = Microsoft.VisualBasic
Module Mod_INI
    '*------------------------------------------------------------------------
    '*【記述位置】
    '*  モジュール：Mod_INI
    '*【機能】
    '*  INIファイル操作関連の関数を定義する
    '*【備考】
    '*------------------------------------------------------------------------

    Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
                                                                                              ByVal lpKeyName As String, _
                                                                                              ByVal lpDefault As String, _
                                                                                              ByVal lpReturnedString As String, _
                                                                                              ByVal nSize As Integer, _
                                                                                              ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' The ANSI (A) entry points are used, so strings are converted to the system code page on the
    ''' way in and out.
    ''' </summary>
    Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, _
                                                                                                  ByVal lpKeyName As String, _
                                                                                                  ByVal lpString As String, _
                                                                                                  ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Returns the API's integer result converted to text, "0" on failure and a nonzero number
    ''' otherwise. The registration form stores it without checking it.
    ''' </summary>
    Function Y_SetINIValue(ByVal SectionName As String, _
                         ByVal KeyName As String, _
                         ByVal DataValue As String, _
                         ByVal INIFile As String) As String
        '*------------------------------------------------------------------------
        '*【記述位置】
        '*  モジュール：Mod_INI　内
        '*【機能】
        '*  INIファイルのパラメータを設定する
        '*【戻り値】
        '*  API の戻り値（文字列）
        '*【備考】
        '*------------------------------------------------------------------------

        Dim ret As Integer

        ' Replaces the characters that INI syntax reserves: "=" splits a key from its value and
        ' brackets mark section headers. For example, "a=[b]" becomes "a:<b>". Both functions must
        ' apply the same three replacements in the same order.
        KeyName = VB.Replace(KeyName, "=", ":")
        KeyName = VB.Replace(KeyName, "[", "<")
        KeyName = VB.Replace(KeyName, "]", ">")

        ret = WritePrivateProfileString(SectionName, KeyName, DataValue, INIFile)
        Return ret

    End Function


    ''' <summary>
    ''' BufSize caps the returned text; the API writes at most BufSize - 1 characters plus a
    ''' terminating null and truncates longer values.
    ''' </summary>
    Function Y_GetINIValue(ByVal SectionName As String, _
                         ByVal KeyName As String, _
                         ByVal BufSize As Integer, _
                         ByVal INIFile As String) As String

        '*------------------------------------------------------------------------
        '*【記述位置】
        '*  モジュール：Mod_INI　内
        '*【機能】
        '*  INIファイルのパラメータを読み込む
        '*【戻り値】
        '*  INIファイルの設定値
        '*【備考】
        '*------------------------------------------------------------------------

        Dim ret As Integer
        Dim Buf As String
        Dim DefVal As String

        ' Prefilled so the API has BufSize characters to write into in place; with a ByVal String
        ' argument in a Declare, the callee's changes are copied back.
        Buf = New String(Chr(0), BufSize)
        KeyName = VB.Replace(KeyName, "=", ":")
        KeyName = VB.Replace(KeyName, "[", "<")
        KeyName = VB.Replace(KeyName, "]", ">")
        DefVal = ""    'デフォルト値として長さ０で初期化

        ' The count in ret is ignored; the length is found from the null terminator instead.
        ret = GetPrivateProfileString(SectionName, KeyName, DefVal, Buf, BufSize, INIFile)
        Return EditBuf(Buf)

    End Function
    ''' <summary>
    ''' Buf is ByRef but is not changed.
    ''' </summary>
    Function EditBuf(ByRef Buf As String) As String

        '*------------------------------------------------------------------------
        '*【記述位置】
        '*  モジュール：Mod_INI　内
        '*【機能】
        '*  INIファイルのパラメータ設定用バッファのデータを
        '*　編集する
        '*【戻り値】
        '*  NULL文字より前の文字列
        '*【備考】
        '*------------------------------------------------------------------------

        Dim i As Integer

        ' InStr is 1-based and returns 0 when no null exists. For "abc" followed by nulls, i = 4
        ' and Left gives "abc".
        i = InStr(Buf, vbNullChar)
        If i Then
            Return VB.Left(Buf, i - 1)
        Else
            Return Buf
        End If
    End Function

End Module
