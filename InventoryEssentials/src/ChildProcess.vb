Imports System.Runtime.InteropServices

''' <summary>
''' Runs one module as a child process and keeps its window inside a control of the launcher. On
''' Windows the module's window is found (its main window, or a top-level window by title), made a
''' child of the control and kept at the control's size. Where the window system cannot take
''' another process's window (X11 under Mono), the module stays in its own window and only the
''' process is followed: start, close and exit.
''' </summary>
Public Class ChildProcess
    Implements IDisposable

    Private Declare Function SetParent Lib "user32" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    Private Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Private Declare Auto Function GetWindowLong Lib "user32" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Private Declare Auto Function SetWindowLong Lib "user32" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Private Declare Function MoveWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Boolean) As Boolean
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Private Declare Auto Function PostMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean

    Private Const GWL_STYLE As Integer = -16
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_CAPTION As Integer = &HC00000
    Private Const WS_THICKFRAME As Integer = &H40000
    Private Const WM_CLOSE As Integer = &H10
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_LBUTTONUP As Integer = &H202

    ''' <summary>
    ''' Raised once the process has ended, on a thread of the pool.
    ''' </summary>
    Public Event Exited(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents m_process As Process
    Private m_hwnd As IntPtr = IntPtr.Zero

    Public Sub New(ByVal path As String, ByVal params As String, ByVal type As AppsList.AppInfo.AppType, ByVal parent As Control)
        Me.New(path, params, Nothing, type, parent)
    End Sub

    ''' <summary>
    ''' A program that cannot be started is reported and left unstarted; HasExited then throws,
    ''' which the tab page counts as exited.
    ''' </summary>
    Public Sub New(ByVal path As String, ByVal params As String, ByVal window As String, ByVal type As AppsList.AppInfo.AppType, ByVal parent As Control)
        m_process = New Process
        ' The saved paths use "\": elsewhere the started program would look for its libraries in
        ' the wrong folder.
        path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        m_process.StartInfo = New ProcessStartInfo(path, params)
        m_process.StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(path)
        m_process.EnableRaisingEvents = True
        Try
            m_process.Start()
        Catch ex As Exception
            MsgBox("Could Not Start " & path & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error")
            Return
        End Try
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Embed(window, type, parent)
        End If
    End Sub

    ''' <summary>
    ''' Waits up to ten seconds for the window to appear.
    ''' </summary>
    Private Sub Embed(ByVal window As String, ByVal type As AppsList.AppInfo.AppType, ByVal parent As Control)
        Try
            m_process.WaitForInputIdle(10000)
        Catch ex As InvalidOperationException
        End Try
        Dim until As Date = Now.AddSeconds(10)
        Do While m_hwnd = IntPtr.Zero AndAlso Now < until AndAlso Not m_process.HasExited
            If type = AppsList.AppInfo.AppType.FindWindow Then
                m_hwnd = FindWindow(Nothing, window)
            Else
                m_process.Refresh()
                m_hwnd = m_process.MainWindowHandle
            End If
            If m_hwnd = IntPtr.Zero Then Threading.Thread.Sleep(100)
        Loop
        If m_hwnd = IntPtr.Zero Then Return
        SetParent(m_hwnd, parent.Handle)
        SetWindowLong(m_hwnd, GWL_STYLE, (GetWindowLong(m_hwnd, GWL_STYLE) Or WS_CHILD) And Not (WS_CAPTION Or WS_THICKFRAME))
        MatchDock(parent)
    End Sub

    ''' <summary>
    ''' Process holds its own lock while it raises Exited, and disposing it takes that lock; the
    ''' event is passed on from another pool thread, so that its handlers may dispose this object.
    ''' </summary>
    Private Sub m_process_Exited(ByVal sender As Object, ByVal e As EventArgs) Handles m_process.Exited
        Threading.ThreadPool.QueueUserWorkItem(AddressOf OnExited, e)
    End Sub

    Private Sub OnExited(ByVal e As Object)
        RaiseEvent Exited(Me, CType(e, EventArgs))
    End Sub

    Public Sub ActivateMainWindow()
        If m_hwnd <> IntPtr.Zero Then SetForegroundWindow(m_hwnd)
    End Sub

    ''' <summary>
    ''' A click on the launcher's panel is passed on to the module's window at the same place.
    ''' </summary>
    Public Sub InvokeMouseDown(ByVal e As MouseEventArgs)
        PostMouse(WM_LBUTTONDOWN, e)
    End Sub

    Public Sub InvokeMouseUp(ByVal e As MouseEventArgs)
        PostMouse(WM_LBUTTONUP, e)
    End Sub

    ''' <summary>
    ''' The right and middle button messages follow the left one's by 3 and 6.
    ''' </summary>
    Private Sub PostMouse(ByVal msg As Integer, ByVal e As MouseEventArgs)
        If m_hwnd = IntPtr.Zero Then Return
        If e.Button = MouseButtons.Right Then msg += 3
        If e.Button = MouseButtons.Middle Then msg += 6
        PostMessage(m_hwnd, msg, IntPtr.Zero, New IntPtr((e.Y << 16) Or (e.X And &HFFFF)))
    End Sub

    Public Sub MatchDock(ByVal c As Control)
        If m_hwnd <> IntPtr.Zero Then MoveWindow(m_hwnd, 0, 0, c.ClientSize.Width, c.ClientSize.Height, True)
    End Sub

    ''' <summary>
    ''' Asks the module to close; True when it has been asked or has already ended. Once embedded,
    ''' its window is no longer a top-level one that Process.CloseMainWindow finds, so it is sent
    ''' WM_CLOSE. (Mono's Process.CloseMainWindow ends the process.)
    ''' </summary>
    Public Function CloseMainWindow() As Boolean
        Try
            If m_process.HasExited Then Return True
            If m_hwnd <> IntPtr.Zero Then Return PostMessage(m_hwnd, WM_CLOSE, IntPtr.Zero, IntPtr.Zero)
            Return m_process.CloseMainWindow()
        Catch ex As InvalidOperationException
            Return True
        End Try
    End Function

    Public Function HasExited() As Boolean
        Return m_process.HasExited
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_process.Dispose()
    End Sub
End Class
