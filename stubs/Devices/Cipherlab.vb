' Stand-in for the Cipherlab 9700 SDK (Cipherlab.Reader, Cipherlab.SystemAPI): the members that the
' CL9700Scanner plug-in calls. While the reader is open, scans from StandIn.Hardware queue up and
' GetDecodeData hands them out.
Imports StandIn

Namespace Cipherlab.Reader
    Public NotInheritable Class ReaderEngineAPI
        Private Shared ReadOnly Waiting As New Queue(Of String)
        Private Shared m_hook As Hardware.ScannedEventHandler
        Private Shared m_handle As IntPtr = IntPtr.Zero
        Private Shared m_error As Integer

        Private Sub New()
        End Sub

        Public Shared Function InitReader() As Integer
            If m_hook Is Nothing Then
                m_hook = Hardware.Subscribe(Sub(code As String)
                                                SyncLock Waiting
                                                    If m_handle <> IntPtr.Zero Then Waiting.Enqueue(code)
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
                m_handle = New IntPtr(1)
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

        Public Class SysInfo
            Public SerialNumReadOnly As String = ""
        End Class

        Public Shared Function GetSysInfo(ByRef info As SysInfo) As Integer
            info.SerialNumReadOnly = Hardware.SerialNumber
            Return 0
        End Function

        ''' <summary>A warm boot frees the reader.</summary>
        Public Shared Sub SystemSoftReset()
            Cipherlab.Reader.ReaderEngineAPI.FreeReaderHandle(New IntPtr(1))
        End Sub
    End Class
End Namespace
