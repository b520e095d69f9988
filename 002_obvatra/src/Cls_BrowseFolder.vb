''' <summary>
''' Shows a folder picker rooted at the desktop, preselecting the start folder when it is non-empty,
''' and returns the chosen path, or an empty string unless the user confirms with OK.
''' </summary>
Public Class Cls_BrowseFolder

    Dim fb As New FolderBrowserDialog

    Public Function BrowseDialog(ByVal owner As Form, Optional ByVal description As String = "フォルダを選択してください。", Optional ByVal 初期フォルダ As String = "") As String

        fb.Description = description
        fb.RootFolder = Environment.SpecialFolder.Desktop

        If Not 初期フォルダ = "" Then
            fb.SelectedPath = 初期フォルダ
        End If

        ''ユーザーが新しいフォルダを作成できるようにするか
        fb.ShowNewFolderButton = False

        If fb.ShowDialog(owner) = DialogResult.OK Then
            Return fb.SelectedPath
        Else
            Return String.Empty
        End If

    End Function

End Class
