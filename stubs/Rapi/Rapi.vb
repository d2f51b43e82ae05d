' Stand-in for the maker's ActiveSync (RAPI) library, IxrorelRapiLib.Rapi, and for the handheld it
' talks to. There is no ActiveSync and no handheld here: the "device" is a local folder named by the
' environment variable RAPI_DEVICE. A device path such as "\Program Files\App\Imports" is that
' folder's subfolder "Program Files/App/Imports". The device is connected while the folder exists.
' Its ID, CE major version and OEM name are kept in "RapiDevice.txt" in the folder (lines ID=,
' OsVerMajor=, Oem=), written on first use with a new ID, version 5 and no OEM name. Shell starts
' nothing: it appends the command to "Shell.log" in the folder; the cab installer (wceload) then
' takes the cab away, as it does after installing it.
Imports System.IO
Imports System.Text

Public Class Rapi
    Implements IDisposable

    Public Enum Status
        Connected
        Connecting
        Disconnected
    End Enum

    ''' <summary>Raised while a file is copied, with the bytes done so far.</summary>
    Public Event File_Step(ByVal at As Integer)
    Public Event ConnectionStatus_Change()

    Private m_status As Status = Status.Disconnected
    Private WithEvents m_watch As New Timer With {.Interval = 1000}

    Private Shared Function DeviceFolder() As String
        Return Environment.GetEnvironmentVariable("RAPI_DEVICE")
    End Function

    ''' <summary>The local file or folder of a device path.</summary>
    Private Shared Function Local(ByVal devicePath As String) As String
        Dim p As String = DeviceFolder()
        For Each part As String In devicePath.Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
            p = Path.Combine(p, part)
        Next
        Return p
    End Function

    Public ReadOnly Property ConnectionStatus() As Status
        Get
            Return m_status
        End Get
    End Property

    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return m_status = Status.Connected
        End Get
    End Property

    Private Sub SetStatus(ByVal s As Status)
        If s = m_status Then Return
        m_status = s
        RaiseEvent ConnectionStatus_Change()
    End Sub

    ''' <summary>Starts connecting; the connection is made once the device folder exists.</summary>
    Public Sub Open()
        If m_status <> Status.Disconnected Then Return
        SetStatus(Status.Connecting)
        m_watch.Start()
        m_watch_Tick(Me, EventArgs.Empty)
    End Sub

    Private Sub m_watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_watch.Tick
        Dim present As Boolean = Not String.IsNullOrEmpty(DeviceFolder()) AndAlso Directory.Exists(DeviceFolder())
        If present AndAlso m_status = Status.Connecting Then
            SetStatus(Status.Connected)
        ElseIf Not present AndAlso m_status = Status.Connected Then
            m_watch.Stop()
            SetStatus(Status.Disconnected)
        End If
    End Sub

    Public Sub Close()
        m_watch.Stop()
        SetStatus(Status.Disconnected)
    End Sub

    Public Sub Abort()
        Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_watch.Stop()
        m_watch.Dispose()
    End Sub

    ''' <summary>The lines Name=value of RapiDevice.txt, written with defaults on first use.</summary>
    Private Shared Function DeviceInfo(ByVal name As String, ByVal create As Boolean) As String
        Dim file As String = Local("RapiDevice.txt")
        If Not IO.File.Exists(file) Then
            If Not create Then Return String.Empty
            IO.File.WriteAllLines(file, New String() {"ID=" & Guid.NewGuid().ToString("N").ToUpper(), "OsVerMajor=5", "Oem="})
        End If
        For Each line As String In IO.File.ReadAllLines(file)
            If line.StartsWith(name & "=", StringComparison.OrdinalIgnoreCase) Then Return line.Substring(name.Length + 1).Trim()
        Next
        Return String.Empty
    End Function

    Public Function GetDeviceIDProgressLen() As Integer
        Return 1
    End Function

    ''' <summary>The device's ID; "" when it cannot be read.</summary>
    Public Function GetDeviceID(ByVal triggerEvents As Boolean, ByVal createIfMissing As Boolean) As String
        Try
            Dim id As String = DeviceInfo("ID", createIfMissing)
            If triggerEvents Then RaiseEvent File_Step(1)
            Return id
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Public Function GetCeOsVerMajor() As Integer
        Dim v As Integer
        If Integer.TryParse(DeviceInfo("OsVerMajor", True), v) Then Return v
        Return 0
    End Function

    ''' <summary>A Hand Held Products (Dolphin) handheld, by the device's OEM name.</summary>
    Public Function IsHHP(ByVal useCached As Boolean) As Boolean
        Return DeviceInfo("Oem", True).IndexOf("Dolphin", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Public Function IsHHP7600(ByVal useCached As Boolean) As Boolean
        Return IsHHP(useCached) AndAlso DeviceInfo("Oem", True).Contains("7600")
    End Function

    ''' <summary>A program of that file name runs (on this machine, which holds the device).</summary>
    Public Function IsRunning(ByVal exe As String) As Boolean
        Return Process.GetProcessesByName(Path.GetFileNameWithoutExtension(Local(exe))).Length > 0
    End Function

    Public Function DirectoryExists(ByVal p As String) As Boolean
        Return Directory.Exists(Local(p))
    End Function

    Public Function FileExists(ByVal p As String) As Boolean
        Return IO.File.Exists(Local(p))
    End Function

    ''' <summary>The file's length in bytes; -1 when there is no such file.</summary>
    Public Function FileLen(ByVal p As String) As Integer
        If Not FileExists(p) Then Return -1
        Return CInt(New FileInfo(Local(p)).Length)
    End Function

    ''' <summary>The names (without folder) of the files in a device folder that match pattern.</summary>
    Public Function GetFiles(ByVal dir As String, ByVal pattern As String) As String()
        If Not DirectoryExists(dir) Then Return New String() {}
        Return Array.ConvertAll(Directory.GetFiles(Local(dir), pattern), Function(f) Path.GetFileName(f))
    End Function

    Public Function ReadCeFile(ByVal p As String, ByVal triggerEvents As Boolean) As String
        Dim s As String = IO.File.ReadAllText(Local(p))
        If triggerEvents Then RaiseEvent File_Step(s.Length)
        Return s
    End Function

    Private Sub Copy(ByVal src As String, ByVal dst As String, ByVal overwrite As Boolean, ByVal triggerEvents As Boolean)
        If Not overwrite AndAlso IO.File.Exists(dst) Then Throw New IOException("The file " & dst & " already exists.")
        Using i As FileStream = IO.File.OpenRead(src), o As FileStream = IO.File.Create(dst)
            Dim buf(4095) As Byte
            Dim n As Integer = i.Read(buf, 0, buf.Length)
            While n > 0
                o.Write(buf, 0, n)
                If triggerEvents Then RaiseEvent File_Step(CInt(o.Position))
                n = i.Read(buf, 0, buf.Length)
            End While
        End Using
    End Sub

    Public Function CopyCEFileToPC(ByVal src As String, ByVal dst As String, ByVal overwrite As Boolean, ByVal triggerEvents As Boolean) As Boolean
        Try
            Copy(Local(src), dst, overwrite, triggerEvents)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>"" when copied, else the error text.</summary>
    Public Function CopyPCFileToCE(ByVal src As String, ByVal dst As String, ByVal overwrite As Boolean, ByVal triggerEvents As Boolean) As String
        Try
            Copy(src, Local(dst), overwrite, triggerEvents)
            Return String.Empty
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Writes text (UTF-8) to a device file; "" when written, else the error text.</summary>
    Public Function WriteToCEFile(ByVal text As String, ByVal dst As String, ByVal overwrite As Boolean, ByVal triggerEvents As Boolean) As String
        Try
            If Not overwrite AndAlso FileExists(dst) Then Throw New IOException("The file " & dst & " already exists.")
            IO.File.WriteAllText(Local(dst), text, New UTF8Encoding(False))
            If triggerEvents Then RaiseEvent File_Step(text.Length)
            Return String.Empty
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Function DeleteFile(ByVal p As String) As Boolean
        Try
            If Not FileExists(p) Then Return False
            IO.File.Delete(Local(p))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function MkDir(ByVal p As String) As Boolean
        Try
            Directory.CreateDirectory(Local(p))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Records the command in Shell.log; see the top of this file.</summary>
    Public Sub Shell(ByVal exe As String, ByVal args As String)
        IO.File.AppendAllText(Local("Shell.log"), exe & " " & args & Environment.NewLine)
        If Path.GetFileName(Local(exe)).Equals("wceload.exe", StringComparison.OrdinalIgnoreCase) Then
            Dim q As Integer = args.IndexOf(""""c)
            If q >= 0 AndAlso args.LastIndexOf(""""c) > q Then DeleteFile(args.Substring(q + 1, args.LastIndexOf(""""c) - q - 1))
        End If
    End Sub
End Class

''' <summary>Whether ActiveSync (or its successor, the Windows Mobile Device Center) is installed:
''' here, whether a device folder is set (RAPI_DEVICE).</summary>
Public Module RapiInstall
    Public Function IsRapiInstalled() As Boolean
        Return Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("RAPI_DEVICE"))
    End Function

    Public Function IsWindowsMobileDeviceCenterInstalled() As Boolean
        Return IsRapiInstalled()
    End Function
End Module
