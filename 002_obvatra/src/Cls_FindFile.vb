' Lists the files that match a wildcard mask, using the kernel32 FindFirstFile and FindNextFile
' calls behind an iterator-style interface. Setting FileMask opens a search, skips leading "." and
' ".." entries and preloads the first name. Each read of NextFile returns that name, saves a copy
' of its find data for Size, Attr and IsDir, and then moves on to the next entry; an empty string
' means the list is done. The search handle is shared state, closed when the search runs out, when
' a new mask is set, or at finalization. Set FileMask before reading NextFile.
Imports System.Runtime.InteropServices

Friend Class Cls_FindFile

    ''' <summary>
    ''' The "A" aliases select the ANSI entry points, so file names come back in fixed ANSI buffers.
    ''' </summary>
    Public Declare Function FindFirstFile Lib "kernel32" Alias "FindFirstFileA" (ByVal lpFileName As String, ByRef lpFindFileData As WIN32_FIND_DATA) As Integer
    Public Declare Function FindNextFile Lib "kernel32" Alias "FindNextFileA" (ByVal hFindFile As Integer, ByRef lpFindFileData As WIN32_FIND_DATA) As Integer
    Public Declare Function FindClose Lib "kernel32" (ByVal hFindFile As Integer) As Integer

    Public Const INVALID_HANDLE_VALUE As Short = -1
    Public Const MAX_PATH As Short = 260
    Public Const FILE_ATTRIBUTE_ARCHIVE As Short = &H20
    Public Const FILE_ATTRIBUTE_READONLY As Short = &H1
    Public Const FILE_ATTRIBUTE_HIDDEN As Short = &H2
    Public Const FILE_ATTRIBUTE_SYSTEM As Short = &H4
    Public Const FILE_ATTRIBUTE_DIRECTORY As Short = &H10
    Public Const FILE_ATTRIBUTE_NORMAL As Short = &H80
    Public Const FILE_ATTRIBUTE_TEMPORARY As Short = &H100
    Public Const FILE_ATTRIBUTE_COMPRESSED As Short = &H800

    <StructLayout(LayoutKind.Sequential, Pack:=4)> Public Structure FILETIME
        Dim dwLowDateTime As Int32
        Dim dwHighDateTime As Int32
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=4)> Public Structure WIN32_FIND_DATA
        Dim dwFileAttributes As Int32
        Dim ftCreationTime As FILETIME
        Dim ftLastAccessTime As FILETIME
        Dim ftLastWriteTime As FILETIME
        Dim nFileSizeHigh As Int32
        Dim nFileSizeLow As Int32
        Dim dwReserved0 As Int32
        Dim dwReserved1 As Int32
        ''' <summary>
        ''' These fixed sizes keep the marshalled layout matching the native structure, and the name
        ''' is padded with nulls, which is why StripTerminator is needed.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH), VBFixedString(MAX_PATH)> Public cFileName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=14), VBFixedString(14)> Public cAlternate As String
    End Structure

    ''' <summary>
    ''' INVALID_HANDLE_VALUE here means no search is open.
    ''' </summary>
    Private hfind As Integer
    ''' <summary>
    ''' Receives each find result, so it is always one entry ahead of what NextFile has returned.
    ''' </summary>
    Dim tWFD As WIN32_FIND_DATA
    Private mstrFilename As String
    ''' <summary>
    ''' Find data for the entry NextFile returned last; Size, Attr and IsDir read only this copy.
    ''' </summary>
    Private mtRecentWFD As WIN32_FIND_DATA

    Public Function StripTerminator(ByVal strString As String) As String

        ' InStr is 1-based, so a null at position 6 after "a.txt" gives Left(…, 5) = "a.txt"; with
        ' no null the string is returned unchanged.
        Dim intZeroPos As Short = InStr(strString, vbNullChar)
        If intZeroPos > 0 Then
            StripTerminator = Left(strString, intZeroPos - 1)
        Else
            StripTerminator = strString
        End If

    End Function

#Region " コンストラクタ、デストラクタ "
    'コンストラクタ
    Private Sub Class_Initialize()
        hfind = INVALID_HANDLE_VALUE
    End Sub
    Sub New()
        Class_Initialize()
    End Sub
    'デストラクタ
    Private Sub Class_Terminate()
        CloseHandle()
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate()
        MyBase.Finalize()
    End Sub
#End Region

#Region " プロパティ "

    Public WriteOnly Property FileMask() As String
        Set(ByVal Value As String)
            ' A new mask first releases the previous search.
            If hfind <> INVALID_HANDLE_VALUE Then
                CloseHandle()
            End If
            hfind = FindFirstFile(Value, tWFD)
            ' When nothing matches, the name is left empty, so NextFile returns "" at once.
            If hfind = INVALID_HANDLE_VALUE Then
                mstrFilename = ""
            Else
                mstrFilename = StripTerminator(tWFD.cFileName)
                ' FindNext empties the name when the search runs out, which also ends this loop.
                Do While mstrFilename = "." Or mstrFilename = ".."
                    FindNext()
                Loop
            End If
        End Set
    End Property

    Public ReadOnly Property NextFile() As String
        Get
            NextFile = mstrFilename
            If mstrFilename <> "" Then
                'NextFileの値を参照する?と、ProjectやSize、Attr、
                'IsDirプロパティでその値が必要なため
                mtRecentWFD = tWFD
                ' After this, tWFD already holds the next entry, so the detail properties must use
                ' the saved copy.
                FindNext()
            End If
        End Get
    End Property
    Public ReadOnly Property Size() As Decimal
        Get
            ' Joins the two 32-bit halves, and the mask reads the low half as unsigned, e.g. high
            ' 1, low -1 gives 4294967296 + 4294967295 = 8589934591.
            Size = CDec(mtRecentWFD.nFileSizeHigh) * 2 ^ 32 + _
            CDec(mtRecentWFD.nFileSizeLow And &HFFFFFFFFL)
        End Get
    End Property
    Public ReadOnly Property Attr() As Integer
        Get
            'Scripting.Fileのものと揃える為,Byte値に自前で変換
            Attr = 0
            ' The VB constants (1, 2, 4, 16, 32) share the native bit values, so only these five
            ' bits are kept: 0x21 gives 33, while 0x80 gives 0.
            If (mtRecentWFD.dwFileAttributes And vbReadOnly) Then Attr = (Attr Or vbReadOnly)
            If (mtRecentWFD.dwFileAttributes And vbHidden) Then Attr = (Attr Or vbHidden)
            If (mtRecentWFD.dwFileAttributes And vbSystem) Then Attr = (Attr Or vbSystem)
            If (mtRecentWFD.dwFileAttributes And vbDirectory) Then Attr = (Attr Or vbDirectory)
            If (mtRecentWFD.dwFileAttributes And vbArchive) Then Attr = (Attr Or vbArchive)
        End Get
    End Property
    Public ReadOnly Property IsDir() As Boolean
        Get
            ' Tests the directory bit of the entry NextFile returned last.
            IsDir = ((mtRecentWFD.dwFileAttributes And vbDirectory) <> 0)
        End Get
    End Property
    Public ReadOnly Property Create() As Date
        Get
            Create = Nothing
        End Get
    End Property
    Public ReadOnly Property LastAccess() As Date
        Get
            LastAccess = Nothing
        End Get
    End Property
    Public ReadOnly Property LastWrite() As Date
        Get
            LastWrite = Nothing
        End Get
    End Property

#End Region

#Region " プライベート "

    Private Sub CloseHandle()
        FindClose(hfind)
        ' Resetting the handle lets FileMask tell that no search is open.
        hfind = INVALID_HANDLE_VALUE
    End Sub
    Private Sub FindNext()
        ' FindNextFile returns 0 both when no files remain and on failure, and either case becomes
        ' "".
        mstrFilename = IIf(FindNextFile(hfind, tWFD) = 0, "", StripTerminator(tWFD.cFileName))
        ' The handle is closed as soon as the search ends, not when the object is collected.
        If mstrFilename = "" Then CloseHandle()
    End Sub

#End Region

End Class
