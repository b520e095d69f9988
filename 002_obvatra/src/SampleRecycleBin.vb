' Sends one file path to the Recycle Bin through the shell's SHFileOperation. ごみ箱へ fills an
' SHFILEOPSTRUCT for a delete with undo allowed, and can suppress prompts and progress. It then
' makes the call and turns the result code and abort flag into a Boolean.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices

Module SampleRecycleBin
    ''' <summary>
    ''' The field order and types must match the native structure, because it is marshaled by
    ''' reference to the shell.
    ''' </summary>
    Private Structure SHFILEOPSTRUCT
        Dim hwnd As IntPtr
        Dim wFunc As Integer
        Dim pFrom As String
        Dim pTo As String
        Dim fFlags As Short
        Dim fAnyOperationsAborted As Boolean
        Dim hNameMappings As IntPtr
        Dim lpszProgressTitle As String
    End Structure


    <DllImport("SHELL32.DLL", EntryPoint:="SHFileOperation", CharSet:=CharSet.Ansi)>
    Private Function SHFileOperation(ByRef lpFileOp As SHFILEOPSTRUCT) As Integer
    End Function
    Private Const FO_DELETE As Integer = &H3S
    Private Const FOF_ALLOWUNDO As Integer = &H40S
    Private Const FOF_NOCONFIRMATION As Integer = &H10S
    Private Const FOF_SILENT As Integer = &H4S

    Public Function ごみ箱へ(ByVal inthwnd As IntPtr, ByVal strFullPath As String, Optional ByVal blnSilent As Boolean = False) As Boolean
        Dim rt As Integer
        Dim ShOP As SHFILEOPSTRUCT


        ShOP = New SHFILEOPSTRUCT

        ShOP.hwnd = inthwnd
        ShOP.wFunc = FO_DELETE

        ' The shell reads pFrom as a list of null-terminated paths ended by an extra null, so two
        ' nulls mark a single path.
        ShOP.pFrom = strFullPath + ControlChars.NullChar + ControlChars.NullChar
        ShOP.pTo = ControlChars.NullChar + ControlChars.NullChar

        If blnSilent = True Then    '途中経過を表示しない
            ShOP.fFlags = FOF_ALLOWUNDO Or _
                          FOF_NOCONFIRMATION Or _
                          FOF_SILENT
        Else
            ' Allow-undo is what sends the deleted file to the Recycle Bin instead of removing it
            ' outright.
            ShOP.fFlags = FOF_ALLOWUNDO
        End If

        ShOP.fAnyOperationsAborted = True
        ShOP.hNameMappings = IntPtr.Zero
        ShOP.lpszProgressTitle = ""

        rt = SHFileOperation(ShOP)

        ' Only a zero result with nothing aborted counts as success; a declined prompt also returns
        ' zero.
        If rt = 0 And Not ShOP.fAnyOperationsAborted Then
            Return True
        Else
            Return False
        End If
    End Function
End Module
