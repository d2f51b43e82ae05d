' Wraps the WinINet FTP functions in a component. Host, port, user, password and passive mode are
' stored in fields until one of the Open overloads creates or adopts a session handle and
' connects, keeping both handles. Each remote operation first checks that both handles are
' nonzero, then calls the matching native function on the connection handle and turns a false or
' zero result into a WindowsException built from the last Win32 error. Directory listings decode
' the raw find-data buffer through FIND_DATA. Close, which Dispose also reaches, releases the
' connection and passes the session handle to a replaceable close callback.
Option Explicit On
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Public Class Ftp
    Inherits Component

#Region "API Calls"
    'Handle APIs
    Private Declare Ansi Function InternetConnect Lib "wininet" Alias "InternetConnectA" ( _
                                            ByVal hInet As IntPtr, _
                                            ByVal lpszServerName As String, _
                                            ByVal nServerPort As Integer, _
                                            ByVal lpszUsername As String, _
                                            ByVal lpszPassword As String, _
                                            ByVal dwService As Integer, _
                                            ByVal dwFlags As Integer, _
                                            ByRef dwContext As Integer) As IntPtr
    Private Declare Ansi Function InternetOpen Lib "wininet" Alias "InternetOpenA" ( _
                                           ByVal lpszAgent As String, _
                                           ByVal dwAccessType As Integer, _
                                           ByVal lpszProxyName As String, _
                                           ByVal lpszProxyBypass As String, _
                                           ByVal dwFlags As Integer) As IntPtr
    Private Declare Ansi Function InternetCloseHandle Lib "wininet" (ByVal hInet As IntPtr) As Boolean
    ''' <summary>
    ''' Fills the caller's byte array with the raw record for the first match, which FIND_DATA then
    ''' reads by offset; a zero handle means nothing was opened.
    ''' </summary>
    Private Declare Ansi Function FtpFindFirstFile Lib "wininet" Alias "FtpFindFirstFileA" ( _
                                ByVal hConnect As IntPtr, _
                                ByVal lpszSearchFile As String, _
                                ByVal lpFindFileData() As Byte, _
                                ByVal dwFlags As Integer, _
                                ByRef dwContext As Integer) As System.IntPtr
    Private Declare Ansi Function InternetFindNextFile Lib "wininet" Alias "InternetFindNextFileA" (ByVal hFind As IntPtr, ByVal lpFindFileData() As Byte) As Boolean
    Private Declare Ansi Function FtpCreateDirectory Lib "wininet" Alias "FtpCreateDirectoryA" (ByVal hConnect As IntPtr, ByVal lpszDirectory As String) As Boolean
    Private Declare Ansi Function FtpRemoveDirectory Lib "wininet" Alias "FtpRemoveDirectoryA" (ByVal hConnect As IntPtr, ByVal lpszDirectory As String) As Boolean
    Private Declare Ansi Function FtpPutFile Lib "wininet" Alias "FtpPutFileA" ( _
                                        ByVal hFtp As IntPtr, _
                                        ByVal lpszLocalFile As String, _
                                        ByVal lpszNewRemoteFile As String, _
                                        ByVal dwFlags As Integer, _
                                        ByRef dwContext As Integer) As Boolean
    Private Declare Ansi Function FtpGetFile Lib "wininet" Alias "FtpGetFileA" ( _
                                        ByVal hFtp As IntPtr, _
                                        ByVal lpszRemoteFile As String, _
                                        ByVal lpszNewFile As String, _
                                        ByVal fFailIfExists As Boolean, _
                                        ByVal dwFlagsAndAttributes As Integer, _
                                        ByVal dwFlags As Integer, _
                                        ByRef dwContext As Integer) As Boolean
    Private Declare Ansi Function FtpDeleteFile Lib "wininet" Alias "FtpDeleteFileA" (ByVal hConnect As IntPtr, ByVal lpszFileName As String) As Boolean
    ''' <summary>
    ''' Called twice in GetFilesOrDirectories: first with no buffer to learn the text length, then
    ''' with a buffer of that size.
    ''' </summary>
    Private Declare Ansi Function InternetGetLastResponseInfo Lib "wininet" Alias "InternetGetLastResponseInfoA" (ByRef errorCode As Int32, ByVal buffer As String, ByRef bufferLength As Int32) As Boolean
    ''' <summary>
    ''' Takes a byte buffer and an in/out length rather than a string, so the private
    ''' FtpGetCurrentDirectory wrapper can size and decode the result itself.
    ''' </summary>
    Private Declare Ansi Function FtpGetCurrentDirectoryA Lib "wininet" (ByVal hConnect As IntPtr, _
                                                    ByVal lpszCurrentDirectory() As Byte, _
                                                    ByRef lpdwCurrentDirectory As Int32) As Boolean
    Private Declare Ansi Function FtpSetCurrentDirectory Lib "wininet" Alias "FtpSetCurrentDirectoryA" ( _
                                                    ByVal hConnect As IntPtr, _
                                                    ByVal lpszDirectory As String) As Boolean
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' Zero means no session; isOpen also requires hFtp to be nonzero.
    ''' </summary>
    Private hInet As IntPtr = IntPtr.Zero               'validates the Internet Session is open
    Private hFtp As IntPtr = IntPtr.Zero                'validates the FTP Connection is open
    Private m_ip As String                              'holds the host ip address
    Private m_dir As String                             'hold for the CDW if accessed before we connect
    Private m_port As Integer = INTERNET_DEFAULT_FTP_PORT    'holds the port before we connect
    Private m_user As String = "anonymous"              'holds the username before we connect
    Private m_password As String                        'holds the password before we connect
    ''' <summary>
    ''' Receives the session handle on Close, so a caller that supplied its own session through
    ''' Open(Connection, ...) can decide how it is released.
    ''' </summary>
    Private m_callback As CloseHandle = AddressOf DefaultCloseCallback
    ''' <summary>
    ''' Passed straight to InternetConnect; it is either the passive flag or 0, as set by Passive.
    ''' </summary>
    Private m_flags As Integer = INTERNET_FLAG_PASSIVE
#End Region

#Region "Constants"
    Private Const INTERNET_OPEN_TYPE_DIRECT As Integer = 1
    Public Const INTERNET_DEFAULT_FTP_PORT As Integer = 21
    Private Const INTERNET_SERVICE_FTP As Integer = 1
    Private Const INTERNET_FLAG_PASSIVE As Integer = &H8000000
    Private Const FILE_ATTRIBUTE_DIRECTORY As Integer = &H10
    Private Const FILE_ATTRIBUTE_NORMAL As Integer = 128 ' &H80
    Private Const INTERNET_FLAG_DONT_CACHE As Integer = &H4000000
#End Region

#Region "Exceptions"
    ''' <summary>
    ''' Thrown by CheckOpen; the message names the member that was called while the connection was
    ''' closed.
    ''' </summary>
    Public Class FtpClosedExpection
        Inherits Exception
        Private Fname As String = "This Member"
        Public Sub New(ByVal FunctionName As String)
            Fname = FunctionName
        End Sub
        Public Overrides ReadOnly Property Message() As String
            Get
                Return "You Must Open Ftp Before Accessing " & Fname
            End Get
        End Property
    End Class

#End Region

#Region "Internal Properties"
    Private ReadOnly Property isInternetOpen() As Boolean
        Get
            Return Not hInet.Equals(IntPtr.Zero)
        End Get
    End Property
    Private ReadOnly Property isFtpOpen() As Boolean
        Get
            Return Not hFtp.Equals(IntPtr.Zero)
        End Get
    End Property
#End Region

#Region "External Properties"
    ''' <summary>
    ''' True only when both the session handle and the connection handle are nonzero.
    ''' </summary>
    Public ReadOnly Property isOpen() As Boolean
        Get
            If Not isFtpOpen OrElse Not isInternetOpen Then
                Return False
            End If
            Return True
        End Get
    End Property
#Region "Settings"
    Public Property HostIP() As String
        Get
            Return m_ip
        End Get
        Set(ByVal value As String)
            m_ip = value
        End Set
    End Property
    Public Property Port() As Integer
        Get
            Return m_port
        End Get
        Set(ByVal value As Integer)
            m_port = value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return m_user
        End Get
        Set(ByVal value As String)
            m_user = value
        End Set
    End Property
    Public Property Password()
        Get
            Return m_password
        End Get
        Set(ByVal value)
            m_password = value
        End Set
    End Property
    Private Sub CheckOpen(ByVal memname As String)
        If Not isOpen Then Throw New FtpClosedExpection(memname)
    End Sub
    ''' <summary>
    ''' Reads true only while m_flags equals exactly the passive flag, which holds because the
    ''' setter stores only that flag or 0.
    ''' </summary>
    Public Property Passive() As Boolean
        Get
            Return m_flags = INTERNET_FLAG_PASSIVE
        End Get
        Set(ByVal value As Boolean)
            If value Then
                m_flags = INTERNET_FLAG_PASSIVE
            Else
                m_flags = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Supplies a buffer of 600 bytes but reports a length of 300 to the native call. The text is
    ''' decoded as ASCII and trailing null characters are trimmed away.
    ''' </summary>
    Private Function FtpGetCurrentDirectory(ByVal hConnect As IntPtr, ByRef lpszCurrentDirectory As String) As Boolean
        Dim dwSize As Int32 = 300
        Dim buffer((dwSize << 1) - 1) As Byte
        Dim Res As Boolean
        buffer = New Byte(((dwSize << 1)) - 1) {}
        Res = FtpGetCurrentDirectoryA(hConnect, buffer, dwSize)
        If Res Then
            lpszCurrentDirectory = Encoding.ASCII.GetString(buffer, 0, (dwSize << 1) - 1).TrimEnd(CChar(vbNullChar))
            Return True
        End If
        Return False
    End Function
#End Region
#End Region

#Region "Utility Functions"
    ''' <summary>
    ''' Cuts the path at its last slash or backslash. For example, "/a/b" gives "/a", "/a" gives "/"
    ''' (the separator at index 0 is kept), and "abc" with no separator gives an empty string.
    ''' </summary>
    Public Shared Function GetParrentDirectory(ByVal path As String) As String
        Dim i As Integer
        i = path.LastIndexOfAny(New Char() {"\"c, "/"c})
        Select Case i
            Case 0
                Return path.Substring(0, 1)
            Case Is > 0
                Return path.Substring(0, i)
        End Select
        Return String.Empty
    End Function
#End Region

#Region "Open,Close,CWD"
    ''' <summary>
    ''' Opens a direct session with no proxy, then connects using the stored settings; a failed step
    ''' throws and leaves both handles zero.
    ''' </summary>
    Public Sub Open()
        Err.Clear()
        hInet = InternetOpen("IxrorelFtpLib", INTERNET_OPEN_TYPE_DIRECT, Nothing, Nothing, 0)
        If hInet = IntPtr.Zero Then
            Throw New WindowsException
        End If
        Err.Clear()
        hFtp = InternetConnect(hInet, m_ip, m_port, m_user, _
        m_password, INTERNET_SERVICE_FTP, m_flags, 0&)
        If Not isFtpOpen Then
            ' The error code is captured before InternetCloseHandle runs, so the close call cannot
            ' replace the code that is reported.
            Dim c As Integer = Marshal.GetLastWin32Error
            InternetCloseHandle(hInet)
            hInet = IntPtr.Zero
            Throw New WindowsException(c)
        End If
        ' A session opened here is always released by the default callback, replacing any callback
        ' left over from an earlier adopted session.
        m_callback = AddressOf DefaultCloseCallback
    End Sub
    ''' <summary>
    ''' Adopts a session handle owned by the caller and connects through it. A failed connect throws
    ''' nothing here, so isOpen stays false afterwards.
    ''' </summary>
    Public Sub Open( _
            ByVal Connection As IntPtr, _
        Optional ByVal CloseCallback As CloseHandle = Nothing)
        hInet = Connection
        If CloseCallback Is Nothing Then
            m_callback = AddressOf DefaultCloseCallback
        Else
            m_callback = CloseCallback
        End If
        hFtp = InternetConnect(hInet, m_ip, m_port, m_user, _
        m_password, INTERNET_SERVICE_FTP, m_flags, 0&)
    End Sub
    ''' <summary>
    ''' Stores the arguments as the current settings and then opens a new session; the values remain
    ''' for later Open() calls.
    ''' </summary>
    Public Sub Open(ByVal HostIp As String, _
                    ByVal Port As Integer, _
                    ByVal Username As String, _
                    ByVal Password As String, _
                    ByVal Passive As Boolean)
        m_ip = HostIp
        m_port = Port
        m_user = Username
        m_password = Password
        Me.Passive = Passive
        Open()
    End Sub
    ''' <summary>
    ''' Same as the previous overload, but connects through the caller's session handle and uses the
    ''' optional close callback.
    ''' </summary>
    Public Sub Open(ByVal Connection As IntPtr, _
                    ByVal HostIp As String, _
                    ByVal Port As Integer, _
                    ByVal Username As String, _
                    ByVal Password As String, _
                    ByVal Passive As Boolean, _
                    Optional ByVal CloseCallback As CloseHandle = Nothing)
        m_ip = HostIp
        m_port = Port
        m_user = Username
        m_password = Password
        Me.Passive = Passive
        Open(Connection, CloseCallback)
    End Sub
    ''' <summary>
    ''' Errors from either release step are swallowed, and both handles are zeroed regardless, so
    ''' isOpen is false afterwards and Close can be called again.
    ''' </summary>
    Public Sub Close()
        Try
            InternetCloseHandle(hFtp)
        Catch ex As Exception
        End Try
        hFtp = IntPtr.Zero
        Try
            m_callback.Invoke(hInet)
        Catch ex As Exception
        End Try
        hInet = IntPtr.Zero
    End Sub
    Public Sub DefaultCloseCallback(ByVal h As IntPtr)
        InternetCloseHandle(h)
    End Sub
    ''' <summary>
    ''' When not connected, the getter returns an empty string and the setter does nothing, rather
    ''' than throwing.
    ''' </summary>
    Public Property CWD() As String
        Get
            If isOpen Then
                CheckOpen("Get CDW")
                Dim tmp As String = String.Empty
                If FtpGetCurrentDirectory(hFtp, tmp) Then
                    Return tmp
                Else
                    Throw New WindowsException()
                End If
            End If
            Return String.Empty
        End Get
        Set(ByVal value As String)
            If isOpen Then
                CheckOpen("Set CDW")
                If Not FtpSetCurrentDirectory(hFtp, value) Then Throw New WindowsException()
            End If
        End Set
    End Property
#End Region

#Region "Raw Functions"
    ''' <summary>
    ''' Replaces each element in place with its file-name part and returns the same array.
    ''' </summary>
    Private Function TrimPath(ByVal s() As String) As String()
        For i As Integer = 0 To s.Length - 1
            s(i) = IO.Path.GetFileName(s(i))
        Next
        Return s
    End Function
    ''' <summary>
    ''' These values are passed as the transfer-type bits of the dwFlags argument to FtpPutFile and
    ''' FtpGetFile.
    ''' </summary>
    Public Enum FtpTranferTypes
        UNKNOWN = 0
        ASCII = &H1
        BINARY = &H2
    End Enum
    Public Function GetFiles(ByVal path As String) As String()
        CheckOpen("GetFiles")
        Return GetFilesOrDirectories(PathCombine(path, "*"), True)
    End Function
    Public Function GetFiles(ByVal path As String, ByVal pattern As String) As String()
        CheckOpen("GetFiles")
        Return GetFilesOrDirectories(PathCombine(path, pattern), True)
    End Function
    ''' <summary>
    ''' The path is used as the search string unchanged, so a wildcard in it can match several
    ''' files; any non-directory match counts.
    ''' </summary>
    Public Function FileExists(ByVal path As String) As Boolean
        CheckOpen("FileExists")
        Return GetFilesOrDirectories(path, True).Length > 0
    End Function
    Public Function GetDirectories(ByVal path As String) As String()
        CheckOpen("GetDirectories")
        Return GetFilesOrDirectories(PathCombine(path, "*"), False)
    End Function
    Public Function GetDirectories(ByVal path As String, ByVal pattern As String) As String()
        CheckOpen("GetDirectories")
        Return GetFilesOrDirectories(PathCombine(path, pattern), False)
    End Function
    ''' <summary>
    ''' Lists directories matching the path plus "*" and compares their names to the last path
    ''' segment. For "/a/b" it searches "/a/b*", and a result such as "b2" alone does not count; the
    ''' entry must be exactly "b".
    ''' </summary>
    Public Function DirectoryExists(ByVal path As String) As Boolean
        CheckOpen("DirectoryExists")
        Dim arr() As String = GetFilesOrDirectories(path & "*", False)
        Return Array.IndexOf(arr, IO.Path.GetFileName(path), 0, arr.Length) > -1
    End Function
    ''' <summary>
    ''' Views a 512-byte buffer laid out as the native find-data record. The attributes are at
    ''' offset 0, the three file times at 4, 12 and 20, the size high and low parts at 28 and 32,
    ''' two reserved values at 36 and 40, and the name at 44.
    ''' </summary>
    Public Class FIND_DATA
        Public Data() As Byte = New Byte(511) {}
        Public ReadOnly Property FileAttributes() As Int32
            Get
                Return BitConverter.ToInt32(Data, 0)
            End Get
        End Property
        Public ReadOnly Property IsDirectory() As Boolean
            Get
                Return (FileAttributes And FILE_ATTRIBUTE_DIRECTORY) <> 0
            End Get
        End Property
        Public ReadOnly Property CreateTime() As DateTime
            Get
                Return DateTime.FromFileTime(BitConverter.ToInt64(Data, 4))
            End Get
        End Property
        Public ReadOnly Property LastAccessTime() As DateTime
            Get
                Return DateTime.FromFileTime(BitConverter.ToInt64(Data, 12))
            End Get
        End Property
        Public ReadOnly Property LastWriteTime() As DateTime
            Get
                Return DateTime.FromFileTime(BitConverter.ToInt64(Data, 20))
            End Get
        End Property
        Public ReadOnly Property FileSize() As Long
            Get
                ' Offset 28 holds the high 32 bits and offset 32 the low bits. For example, high 1
                ' and low 5 give 4294967296 + 5 = 4294967301.
                Return CLng(BitConverter.ToUInt32(Data, 32)) + (CLng(BitConverter.ToUInt32(Data, 28)) << 32)
            End Get
        End Property
        Public ReadOnly Property FileSizeString() As String
            Get
                ' Picks the unit by size, so 1536 bytes falls below 1048576 and is shown as "1.50
                ' KB".
                Select Case FileSize
                    Case Is < 1024
                        Return FileSize & " B"
                    Case Is < 1048576
                        Return Format(FileSize / 1024, "0.00") & " KB"
                    Case Else
                        Return Format(FileSize / 1048576, "0.00") & " MB"
                End Select
            End Get
        End Property
        Public ReadOnly Property dwReserved0() As Int32
            Get
                Return BitConverter.ToInt32(Data, 36)
            End Get
        End Property
        Public ReadOnly Property dwReserved1() As Int32
            Get
                Return BitConverter.ToInt32(Data, 40)
            End Get
        End Property
        Public ReadOnly Property FileName() As String
            Get
                ' Reads 256 bytes from offset 44 and keeps only the text before the first null.
                Return Encoding.ASCII.GetString(Data, 44, 256).Split(CChar(vbNullChar))(0) 'MAX_PATH = 260
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Passing isfile True keeps entries whose directory bit is clear, and False keeps directories.
    ''' The array grows by one slot for each kept entry, and the search handle is closed once
    ''' InternetFindNextFile reports no further entry.
    ''' </summary>
    Private Function GetFilesOrDirectories(ByVal srch As String, ByVal isfile As Boolean) As String()
        Dim c As Integer, h As IntPtr, z As New FIND_DATA, elem As Integer
        Dim found As String() = New String() {}
        Err.Clear()
        h = FtpFindFirstFile(hFtp, srch, z.Data, 0, Nothing)
        If Not h.Equals(IntPtr.Zero) Then
            Do
                If z.IsDirectory <> isfile Then
                    ReDim Preserve found(elem)
                    found(elem) = z.FileName
                    elem += 1
                End If
            Loop While InternetFindNextFile(h, z.Data)
            InternetCloseHandle(h)
        Else
            ' Declare calls record their Win32 error, so this reads the failure code from
            ' FtpFindFirstFile.
            c = Marshal.GetLastWin32Error
            Select Case c
                ' For this code the server's last response text is fetched and thrown as the
                ' exception message.
                Case 12003
                    Dim Fault As Integer = 0
                    Dim Length As Integer = 0
                    InternetGetLastResponseInfo(Fault, Nothing, Length)
                    ' The buffer is one character longer than the reported length, and the padding
                    ' spaces stay in the message.
                    Dim msg As String = Space(Length + 1)
                    InternetGetLastResponseInfo(Fault, msg, Length)
                    Throw New Exception(msg)
                Case 18
                    ' No more files: nothing matched, so the empty array is returned.
                    Return found
                Case Else
                    Throw New WindowsException(c)
            End Select
        End If
        Return found
    End Function
    ''' <summary>
    ''' The transfer type is combined with the do-not-cache flag. ASCII is the default, so binary
    ''' content must pass BINARY explicitly.
    ''' </summary>
    Public Sub PutFile(ByVal src As String, ByVal des As String, _
                        Optional ByVal FtpTransferType As FtpTranferTypes = FtpTranferTypes.ASCII)
        CheckOpen("PutFile")
        Err.Clear()
        If Not FtpPutFile(hFtp, src, des, FtpTransferType Or INTERNET_FLAG_DONT_CACHE, 0&) Then
            Throw New WindowsException()
        End If
    End Sub
    Public Sub GetFile(ByVal src As String, ByVal des As String, Optional ByVal FtpTransferType As FtpTranferTypes = FtpTranferTypes.ASCII)
        CheckOpen("GetFile")
        Err.Clear()
        ' fFailIfExists is False, so an existing local file at des is overwritten; ReadGetFile
        ' depends on this because its temp file already exists.
        If Not FtpGetFile(hFtp, src, des, False, FILE_ATTRIBUTE_NORMAL, FtpTransferType, 0&) Then
            Throw New WindowsException()
        End If
    End Sub
    Public Sub DeleteFile(ByVal file As String)
        CheckOpen("DeleteFile")
        If Not FtpDeleteFile(hFtp, file) Then
            Throw New WindowsException()
        End If
    End Sub
    Private Sub MakeDirectory(ByVal path As String)
        CheckOpen("MakeDirectory")
        If Not FtpCreateDirectory(hFtp, path) Then
            Throw New WindowsException()
        End If
    End Sub
    ''' <summary>
    ''' Creates missing ancestors first through recursion. For "/a/b": "/a/b" is absent, so it
    ''' recurses to "/a", which recurses to "/", which stops because its length is 1. Then "/a" and
    ''' "/a/b" are created in that order.
    ''' </summary>
    Private Sub FtpMkDir(ByVal path As String)
        If DirectoryExists(path) Then Exit Sub
        If path.Length <= 1 Then Exit Sub
        FtpMkDir(GetParrentDirectory(path))
        ' Creation errors are swallowed, so a directory that appeared meanwhile or a refused
        ' request does not raise here.
        Try
            MakeDirectory(path)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Raises no error when the directory already exists. CheckOpen runs first inside
    ''' DirectoryExists, so it throws FtpClosedExpection when closed.
    ''' </summary>
    Public Sub MkDir(ByVal path As String)
        FtpMkDir(path)
    End Sub
    Public Sub RemoveDirectory(ByVal path As String)
        CheckOpen("RemoveDirectory")
        If Not FtpRemoveDirectory(hFtp, path) Then
            Throw New WindowsException()
        End If
    End Sub
#End Region

#Region "Modify Base Component"
    ''' <summary>
    ''' Releases the FTP handles only on explicit disposal, not from finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
        If disposing Then
            Close()
        End If
    End Sub
#End Region

#Region "Shared Helpers PathCombine,ReadPutFile,ReadGetFile"
    Public Delegate Sub CloseHandle(ByVal h As IntPtr)

    Public Overloads Shared Function PathCombine(ByVal p1 As String, ByVal p2 As String) As String
        If p1.EndsWith("/") Then
            Return p1 & p2
        End If
        Return p1 & "/" & p2
    End Function
    ''' <summary>
    ''' Writes the text to a new temp file, uploads it in ASCII mode, and then deletes the temp file
    ''' even if the upload threw; a failed delete is ignored.
    ''' </summary>
    Public Sub WritePutFile(ByVal ftppath As String, ByVal text As String)
        Dim f As String = Path.GetTempFileName
        Try
            File.AppendAllText(f, text)
            PutFile(f, ftppath, FtpTranferTypes.ASCII)
        Finally
            Try
                File.Delete(f)
            Catch ex As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Downloads into a new temp file in ASCII mode, reads it back as text, and then deletes it; a
    ''' failed delete is ignored.
    ''' </summary>
    Public Function ReadGetFile(ByVal ftppath) As String
        Dim f As String = Path.GetTempFileName
        Try
            GetFile(ftppath, f, FtpTranferTypes.ASCII)
            Return File.ReadAllText(f)
        Finally
            Try
                File.Delete(f)
            Catch ex As Exception
            End Try
        End Try
    End Function

#End Region

End Class
''' <summary>
''' Carries a Win32 error code together with a readable message for it.
''' </summary>
Public Class WindowsException
    Inherits Exception

    Private Declare Function FormatMessage Lib "kernel32.dll" Alias "FormatMessageA" ( _
                                    ByVal dwflags As FormatMessageFlags, _
                                    ByVal lpsrc As IntPtr, _
                                    ByVal dwMessageID As Integer, _
                                    ByVal dwLanguageID As Integer, _
                                    ByVal lpbuffer As StringBuilder, _
                                    ByVal nsize As Integer, _
                                    ByVal args() As IntPtr) As Integer
    Private Enum FormatMessageFlags
        FORMAT_MESSAGE_FROM_SYSTEM = &H1000
    End Enum
    Private m_en As Integer
    ''' <summary>
    ''' Uses the last Win32 error left by the most recent Declare call, so it must be constructed
    ''' immediately after the failing call.
    ''' </summary>
    Public Sub New()
        Me.New(Marshal.GetLastWin32Error)
    End Sub
    Public Sub New(ByVal [error] As Integer)
        MyBase.New(GetWindowsErrorMessage([error]))
        m_en = [error]
    End Sub
    ''' <summary>
    ''' Asks the system for the message text. If FormatMessage returns 0, it falls back to the
    ''' built-in texts for a few codes and otherwise shows the number in decimal and hex, so 12345
    ''' gives "WIN32 Error #: 12345 (0x00003039)".
    ''' </summary>
    Public Shared Function GetWindowsErrorMessage(ByVal e As Integer) As String
        Dim sb As New StringBuilder(1024)
        If FormatMessage(FormatMessageFlags.FORMAT_MESSAGE_FROM_SYSTEM, Nothing, e, 0, sb, sb.Capacity, Nothing) Then
            Return "Windows Error " & e & ":" & vbCrLf & sb.ToString.Trim
        Else
            Select Case e
                Case 12002
                    Return "The request has timed out."
                Case 12005
                    Return "The URL is invalid."
                Case 12013
                    Return "The username is incorrect."
                Case 12014
                    Return "The supplied password is incorrect."
                Case 12029
                    Return "The attempt to connect to the server failed."
                Case 12031
                    Return "The connection with the server has been reset."
                Case Else
                    Return String.Format("WIN32 Error #: {0} (0x{1})", e.ToString, e.ToString("X8"))
            End Select
        End If
    End Function
    Public ReadOnly Property WIN32ErrorNumber() As Integer
        Get
            Return m_en
        End Get
    End Property
End Class
