' Keeps a bindable list of remote devices found as folders on an FTP server, and acts as the one
' FTP gateway those devices use. Load rebuilds the list, and AddNewItems adds at most one unseen
' device per call. AddDevice wires each device's events to the handler methods here, which do
' reads, writes, existence checks, deletes and file transfers for it. All FTP work is bracketed by
' the counted ftpopen property: True opens the connection if needed and increments a count, while
' False decrements it and closes at zero. Every True therefore needs a matching False.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Imports System.ComponentModel

Public Class RemoteDeviceList
    Inherits BindingList(Of RemoteDevice)
    Implements IDisposable

    ''' <summary>
    ''' Shared connection and also the lock object for ftpopen, so it must not be used for FTP work
    ''' after Dispose sets it to Nothing.
    ''' </summary>
    Private m_Ftp As Ftp
    Private m_isdemo As Boolean
    Private m_pver As Integer

    ''' <summary>
    ''' The list allows in-place edits but no binding-driven adds or removes; isdemo and vversion
    ''' are passed on to every RemoteDevice created.
    ''' </summary>
    Public Sub New(ByVal isdemo As Boolean, ByVal vversion As Integer)
        AllowEdit = True
        AllowNew = False
        AllowRemove = False
        m_isdemo = isdemo
        m_pver = vversion
        m_Ftp = New Ftp
    End Sub

    ''' <summary>
    ''' A folder under the current directory counts as a device only if it holds a subfolder named
    ''' Globals.base.FtpAppName. Errors are swallowed, so a failed listing leaves the list partial
    ''' or empty.
    ''' </summary>
    Public Sub Load()
        Me.Clear()
        Try
            ftpopen = True
            Dim dirs() As String = m_Ftp.GetDirectories(m_Ftp.CWD)
            For Each dir As String In dirs
                If m_Ftp.DirectoryExists(Ftp.PathCombine(dir, Globals.base.FtpAppName)) = True Then
                    AddDevice(New RemoteDevice(dir, m_isdemo, m_pver))
                End If
            Next
        Catch exc As Exception

        Finally
            ftpopen = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True right after adding the first unknown device. With folders A, B and C on the
    ''' server and only A in the list, the first call adds B, the second adds C, and the third
    ''' returns False.
    ''' </summary>
    Public Function AddNewItems() As Boolean
        Try
            ftpopen = True
            Dim dirs() As String = m_Ftp.GetDirectories(m_Ftp.CWD)
            For Each dir As String In dirs
                If m_Ftp.DirectoryExists(Ftp.PathCombine(dir, Globals.base.FtpAppName)) = True Then
                    If Me.FindBySerial(dir) Is Nothing Then
                        AddDevice(New RemoteDevice(dir, m_isdemo, m_pver))
                        Return True
                    End If
                End If
            Next
        Catch exc As Exception

        Finally
            ftpopen = False
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Creates the device's ExDirectory on the server first. Handlers are attached before Init so
    ''' Init can already reach FTP through them; Add then raises ListChanged.
    ''' </summary>
    Private Sub AddDevice(ByVal d As RemoteDevice)
        m_Ftp.MkDir(d.ExDirectory)
        AddHandler d.BeginUpdate, AddressOf Me.doBeginUpdate
        AddHandler d.GetFtpFileText, AddressOf Me.doGetFtpFileText
        AddHandler d.PutFtpFileText, AddressOf Me.doPutFtpFileText
        AddHandler d.IsFtpConnected, AddressOf Me.doIsFtpConnected
        AddHandler d.FtpFileExists, AddressOf Me.doFtpFileExists
        AddHandler d.FtpDeleteFile, AddressOf Me.doFtpDeleteFile
        AddHandler d.EndUpdate, AddressOf Me.doEndUpdate
        AddHandler d.PutFile, AddressOf Me.doPutFile
        AddHandler d.GetFile, AddressOf Me.doGetFile
        d.Init()
        Me.Add(d)
    End Sub

    ''' <summary>
    ''' Only the last path segment is compared, case-insensitively, so "/root/AB12" matches serial
    ''' "ab12"; the first match wins.
    ''' </summary>
    Public Function FindBySerial(ByVal d As String) As RemoteDevice
        Dim foldername As String = Path.GetFileName(d)
        For Each Device As RemoteDevice In Me
            If foldername.Equals(Device.Serial, StringComparison.CurrentCultureIgnoreCase) Then
                Return Device
            End If
        Next
        Return Nothing
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If m_Ftp IsNot Nothing Then
                    m_Ftp.Dispose()
                    m_Ftp = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' Brackets the check with ftpopen, so a closed connection is opened to test it and then closed
    ''' again if no one else holds it.
    ''' </summary>
    Public ReadOnly Property IsConnected
        Get
            ftpopen = True
            Try
                Return m_Ftp.isOpen
            Finally
                ftpopen = False
            End Try
        End Get
    End Property

    Private m_ftpopencount As Integer = 0
    ''' <summary>
    ''' Reading returns whether any caller currently holds the connection.
    ''' </summary>
    Private Property ftpopen() As Boolean
        Get
            System.Threading.Monitor.Enter(m_Ftp)
            Try
                Return (m_ftpopencount > 0)
            Finally
                System.Threading.Monitor.Exit(m_Ftp)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            System.Threading.Monitor.Enter(m_Ftp)
            Try
                If Value Then
                    If m_Ftp.isOpen = False Then
                        Try
                            ' An open failure is ignored and the count still rises, so callers
                            ' carry on with a closed connection; the next True from zero retries
                            ' the open.
                            m_Ftp.Open(My.Settings.FTPPath, My.Settings.OFtpPort, My.Settings.OFtpUser, My.Settings.OFtpPassword, My.Settings.OFtpPassive)
                        Catch ex As Exception

                        End Try

                    End If
                    m_ftpopencount += 1

                Else
                    ' The close happens only when the last holder releases. Clamping to zero keeps
                    ' an unmatched False from pushing later opens below the close threshold.
                    m_ftpopencount -= 1
                    If m_ftpopencount <= 0 AndAlso m_Ftp.isOpen Then
                        m_Ftp.Close()
                    End If
                    If m_ftpopencount < 0 Then
                        m_ftpopencount = 0
                    End If
                End If
            Finally
                System.Threading.Monitor.Exit(m_Ftp)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Takes a hold without releasing it, so the connection stays open across several device calls
    ''' until doEndUpdate. For example, BeginUpdate sets the count to 1, a file read goes to 2 then
    ''' back to 1 without closing, and EndUpdate reaches 0 and closes.
    ''' </summary>
    Public Sub doBeginUpdate()
        ftpopen = True
    End Sub

    Public Sub doGetFtpFileText(ByVal file As String, ByRef text As String)
        ftpopen = True
        Try
            text = m_Ftp.ReadGetFile(file)
        Finally
            ftpopen = False
        End Try
    End Sub

    Public Sub doPutFtpFileText(ByVal file As String, ByVal text As String)
        ftpopen = True
        Try
            m_Ftp.WritePutFile(file, text)
        Finally
            ftpopen = False
        End Try
    End Sub

    ''' <summary>
    ''' Reads the state without touching the count, so this never opens a connection.
    ''' </summary>
    Public Sub doIsFtpConnected(ByRef connected As Boolean)
        connected = m_Ftp.isOpen
    End Sub

    Public Sub doFtpFileExists(ByVal file As String, ByRef exists As Boolean)
        ftpopen = True
        Try
            exists = m_Ftp.FileExists(file)
        Finally
            ftpopen = False
        End Try
    End Sub

    Public Sub doFtpDeleteFile(ByVal file As String)
        ftpopen = True
        Try
            m_Ftp.DeleteFile(file)
        Finally
            ftpopen = False
        End Try
    End Sub

    Public Sub doEndUpdate()
        ftpopen = False
    End Sub

    ''' <summary>
    ''' Transfers use ASCII mode, as does doPutFile.
    ''' </summary>
    Public Sub doGetFile(ByVal src As String, ByVal des As String)
        ftpopen = True
        Try
            m_Ftp.GetFile(src, des, Ftp.FtpTranferTypes.ASCII)
        Finally
            ftpopen = False
        End Try
    End Sub
    Public Sub doPutFile(ByVal src As String, ByVal des As String)
        ftpopen = True
        Try
            m_Ftp.PutFile(src, des, Ftp.FtpTranferTypes.ASCII)
        Finally
            ftpopen = False
        End Try
    End Sub
    ''' <summary>
    ''' Does not take a hold through ftpopen, so it needs the connection already open, such as
    ''' inside BeginUpdate; it lists only .txt files.
    ''' </summary>
    Public Function DoListFiles(ByVal path As String) As String()
        Try
            Return m_Ftp.GetFiles(path, "*.txt")
        Catch exc As Exception
            'Ignore
        End Try
        ' Bounds of -1 give a zero-length array, so a failed listing returns empty rather than
        ' Nothing.
        Dim s(-1) As String
        Return s
    End Function
#End Region

End Class
