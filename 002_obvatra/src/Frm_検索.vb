' Builds the image list for the slideshow: on first activation it creates a temporary Jet
' database, walks Folder (recursively if chosen), inserts one row per image that passes the
' Frm_Main filters, then reads the rows back in the chosen order into Files. SearchDirectory
' drives the walk and hands each file to ファイル処理, which filters it, reads its EXIF capture time and
' inserts it through the shared oleCmd. The shared flag bln検索終了 ends the walk at every recursion
' level, whether set by the slideshow button or by reaching 最大画像枚数. Option Compare Text makes
' every Like and string comparison case-insensitive, so "*.JPG" also matches "a.jpg".
Option Compare Text
Option Strict Off
Option Explicit On
Friend Class Frm_検索
	Inherits System.Windows.Forms.Form
	
    Dim oleConn As System.Data.OleDb.OleDbConnection
	Dim oleCmd As System.Data.OleDb.OleDbCommand
	Dim oleReader As System.Data.OleDb.OleDbDataReader
	
    ''' <summary>
    ''' Counts images accepted (i) and files scanned (ii); i is reused later as the row index when
    ''' filling Files.
    ''' </summary>
    Dim BarCNT As Short
	Dim i As Integer
	Dim ii As Integer
	
    Dim strSQL As String
	
    Private objTAG As EASYEXIFLib.Tag
    Private objIFD As EASYEXIFLib.Ifd
    Private objEXIF As EASYEXIFLib.Exif
	Dim strDateTimeOriginal As String
    Dim strWorkDB As String

    ''' <summary>
    ''' Guards the one-time scan in Activated; Load resets it to False.
    ''' </summary>
    Dim bln検索スタート As Boolean = False
    Dim bln検索終了 As Boolean
	
    ''' <summary>
    ''' Because ファイル処理 calls DoEvents, this click can be handled mid-scan, so the walk ends at once
    ''' and the list holds the images found so far.
    ''' </summary>
    Private Sub Cmd_スライドショー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_スライドショー.Click
        bln検索終了 = True
    End Sub
	
	''' <summary>
	''' End terminates the whole application immediately, skipping cleanup of the temporary
	''' database.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        End
    End Sub
	
    Private Sub Frm_検索_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Load
        bln検索スタート = False
        Exit Sub
Err_Load: 
        MsgBox("Err.Number : " & Err.Number & vbCr & _
               "Err.Description : " & Err.Description & vbCr & _
               "Err.LastDllError : " & Err.LastDllError & vbCr & _
               "Err.Source : " & Err.Source, MsgBoxStyle.Critical)
	End Sub
	
    ''' <summary>
    ''' Activated fires each time the form regains focus, so the flag makes the scan run only once;
    ''' running it here rather than in Load lets the form and its labels show first.
    ''' </summary>
    Private Sub Frm_検索_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If bln検索スタート Then Exit Sub
        bln検索スタート = True

        Lbl_P.Text = ""
        Lbl_i.Text = ""

        ' GetTempFileName creates an empty file; appending ".mdb" gives a second, distinct name
        ' for the database, and DB_DEL removes both.
        strWorkDB = System.IO.Path.GetTempFileName & ".mdb"
        Dim cat As New ADOX.Catalog
        ' Creates an empty database file at strWorkDB, which the connection below then opens.
        cat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strWorkDB & ";Jet OLEDB:Engine Type=4;")
        cat = Nothing

        'SQLを実行するためのコマンドオブジェクトを作成する。
        oleConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strWorkDB & ";")
        oleConn.Open()
        oleCmd = oleConn.CreateCommand()

        'テーブルを作成するSQLを発行。
        strSQL = "CREATE TABLE SS (PathName CHAR, " & _
                                   " FileName CHAR, " & _
                                   " FileSize MONEY, " & _
                                   " FileDate DATETIME, " & _
                                   " DateTimeOriginal CHAR, " & _
                                   " Randm FLOAT, " & _
                                   "CONSTRAINT SSConstraint UNIQUE (PathName, FileName));"
        oleCmd.CommandText = strSQL
        oleCmd.ExecuteNonQuery()

        BarCNT = 0

        ' ランダマイズ
        Randomize()

        i = 0
        ii = 0
        bln検索終了 = False
        SearchDirectory(Folder)

        Lbl_P.Text = "ソート処理中..."
        Lbl_i.Text = "画像ファイル数 : " & i.ToString("0000")
        Lbl_P.Refresh()
        Lbl_i.Refresh()

        'サーチデータ配列へセット
        '-------------------------------------------
        'SELECT文を生成
        strSQL = "SELECT PathName, Filename, FILESIZE, FILEDATE, DateTimeOriginal FROM SS ORDER BY "
        ' Example: folder grouping, file size, descending gives "ORDER BY PATHNAME, FILESIZE DESC
        ' ,FILENAME"; DESC applies only to the chosen key, and FILENAME breaks ties.
        If Frm_Main.Chk_ランダム.CheckState = CheckState.Checked Then
            strSQL = strSQL & "RANDM "
        Else
            If Frm_Main.Chk_フォルダごと.CheckState = CheckState.Checked Then
                strSQL = strSQL & "PATHNAME, "
            End If
            If Frm_Main.optファイル名.Checked Then
                strSQL = strSQL & "FILENAME "
            ElseIf Frm_Main.optサイズ.Checked Then
                strSQL = strSQL & "FILESIZE "
            ElseIf Frm_Main.opt更新日時.Checked Then
                strSQL = strSQL & "FILEDATE "
            ElseIf Frm_Main.opt撮影日時.Checked Then
                ' DateTimeOriginal is text in "YYYY/MM/DD hh:mm:ss" form, so text order is time
                ' order, and "No Data" rows sort after dated ones in ascending order.
                strSQL = strSQL & "DateTimeOriginal "
            End If
            If Frm_Main.opt降順.Checked Then
                strSQL = strSQL & "DESC "
            End If
            strSQL = strSQL & ",FILENAME "
        End If

        '抽出SQLを発行
        oleCmd.CommandText = strSQL
        oleReader = oleCmd.ExecuteReader()

        i = 0
        Do While oleReader.Read()
            ' Files is filled from index 1, and reading stops once 最大画像枚数 rows are copied.
            If i >= 最大画像枚数 Then Exit Do
            i += 1
            ' Trim removes any padding the text columns return.
            Files(i, 1) = oleReader.GetString(0).Trim
            Files(i, 2) = oleReader.GetString(1).Trim
            Files(i, 3) = oleReader.GetValue(2).ToString.Trim
            Files(i, 4) = oleReader.GetValue(3).ToString.Trim
            Files(i, 5) = oleReader.GetString(4).Trim
        Loop

        oleReader.Close()
        oleReader = Nothing
        oleConn.Close()
        oleConn = Nothing

        DB_DEL()
        Randomize()
        ' Int(2 * Rnd() + 1) is 1 or 2, so an unregistered copy gets the prompt on about half of
        ' the scans.
        If 登録済み = False And Int(2 * Rnd() + 1) = 1 Then
            Dim Pass As String = ""
            Dim num As Short
            For num = 1 To 5
                ' Int(26 * Rnd() + 65) spans 65 to 90, so each of the five characters is an
                ' uppercase letter A to Z.
                Pass = Pass & Chr(Int(26 * Rnd() + 65))
            Next
            Dim Ret As String = InputBox("このソフトはシェアウェアです。" & vbCr & _
                                         "継続して使用される場合は、登録をお願いします。" & vbCr & _
                                         vbCr & _
                                         "試用される場合は、以下のパスワードを入力してください。" & vbCr & _
                                         "パスワード：" & Pass, My.Application.Info.Title)
            If Ret <> Pass Then
                MsgBox("パスワードが違います。" & vbCr & _
                       "終了します。", MsgBoxStyle.Critical, My.Application.Info.Title)
                End
            End If
        End If

        画像枚数 = CShort(i)

        Me.Close()
    End Sub

    Public Sub ファイル処理(ByVal strPath As String, ByVal strFileName As String, ByVal サイズ As System.Decimal, ByVal 日付 As Date)

        ii += 1

        ' And binds tighter than Or, so each checkbox pairs only with its own extensions.
        If Frm_Main.Chk_jpg.CheckState = CheckState.Checked And strFileName Like "*.JPG" Or Frm_Main.Chk_jpg.CheckState = CheckState.Checked And strFileName Like "*.JPEG" Or Frm_Main.Chk_gif.CheckState = CheckState.Checked And strFileName Like "*.GIF" Or Frm_Main.Chk_bmp.CheckState = CheckState.Checked And strFileName Like "*.BMP" Or Frm_Main.Chk_dib.CheckState = CheckState.Checked And strFileName Like "*.DIB" Then
            ' Txt_File is used as a Like pattern, so for example "IMG*" keeps only names starting
            ' with IMG, in any case.
            If strFileName Like Trim(Frm_Main.Txt_File.Text) Then
                If Frm_Main.Txt_開始日時.Text <> "" Then
                    If 日付 < CDate(Frm_Main.Txt_開始日時.Text) Then GoTo L01
                End If
                If Frm_Main.Txt_終了日時.Text <> "" Then
                    If 日付 > CDate(Frm_Main.Txt_終了日時.Text) Then GoTo L01
                End If
                If Frm_Main.Txt_開始サイズ.Text <> "" Then
                    ' Size limits are in kilobytes: an entry of 100 skips files below 102400
                    ' bytes.
                    If サイズ < CDec(Frm_Main.Txt_開始サイズ.Text) * 1024 Then GoTo L01
                End If
                If Frm_Main.Txt_終了サイズ.Text <> "" Then
                    If サイズ > CDec(Frm_Main.Txt_終了サイズ.Text) * 1024 Then GoTo L01
                End If
                strDateTimeOriginal = "No Data"
                ' 36867 is the EXIF DateTimeOriginal tag in the sub-IFD; when the header, the IFD
                ' or the tag is absent the value stays "No Data".
                objEXIF = ExifCtl.LoadHeader(strPath & "\" & strFileName)
                If Not objEXIF Is Nothing Then
                    objIFD = objEXIF.IFDSub
                    If Not objIFD Is Nothing Then
                        For Each objTAG In objIFD.Tags
                            If objTAG.ID = 36867 Then
                                strDateTimeOriginal = 日付書式補正(objTAG.ValueString)
                                Exit For
                            End If
                        Next
                    End If
                End If
                ' Incremented before the insert, so i counts rows inserted, which the cap test at
                ' the end relies on.
                i += 1
                '１レコードを挿入するSQLを発行。
                strSQL = "INSERT INTO SS(PATHNAME,FILENAME,FILESIZE,FILEDATE,DateTimeOriginal,RANDM)" & _
                         " VALUES(?, ?, ?, ?, ?, ?)"
                oleCmd.CommandText = strSQL
                oleCmd.Parameters.Clear()
                ' OleDb binds ? placeholders by position, so these Add calls must stay in the same
                ' order as the column list.
                oleCmd.Parameters.Add("PathName", System.Data.OleDb.OleDbType.VarWChar).Value = strPath
                oleCmd.Parameters.Add("FileName", System.Data.OleDb.OleDbType.VarWChar).Value = strFileName
                oleCmd.Parameters.Add("FileSize", System.Data.OleDb.OleDbType.Currency).Value = サイズ
                oleCmd.Parameters.Add("FileDate", System.Data.OleDb.OleDbType.Date).Value = 日付
                oleCmd.Parameters.Add("DateTimeOriginal", System.Data.OleDb.OleDbType.VarWChar).Value = strDateTimeOriginal
                oleCmd.Parameters.Add("Randm", System.Data.OleDb.OleDbType.Double).Value = Rnd()
                oleCmd.ExecuteNonQuery()
                oleCmd.Parameters.Clear()
                objTAG = Nothing
                objIFD = Nothing
                objEXIF = Nothing
            End If
        End If
' Rejected files jump here, so the progress counts and DoEvents still run for every scanned file.
L01:
        Lbl_i.Text = "画像ファイル" & "  " & i.ToString("0000") & "  /  スキャンファイル" & "  " & ii.ToString("0000")
        Lbl_i.Refresh()
        System.Windows.Forms.Application.DoEvents()
        ' Once the cap is reached the flag makes every SearchDirectory level leave its loop on its
        ' next check.
        If i >= 最大画像枚数 Then bln検索終了 = True
    End Sub

    Private Sub SearchDirectory(ByVal strPath As String)
    '------------------------------------------------------------
    'ディレクトリを検索するプロシージャー
    '------------------------------------------------------------
    Dim cFinder As Cls_FindFile
    Dim strName As String
    Dim strFullPath As String

        Lbl_P.Text = strPath
        Lbl_P.Refresh()

        '検索クラスのインスタンスを作成
        cFinder = New Cls_FindFile

        ' A drive root such as "C:\" is cut to "C:" so the mask becomes "C:\*.*" and child paths
        ' get a single backslash.
        If Len(strPath) = 3 And strPath Like "[a-zA-Z]:\" Then
            strPath = Microsoft.VisualBasic.Left(strPath, 2)
        End If

        '検索マスクを設定"C:\*.*"
        cFinder.FileMask = strPath & "\*.*"

        Do
            If bln検索終了 Then Exit Do
            strName = cFinder.NextFile
            ' An empty name from NextFile ends this folder's listing.
            If strName = "" Then Exit Do
            strFullPath = strPath & "\" & strName
            '対象がディレクトリかどうかの判断
            If cFinder.IsDir = False Then
                'ファイルの処理
                ファイル処理(strPath, strName, cFinder.Size, System.IO.File.GetLastWriteTime(strFullPath))
            ElseIf Frm_Main.Chk_再帰検索.CheckState = CheckState.Checked Then
                ' Recursion returns into this loop, which rechecks bln検索終了 before each further
                ' entry.
                SearchDirectory(strFullPath)
            End If
        Loop

        cFinder = Nothing
    
    End Sub

    Sub DB_DEL()
        ' Resume Next makes a failed delete, such as a file still locked, pass silently.
        On Error Resume Next
        If Dir(strWorkDB, FileAttribute.Normal) <> "" Then
            System.IO.File.Delete(strWorkDB)
        End If
        ' GetTempFileName made this empty file to hold the name.
        System.IO.File.Delete(System.IO.Path.ChangeExtension(strWorkDB, Nothing))
    End Sub

    ''' <summary>
    ''' Turns an EXIF date such as "2004:05:06 12:34:56" into "2004/05/06 12:34:56" by replacing the
    ''' first two colons; strings without exactly four colons are returned trimmed but unchanged.
    ''' </summary>
    Function 日付書式補正(ByVal str日付文字列 As String) As String
        Dim i As Short
        Dim c As Short
        Dim strW As String
        strW = str日付文字列.Trim
        If strW = "" Then Return strW

        i = 0
        c = 0
        Do
            ' Counting starts at index 1, so a colon at index 0 is not counted; the loop ends when
            ' IndexOf returns -1.
            i = CShort(strW.IndexOf(":", i + 1))
            If i >= 1 Then c += 1
        Loop While i >= 1
        If c = 4 Then
            For i = 1 To 2
                c = CShort(strW.IndexOf(":"))
                ' A colon at index 0 has no text before it, so only the remainder is kept after
                ' the new slash.
                If c = 0 Then
                    strW = "/" & strW.Substring(1)
                Else
                    strW = strW.Substring(0, c) & "/" & strW.Substring(c + 1)
                End If
            Next
        End If
        Return strW
    End Function
End Class
