Imports System.Reflection
Imports System.Windows.Forms
Imports System.Text
Public Interface IScanner
    Inherits IDisposable
    ''' <summary>
    ''' Scan Event Handler
    ''' </summary>
    ''' <param name="source">Initiating of Scan.</param>
    ''' <param name="e">Scanned Value.</param>
    Event Scan(ByVal source As Object, ByVal e As ScanEventArgs)

    ReadOnly Property Assembly() As Assembly

    ''' <summary>
    ''' Enabled is set and read per form.
    ''' </summary>
    Property Enabled(ByVal frm As Form) As Boolean

    ReadOnly Property IsScanner() As Boolean

    ReadOnly Property SerialNumber() As String


    ''' <summary>
    ''' Scan EventArgs
    ''' </summary>
    Class ScanEventArgs
        Inherits EventArgs

        Private m_sv As String

        Public Sub New(ByVal ScanVal As String)
            m_sv = ScanVal
        End Sub

        Public ReadOnly Property Scan() As String
            Get
                Return m_sv
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return m_sv
        End Function
    End Class

End Interface


Public Class DefaultScanner
    Implements IScanner


#Region " P/Invoke Definitions "
    ' Constants 
    Const METHOD_BUFFERED As Integer = 0
    Const FILE_ANY_ACCESS As Integer = 0
    Const FILE_DEVICE_HAL As Integer = 257
    Const ERROR_NOT_SUPORTED As Integer = 50
    Const ERROR_INSUFFICIENT_BUFFER As Integer = 122

    Const IOCTL_HAL_GET_DEVICE_ID As Integer = &H1010054
    ' Approved Declaration of KernelIoControl from MSDN:
    Declare Function KernelIoControl Lib "CoreDll.dll" ( _
        ByVal dwIoControlCode As Int32, _
        ByVal lpInBuff As IntPtr, _
        ByVal nInBuffSize As Int32, _
        ByVal lpOutBuff() As Byte, _
        ByVal nOutBuffSize As Int32, _
        ByRef lpBytesReturned As Int32 _
     ) As Boolean

#End Region ' P/Invoke Definitions 

#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    Public Event Scan(ByVal source As Object, ByVal e As IScanner.ScanEventArgs) Implements IScanner.Scan


    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

    End Sub


    ''' <summary>
    ''' Assembly Property
    ''' </summary>
    Public ReadOnly Property Assembly() As Assembly Implements IScanner.Assembly
        Get
            Return Assembly.GetExecutingAssembly()
        End Get
    End Property

    ''' <summary>
    ''' Enabled Property
    ''' </summary>
    ''' <param name="frm">Form to Check if Enabled</param>
    Public Property Enabled(ByVal frm As System.Windows.Forms.Form) As Boolean Implements IScanner.Enabled
        Get
            ' The default scanner does not support enable/disable
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' The default scanner does not support enable/disable
        End Set
    End Property

    ''' <summary>
    ''' IsScanner Property
    ''' </summary>
    Public ReadOnly Property IsScanner() As Boolean Implements IScanner.IsScanner
        Get
            ' False lets callers tell this fallback apart from a loaded scanner component.
            Return False
        End Get
    End Property

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

        End If
        ' Marking disposed on every call keeps repeated Dispose calls harmless.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    ''' <summary>
    ''' Overridable Dispose
    ''' </summary>
    Public Overloads Sub Dispose() Implements IScanner.Dispose
        ' Do not change or add Me code.
        ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

    ' New Overloads
    ''' <summary>
    ''' GetNewScanner
    ''' </summary>
    ''' <param name="path">Path to look for the scanner assembly</param>
    ''' <returns>Loaded Scanner component</returns>
    Public Overloads Shared Function GetNewScanner(ByVal path As String) As IScanner
        Dim Asm As [Assembly]
        Try
            ' A missing or unloadable Scanner.dll falls through to the default scanner rather
            ' than throwing.
            Asm = [Assembly].LoadFrom(path & "\Scanner.dll")
            Try
                Dim t As Type
                For Each t In Asm.GetTypes()
                    ' The first public, non-abstract type implementing IScanner wins, in the
                    ' order GetTypes returns them.
                    If t.IsPublic AndAlso Not t.IsAbstract Then
                        Dim sc As Type
                        For Each sc In t.GetInterfaces()
                            ' Type identity must match, so the plug-in has to bind to this
                            ' same IScanner type for the check to succeed.
                            If sc.Equals(GetType(IScanner)) Then
                                ' Needs a parameterless constructor; a failure here is caught
                                ' below and yields the default scanner.
                                Return CType(Activator.CreateInstance(t), IScanner)
                            End If
                        Next
                    End If
                Next
                Return New DefaultScanner
            Catch ex As Exception
                Return New DefaultScanner
            End Try
        Catch ex As Exception
            Return New DefaultScanner
        Finally
            Asm = Nothing
        End Try
    End Function

    Public Shared ReadOnly Property DeviceID() As String
        Get
            ' Twenty bytes is exactly the five-DWORD header described below, so the first call
            ' can at least report the size it needs.
            Dim outBuff((5 * 4) - 1) As Byte
            Dim sb As New StringBuilder

            Const METHOD_BUFFERED As Integer = 0
            Const FILE_ANY_ACCESS As Integer = 0
            Const FILE_DEVICE_HAL As Integer = 257
            ' Same value as the class-level constant: 257 shifted 16 gives &H1010000, 21
            ' shifted 2 gives &H54, so &H1010054.
            Const IOCTL_HAL_GET_DEVICE_ID As Integer = (FILE_DEVICE_HAL * (2 ^ 16)) Or (FILE_ANY_ACCESS * (2 ^ 14)) Or (21 * (2 ^ 2)) Or METHOD_BUFFERED
            Const ERROR_NOT_SUPPORTED As Integer = 50
            Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
            Dim bDone As Boolean = False
            Dim nOutBytes As Integer
            Dim i As Integer = 0
            Dim nFirstByte As Integer
            Dim nPreLen As Integer
            Dim nPostLen As Integer
            Dim nPreOffset As Integer
            Dim nPostOffset As Integer

            Dim buffSize As Integer
            buffSize = outBuff.Length
            ' The first DWORD of the output buffer holds the buffer size going in; the call
            ' reads it as dwSize.
            BitConverter.GetBytes(buffSize).CopyTo(outBuff, 0)
            nOutBytes = 0

            ' Loops until the call succeeds; any error other than the two handled ones ends it
            ' with an exception.
            Do While Not bDone
                If KernelIoControl(IOCTL_HAL_GET_DEVICE_ID, IntPtr.Zero, 0, outBuff, buffSize, nOutBytes) Then
                    bDone = True
                Else
                    Dim e As Integer = Runtime.InteropServices.Marshal.GetLastWin32Error()
                    If e = ERROR_NOT_SUPORTED Then
                        ' This exception is not caught here, so it reaches callers of
                        ' SerialNumber.
                        Throw New NotSupportedException("GetDeviceID is not supported")
                    ElseIf e = ERROR_INSUFFICIENT_BUFFER Then
                        ' On insufficient buffer the code takes the first four bytes as the
                        ' size needed, then retries with a buffer that size whose first DWORD
                        ' again carries it.
                        buffSize = BitConverter.ToInt32(outBuff, 0)
                        outBuff = New Byte(buffSize) {}
                        BitConverter.GetBytes(buffSize).CopyTo(outBuff, 0)
                    Else
                        Throw New Exception("Unexpected Error")
                    End If
                End If
            Loop
            ' Under 20 bytes there is no full header to read offsets from, so the raw bytes
            ' are returned as hex.
            If nOutBytes < 20 Then
                For i = 0 To nOutBytes - 1
                    sb.Append(outBuff(i).ToString("X2"))
                Next
            Else
                ' If an offset or length points past the buffer, the text built so far is
                ' returned, possibly without the dash or platform part.
                Try
                    ' DeviceID Struct
                    ' 0    DWORD dwSize
                    ' 4    DWORD dwPresetIDOffset
                    ' 8    DWORD dwPresetIDLength
                    ' 12   DWORD dwPlatformIDOffset
                    ' 16   DWORD dwPlatformIDLength
                    nPreOffset = BitConverter.ToInt32(outBuff, 4)
                    nPreLen = BitConverter.ToInt32(outBuff, 8)
                    nPostOffset = BitConverter.ToInt32(outBuff, 12)
                    nPostLen = BitConverter.ToInt32(outBuff, 16)
                    ' Now we read the actual data.
                    For i = nPreOffset To nPreOffset + nPreLen - 1
                        ' Example: preset bytes 0A 1B and platform byte 02 give "0A1B-02".
                        sb.Append(outBuff(i).ToString("X2"))
                    Next
                    sb.Append("-")
                    For i = nPostOffset To nPostOffset + nPostLen - 1
                        sb.Append(outBuff(i).ToString("X2"))
                    Next
                Catch ex As Exception
                    ' you can get a system array index out of bound error if your DeviceID byte array is too short.
                End Try
            End If

            Return sb.ToString
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String Implements IScanner.SerialNumber
        Get
            ' Queries the device on every read; nothing is cached.
            Return DeviceID
        End Get
    End Property

End Class
