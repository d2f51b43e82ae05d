' Stand-in for the Cipherlab 9700 SDK (Cipherlab.Reader, Cipherlab.SystemAPI): the members that the
' CL9700Scanner plug-in calls. While the reader is open, scans from StandIn.Hardware queue up and
' GetDecodeData hands them out. The reader's handle is a POSIX semaphore, posted once for each scan.
' The plug-in waits on it through WaitForSingleObject of Windows CE's coredll.dll, which this file
' also stands in for: Mono's dllmap sends that call to libc's sem_trywait (0 when a scan is waiting,
' else -1, after which the plug-in sleeps 10 ms and waits again). The map is made when the serial
' number is first read, as the programs do on loading the plug-in: Mono binds the call when it
' compiles the plug-in's listener, before that calls into this SDK. (A Scanner.dll.config beside the
' plug-in would not be read: the loaders open it as <folder>\Scanner.dll.)
Imports System.Runtime.InteropServices
Imports StandIn

Namespace Cipherlab.Reader
    Public NotInheritable Class ReaderEngineAPI
        Private Shared ReadOnly Waiting As New Queue(Of String)
        Private Shared m_hook As Hardware.ScannedEventHandler
        Private Shared m_handle As IntPtr = IntPtr.Zero
        Private Shared m_error As Integer
        ''' <summary>The reader's data-ready semaphore (a sem_t: 32 bytes on 64-bit Linux).</summary>
        Friend Shared ReadOnly Ready As IntPtr = Marshal.AllocHGlobal(32)

        Private Declare Function sem_init Lib "libc" (ByVal sem As IntPtr, ByVal pshared As Integer, ByVal value As UInteger) As Integer
        Private Declare Function sem_post Lib "libc" (ByVal sem As IntPtr) As Integer

        Shared Sub New()
            sem_init(Ready, 0, 0)
        End Sub

        Private Sub New()
        End Sub

        Public Shared Function InitReader() As Integer
            If m_hook Is Nothing Then
                m_hook = Hardware.Subscribe(Sub(code As String)
                                                SyncLock Waiting
                                                    If m_handle <> IntPtr.Zero Then
                                                        Waiting.Enqueue(code)
                                                        sem_post(m_handle)
                                                    End If
                                                End SyncLock
                                            End Sub)
            End If
            Return 0
        End Function

        Public Shared Function DeInitReader() As Integer
            Hardware.Unsubscribe(m_hook)
            m_hook = Nothing
            Return 0
        End Function

        ''' <summary>Opens the reader: 0 on success; 8 (in use) while another holder has it.</summary>
        Public Shared Function GetReaderHandle(ByRef handle As IntPtr) As Integer
            SyncLock Waiting
                If m_handle <> IntPtr.Zero Then
                    m_error = 8
                    Return -1
                End If
                m_handle = Ready
                handle = m_handle
                m_error = 0
                Return 0
            End SyncLock
        End Function

        Public Shared Function GetErrorCode() As Integer
            Return m_error
        End Function

        ''' <summary>The next scanned barcode, and its length (0 when none is waiting).</summary>
        Public Shared Function GetDecodeData(ByRef data As String, ByVal size As Integer) As Integer
            SyncLock Waiting
                If Waiting.Count = 0 Then Return 0
                data = Waiting.Dequeue
                If data.Length > size Then data = data.Substring(0, size)
                Return data.Length
            End SyncLock
        End Function

        Public Shared Function FreeReaderHandle(ByVal handle As IntPtr) As Integer
            SyncLock Waiting
                If handle = m_handle Then m_handle = IntPtr.Zero
                Waiting.Clear()
            End SyncLock
            Return 0
        End Function
    End Class

    Public NotInheritable Class other
        Private Sub New()
        End Sub

        Public Shared Function DataOutputSettings(ByVal mode As Integer, ByRef dataOption As Integer, ByRef dataLength As Integer, ByRef paddingOption As Integer, ByRef paddingChar1 As Integer, ByRef paddingChar2 As Integer, ByRef prefix As String, ByRef suffix As String) As Integer
            Return 0
        End Function
    End Class
End Namespace

Namespace Cipherlab.SystemAPI
    Public NotInheritable Class Member
        Private Sub New()
        End Sub

        ''' <summary>Adds to Mono's dllmap for all assemblies (assembly Zero), as a config file's dllentry.</summary>
        Private Declare Sub mono_dllmap_insert Lib "__Internal" (ByVal assembly As IntPtr, ByVal dll As String, ByVal func As String, ByVal tdll As String, ByVal tfunc As String)

        Shared Sub New()
            mono_dllmap_insert(IntPtr.Zero, "coredll.dll", "WaitForSingleObject", "libc.so.6", "sem_trywait")
        End Sub

        Public Class SysInfo
            Public SerialNumReadOnly As String = ""
        End Class

        Public Shared Function GetSysInfo(ByRef info As SysInfo) As Integer
            info.SerialNumReadOnly = Hardware.SerialNumber
            Return 0
        End Function

        ''' <summary>A warm boot frees the reader.</summary>
        Public Shared Sub SystemSoftReset()
            Cipherlab.Reader.ReaderEngineAPI.FreeReaderHandle(Cipherlab.Reader.ReaderEngineAPI.Ready)
        End Sub
    End Class
End Namespace
