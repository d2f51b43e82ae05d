' Wraps a barcode reader as a Windows Forms control that implements IScanner. Enabling starts a
' worker thread that initializes the reader, obtains its handle, then loops waiting on that handle
' and raises Scan for each decoded barcode. Disabling aborts the worker and blocks until its
' Finally block has freed the handle and deinitialized the reader, which it signals through
' m_thend. Scan is raised on the control's own thread through BeginInvoke, and disposing the
' control disables it.
Imports ScannerBase
Imports Cipherlab


Namespace CL9700Scanner
Public Class Scanner
    Inherits Control
    Implements IScanner

#Region "Dll Imports"
    Private Declare Function WaitForSingleObject Lib "coredll.dll" (ByVal handle As IntPtr, ByVal milliseconds As Integer) As Integer
#End Region

    Public Sub New()

    End Sub

    Private m_enabled As Boolean = False
    ''' <summary>
    ''' True whenever no worker is running. It is set False before Start and True only as the last
    ''' step of the worker's Finally block.
    ''' </summary>
    Private m_thend As Boolean = True
    Private m_th As Threading.Thread
    ''' <summary>
    ''' Filled in by GetReaderHandle, waited on by the read loop and released in the worker's
    ''' Finally block.
    ''' </summary>
    Private m_rdrhandle As IntPtr = IntPtr.Zero

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements ScannerBase.IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly
        End Get
    End Property

    Public Property Enabled(ByVal frm As System.Windows.Forms.Form) As Boolean Implements ScannerBase.IScanner.Enabled
        Get
            Return m_enabled
        End Get
        Set(ByVal value As Boolean)
            ' Ignoring a repeated value keeps a second True from starting a second thread, and
            ' keeps False from calling Abort on a thread that is Nothing.
            If value = m_enabled Then Return
            'enable listener thread
            m_enabled = value
            If m_enabled Then
                m_th = New Threading.Thread(AddressOf ThreadWaitFunc)
                m_thend = False
                m_th.Start()
            Else
                ' The spin below keeps the caller waiting until the worker has released the
                ' reader, so a new enable cannot initialize it while the old thread still holds
                ' it.
                m_th.Abort()
                While Not m_thend
                    Threading.Thread.Sleep(10)
                End While
                m_th = Nothing
            End If
        End Set
    End Property

    Private Sub FixSettings()
        Dim DataOption As Integer = 0
        Dim DataLength As Integer = 0
        Dim PaddingOption As Integer = 0

        Dim PaddingChar1 As Integer = 0
        Dim PaddingChar2 As Integer = 0

        Dim Prefix As String = String.Empty
        Dim Suffix As String = String.Empty

        Reader.other.DataOutputSettings(119, DataOption, DataLength, PaddingOption, PaddingChar1, PaddingChar2, Prefix, Suffix)
    End Sub
    Public Sub ThreadWaitFunc()
        Try
            Reader.ReaderEngineAPI.InitReader()

            FixSettings()

            Dim Barcode As String = String.Empty
            Dim dwResult As Integer
            System.Threading.Thread.Sleep(100)
            dwResult = Reader.ReaderEngineAPI.GetReaderHandle(m_rdrhandle)
            ' The budget is ten tries 10 ms apart, about 100 ms, before the user is asked. Only
            ' error code 8 asks the user; other codes give up once the budget is spent.
            Dim count As Integer = 10
            ' Each failed attempt uses up one of the ten tries. On code 8 with none left,
            ' answering Yes to the first prompt sets count back to 10; answering No to both
            ' prompts leaves count at 0, which ends the loop.
            While dwResult <> 0 AndAlso count <> 0
                dwResult = Reader.ReaderEngineAPI.GetErrorCode()
                If dwResult = 8 Then
                    System.Threading.Thread.Sleep(10)
                    count -= 1
                    If count = 0 Then
                        If MsgBox("Unable to access scanner:" + vbCrLf + "Scanner already in use." + vbCrLf + "Try again?", MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.YesNo, "Scanner in use") = MsgBoxResult.Yes Then
                            count = 10
                        ElseIf MsgBox("Unable to access scanner:" + vbCrLf + "Scanner already in use." + vbCrLf + "Perform warm boot to free up scanner?", MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.YesNo, "Scanner in use") = MsgBoxResult.Yes Then
                            Cipherlab.SystemAPI.Member.SystemSoftReset()
                        End If
                    End If
                Else
                    System.Threading.Thread.Sleep(10)
                    count -= 1
                End If
                dwResult = Reader.ReaderEngineAPI.GetReaderHandle(m_rdrhandle)
            End While
            ' Returning here still runs Finally, so the reader is deinitialized and m_thend is set
            ' even when no handle was ever obtained.
            If dwResult <> 0 Then Return
            While True
                ' A result of 0 means the handle was signalled. A timeout just loops again, and -1
                ' pauses 10 ms so the loop does not spin.
                dwResult = WaitForSingleObject(m_rdrhandle, 100)
                If dwResult = 0 Then
                    'have data
                    If Reader.ReaderEngineAPI.GetDecodeData(Barcode, 5000) > 1 Then
                        SyncOnScan(Barcode)
                    End If
                ElseIf dwResult = -1 Then
                    System.Threading.Thread.Sleep(10)
                End If
            End While
        Catch ex As Threading.ThreadAbortException
            'Try to free up everything
        Finally
            Reader.ReaderEngineAPI.FreeReaderHandle(m_rdrhandle)
            Reader.ReaderEngineAPI.DeInitReader()
            m_thend = True
        End Try
    End Sub

    Public ReadOnly Property IsScanner() As Boolean Implements ScannerBase.IScanner.IsScanner
        Get
            Return True
        End Get
    End Property

    Public Event Scan(ByVal sender As Object, ByVal e As ScannerBase.IScanner.ScanEventArgs) Implements ScannerBase.IScanner.Scan

    Public ReadOnly Property SerialNumber() As String Implements ScannerBase.IScanner.SerialNumber
        Get
            Dim sysinfo As New Cipherlab.SystemAPI.Member.SysInfo
            Cipherlab.SystemAPI.Member.GetSysInfo(sysinfo)
            Return sysinfo.SerialNumReadOnly
        End Get
    End Property

    Protected Overloads Sub OnScan(ByVal sv As String)
        RaiseEvent Scan(Me, New IScanner.ScanEventArgs(sv))
    End Sub
    ''' <summary>
    ''' Called from the worker thread. BeginInvoke queues OnScan on the control's thread without
    ''' blocking the worker, so Scan handlers run on that thread.
    ''' </summary>
    Private Sub SyncOnScan(ByVal sv As String)
        If InvokeRequired Then
            BeginInvoke(New Action(Of String)(AddressOf OnScan), sv)
        Else
            OnScan(sv)
        End If
    End Sub

    Private Sub Scanner_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The property getter and setter never read the form argument, so Nothing is enough here.
        Enabled(Nothing) = False
    End Sub
End Class
End Namespace
