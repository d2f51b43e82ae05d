' Describes the device the program runs on: it finds the internal flash and removable card
' folders, reads a hardware ID through a kernel I/O control, and locates device-specific code.
' GetNewDevice loads device.dll from a folder and returns the first public concrete IDevice type
' it holds, or this class as a fallback. The constructor probes the file system once, and IPSM and
' Storage return what it found. GetNewScanner searches Assembly the same way for an IScanner and
' falls back to DefaultScanner.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Reflection


Public Class DefaultDevice
    Implements IDevice

    Private m_ipsm As String
    Private m_store As String

#Region "Flash storage locations vary"

    ''' <summary>
    ''' Probes each fixed list in order and keeps the first folder that exists, so a device with
    ''' both \IPSM and \DiskOnChip gets \IPSM. The probe runs only here, so folders that appear
    ''' later are never reported.
    ''' </summary>
    Public Sub New()
        If Directory.Exists("\IPSM") Then
            m_ipsm = "\IPSM"
        ElseIf Directory.Exists("\DiskOnChip") Then
            m_ipsm = "\DiskOnChip"
        ElseIf Directory.Exists("\Flash File Store") Then
            m_ipsm = "\Flash File Store"
        ElseIf Directory.Exists("\Flash Storage") Then
            m_ipsm = "\Flash Storage"
        ElseIf Directory.Exists("\Application") Then
            m_ipsm = "\Application"
        ElseIf Directory.Exists("\Built-in Storage") Then
            m_ipsm = "\Built-in Storage"
        ElseIf Directory.Exists("\Ipaq File Store") Then
            m_ipsm = "\Ipaq File Store"
        Else
            m_ipsm = String.Empty
        End If

        If Directory.Exists("\Storage Card") Then
            m_store = "\Storage Card"
        ElseIf Directory.Exists("\MultiMediaCard") Then
            m_store = "\MultiMediaCard"
        ElseIf Directory.Exists("\SDMMC DISK") Then
            m_store = "\SDMMC DISK"
        ElseIf Directory.Exists("\Compact Flash") Then
            m_store = "\Compact Flash"
        ElseIf Directory.Exists("\SDCard") Then
            m_store = "\SDCard"
        Else
            m_store = String.Empty
        End If
    End Sub
#End Region

#Region "Read a unique ID from the devices kernal"
    Private Const METHOD_BUFFERED = 0
    Private Const FILE_ANY_ACCESS = 0
    Private Const FILE_DEVICE_HAL = &H101
    Private Const ERROR_NOT_SUPORTED As Integer = 50
    Private Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
    Private Const IOCTL_HAL_GET_DEVICE_ID As Integer = &H1010054

    ''' <summary>
    ''' SetLastError lets SerialNumber read the failure code through Marshal.GetLastWin32Error; the
    ''' reply is written into the byte array passed as lpOutBuff.
    ''' </summary>
    <DllImport("CoreDll.dll", EntryPoint:="KernelIoControl", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function KernelIoControl(ByVal dwIoControlCode As Integer, ByVal lpInBuff As IntPtr, ByVal nInBuffSize As Integer, ByVal lpOutBuff() As Byte, ByVal nOutBuffSize As Integer, ByRef lpBytesReturned As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Returns the ID as uppercase hex. A reply of 20 bytes or more is split into two hex runs
    ''' joined by a dash, and a shorter reply is dumped byte by byte.
    ''' </summary>
    ReadOnly Property SerialNumber() As String Implements IDevice.SerialNumber
        Get
            Dim outBuffer() As Byte
            Dim outBuffSize As Integer
            Dim bytesReturned As Integer
            Dim success As Boolean
            outBuffer = New Byte(19) {}
            Dim shortDevID As New StringBuilder
            success = False
            outBuffSize = outBuffer.Length
            ' The first four bytes tell the call the buffer size; after ERROR_INSUFFICIENT_BUFFER
            ' the same slot is read back as the size required.
            BitConverter.GetBytes(outBuffSize).CopyTo(outBuffer, 0)
            bytesReturned = 0
            ' Loops again only after a resize, because every other error throws, so the loop ends
            ' either in success or in an exception.
            While (Not success)
                success = KernelIoControl(IOCTL_HAL_GET_DEVICE_ID, IntPtr.Zero, 0, outBuffer, outBuffSize, bytesReturned)
                If (Not success) Then
                    Dim nError As Integer = Marshal.GetLastWin32Error()

                    If nError = ERROR_NOT_SUPORTED Then

                        Throw New NotSupportedException("GetDeviceID is not supported")

                    ElseIf (nError = ERROR_INSUFFICIENT_BUFFER) Then

                        outBuffSize = BitConverter.ToInt32(outBuffer, 0)
                        ' New Byte(n) has n + 1 elements, so the array is one byte longer than the
                        ' size placed in its header.
                        outBuffer = New Byte(outBuffSize) {}
                        BitConverter.GetBytes(outBuffSize).CopyTo(outBuffer, 0)
                    Else

                        Throw New Exception("Unexpected Error")
                    End If
                End If
            End While

            ' A reply of 8 bytes gives 16 hex characters.
            If (bytesReturned < 20) Then
                For i As Integer = 0 To bytesReturned - 1
                    shortDevID.Append(outBuffer(i).ToString("X2"))
                Next
            Else

                Dim nPresetIDOffset As Integer
                Dim nPresetIDSize As Integer
                Dim nPlatformIDOffset As Integer
                Dim nPlatformIDSize As Integer

                Try
                    ' Offset and size pairs sit at bytes 4 to 19. For example, preset offset 20
                    ' size 4 and platform offset 24 size 8 give 8 hex characters, a dash, then 16.
                    ' If a pair points past the array, the exception is caught and the text built
                    ' so far is returned.
                    nPresetIDOffset = BitConverter.ToInt32(outBuffer, 4)
                    nPresetIDSize = BitConverter.ToInt32(outBuffer, 8)
                    nPlatformIDOffset = BitConverter.ToInt32(outBuffer, 12)
                    nPlatformIDSize = BitConverter.ToInt32(outBuffer, 16)

                    For i As Integer = nPresetIDOffset To (nPresetIDOffset + nPresetIDSize) - 1
                        shortDevID.Append(outBuffer(i).ToString("X2"))
                    Next

                    shortDevID.Append("-")

                    For i As Integer = nPlatformIDOffset To (nPlatformIDOffset + nPlatformIDSize) - 1
                        shortDevID.Append(outBuffer(i).ToString("X2"))
                    Next

                Catch ex As Exception
                End Try

            End If
            Return shortDevID.ToString

        End Get
    End Property
#End Region

    ''' <summary>
    ''' GetNewScanner searches this assembly, which for this class is the one that contains
    ''' DefaultDevice.
    ''' </summary>
    ReadOnly Property Assembly() As System.Reflection.Assembly Implements IDevice.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property
    ReadOnly Property DeviceName() As String Implements IDevice.DeviceName
        Get
            Return "Unknown Device"
        End Get
    End Property
    ReadOnly Property IPSM() As String Implements IDevice.IPSM
        Get
            Return m_ipsm
        End Get
    End Property
    ReadOnly Property Storage() As String Implements IDevice.Storage
        Get
            Return m_store
        End Get
    End Property


    ''' <summary>
    ''' If path\device.dll fails to load, a DefaultDevice is returned. Otherwise the first public,
    ''' non-abstract type in GetTypes order whose interfaces include IDevice is built with its
    ''' parameterless constructor. Errors from GetTypes or CreateInstance reach the caller.
    ''' </summary>
    Public Shared Function GetNewDevice(ByVal path As String) As IDevice
        Dim asbDevice As System.Reflection.Assembly
        Try
            asbDevice = System.Reflection.Assembly.LoadFrom(path + "\device.dll")
        Catch e As Exception
            Return New DefaultDevice()
        End Try

        Try
            For Each t As Type In asbDevice.GetTypes
                If t.IsPublic AndAlso Not t.IsAbstract Then
                    Dim ts() As Type = t.GetInterfaces
                    For Each i As Type In ts
                        If i.Equals(GetType(IDevice)) Then
                            Return CType(Activator.CreateInstance(t), IDevice)
                        End If
                    Next
                End If
            Next
            Return New DefaultDevice()
        Finally
            ' Clearing the local reference does not unload the assembly.
            asbDevice = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the same search as GetNewDevice, but for IScanner over Assembly. DefaultScanner itself
    ''' passes this test, so it may be found before the fallback is reached.
    ''' </summary>
    Function GetNewScanner(ByVal parent As Windows.Forms.Control) As DeviceBase.IScanner Implements IDevice.GetNewScanner

        For Each t As Type In Assembly.GetTypes

            If t.IsPublic AndAlso Not t.IsAbstract Then
                Dim ts() As Type = t.GetInterfaces
                For Each i As Type In ts
                    If i.Equals(GetType(IScanner)) Then
                        Return CType(Activator.CreateInstance(t), IScanner)
                    End If
                Next
            End If
        Next
        Return New DefaultScanner
    End Function
End Class
