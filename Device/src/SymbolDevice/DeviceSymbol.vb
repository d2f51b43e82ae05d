' Implements the device abstraction for Symbol terminals, reporting a fixed name and application
' folder and creating barcode scanners. The serial number is taken from the terminal's ESN, falls
' back to a hex rendering of its unique unit ID, and only if that read throws falls back to a
' kernel device-ID query. That query fills a caller-sized buffer, growing it when the kernel
' reports it is too small.
Imports System.Text
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports DeviceBase

Namespace SymbolDevice
Public Class DeviceSymbol
    Implements IDevice

#Region "Utility Code From MS CAB"

    ''' <summary>
    ''' SetLastError is True so that DeviceID can read the failure reason with
    ''' Marshal.GetLastWin32Error right after a False return.
    ''' </summary>
    <DllImport("CoreDll.dll", EntryPoint:="KernelIoControl", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function KernelIoControl( _
    ByVal dwIoControlCode As Integer, _
    ByVal lpInBuff As IntPtr, _
    ByVal nInBuffSize As Integer, _
    ByVal lpOutBuff As Byte(), _
    ByVal nOutBuffSize As Integer, _
    ByRef lpBytesReturned As Integer) _
    As Boolean
    End Function

#End Region

    Const METHOD_BUFFERED As Integer = 0
    Const FILE_ANY_ACCESS As Integer = 0
    Const FILE_DEVICE_HAL As Integer = &H101

    Const ERROR_NOT_SUPORTED As Integer = 50
    Const ERROR_INSUFFICIENT_BUFFER As Integer = 122

    Const IOCTL_HAL_GET_DEVICE_ID As Integer = &H1010054

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements IDevice.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly
        End Get
    End Property

    Public ReadOnly Property DeviceName() As String Implements IDevice.DeviceName
        Get
            Return "Symbol"
        End Get
    End Property

    Public ReadOnly Property IPSM() As String Implements IDevice.IPSM
        Get
            Return "\Application"
        End Get
    End Property

    ''' <summary>
    ''' An exception from ESN is swallowed and leaves s empty. Only then is UniqueUnitID rendered as
    ''' two upper-case hex digits per byte, so bytes 0x0A, 0xFF give "0AFF". DeviceID is reached
    ''' only when that read throws, and it can throw in turn.
    ''' </summary>
    Public ReadOnly Property SerialNumber() As String Implements IDevice.SerialNumber
        Get
            Dim s As String = String.Empty
            Dim term As New Symbol.ResourceCoordination.TerminalInfo()
            Try
                s = term.ESN
            Catch ex As Exception

            End Try

            Try
                If s Is Nothing Then s = String.Empty
                If s.Length = 0 Then
                    For Each b As Byte In term.UniqueUnitID
                        s &= b.ToString("X2")
                    Next
                End If
            Catch ex As Exception
                Return DeviceID
            End Try
            Return s
        End Get
    End Property
    Private ReadOnly Property DeviceID() As String
        Get
            Dim Done As Boolean
            Dim ByteArraySize As Integer
            Dim bytesReturned As Integer

            ' Get device information from OAL.  Call KernelIoControl() with 
            ' IOCTL_GET_DEVICE_INFO.  This method works on Windows 2003 and
            ' above only.
            Dim deviceInfoByteArray(19) As Byte
            Dim DeviceIDBuilder As New StringBuilder

            Done = False
            ByteArraySize = deviceInfoByteArray.Length()
            ' The first four bytes carry the buffer size as an Int32 for the kernel call. On an
            ' insufficient-buffer error the same four bytes are read back as the size needed.
            BitConverter.GetBytes(ByteArraySize).CopyTo(deviceInfoByteArray, 0)
            bytesReturned = 0

            ' The loop exits only on success or by throwing. Each insufficient-buffer error
            ' reallocates the buffer, writes the new size into it and retries.
            While Not Done
                If KernelIoControl(IOCTL_HAL_GET_DEVICE_ID, IntPtr.Zero, 0, deviceInfoByteArray, ByteArraySize, bytesReturned) = True Then
                    Done = True ' We succeeded.
                Else
                    Select Case Marshal.GetLastWin32Error()
                        ' Check for error codes.
                        Case ERROR_NOT_SUPORTED
                            Throw New NotSupportedException("GetDeviceID is not supported")
                        Case ERROR_INSUFFICIENT_BUFFER
                            ByteArraySize = BitConverter.ToInt32(deviceInfoByteArray, 0)
                            deviceInfoByteArray = New Byte(ByteArraySize) {}
                            BitConverter.GetBytes(ByteArraySize).CopyTo(deviceInfoByteArray, 0)
                        Case Else
                            Throw New Exception("Unexpected Error")
                    End Select
                End If
            End While

            ' With fewer than 20 bytes returned, the raw bytes are hex-encoded as they are.
            If bytesReturned < 20 Then
                ' The returned Microsoft serial number.
                For Idx As Integer = 0 To bytesReturned - 1
                    DeviceIDBuilder.Append(deviceInfoByteArray(Idx).ToString("X2"))
                Next Idx
            Else
                Try
                    Dim PresetIDOffset As Integer
                    Dim PresetIDSize As Integer
                    Dim PlatformIDOffset As Integer
                    Dim PlatformIDSize As Integer

                    ' Retrieve the offsets and sizes for building the Preset ID and 
                    ' Platform ID.
                    PresetIDOffset = BitConverter.ToInt32(deviceInfoByteArray, 4)
                    PresetIDSize = BitConverter.ToInt32(deviceInfoByteArray, 8)
                    PlatformIDOffset = BitConverter.ToInt32(deviceInfoByteArray, 12)
                    PlatformIDSize = BitConverter.ToInt32(deviceInfoByteArray, 16)

                    ' Build the Preset ID.
                    For Idx As Integer = PresetIDOffset To PresetIDOffset + PresetIDSize - 1
                        DeviceIDBuilder.Append(deviceInfoByteArray(Idx).ToString("X2"))
                    Next Idx

                    DeviceIDBuilder.Append("-")

                    ' Build the Platform ID.
                    For Idx As Integer = PlatformIDOffset To PlatformIDOffset + PlatformIDSize - 1
                        DeviceIDBuilder.Append(deviceInfoByteArray(Idx).ToString("X2"))
                    Next Idx
                Catch ex As Exception
                End Try
            End If

            Return DeviceIDBuilder.ToString()
        End Get
    End Property

    Public ReadOnly Property Storage() As String Implements DeviceBase.IDevice.Storage
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The parent control is not used. Each call builds a separate Scanner with its own reader and
    ''' read buffer.
    ''' </summary>
    Public Function GetNewScanner(ByVal parent As System.Windows.Forms.Control) As DeviceBase.IScanner Implements DeviceBase.IDevice.GetNewScanner
        Return New Scanner
    End Function
End Class
End Namespace
