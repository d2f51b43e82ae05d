' Hosts a child process inside its own tab of a given TabControl. The constructor builds a tab
' page holding a docked picture box, adds and selects that page, then calls the supplied loader
' with the picture box as parent to obtain the ChildProcess. Mouse and resize events on the
' picture box are forwarded to the child. The child's Exited event is moved to this control's
' thread and raised again as ProcessExited. Dispose removes the tab and disposes the picture box
' and the child.
Option Strict On
Option Explicit On

Imports System.Windows.Forms

Public Class ProcessTabPage
    Inherits Control

    Private m_id As Guid
    Private m_sname As String
    Private m_lname As String
    Private WithEvents m_p As ChildProcess
    Private WithEvents tabpage As TabPage
    Private WithEvents pParent As PictureBox
    Private WithEvents m_tab As TabControl

    Public Delegate Function LoadChildProcess(ByVal parent As Control) As ChildProcess

    Public Sub New(ByVal tab As TabControl, ByVal id As Guid, ByVal name As String, ByVal longname As String, ByVal load As LoadChildProcess)
        MyBase.New()
        ' Reading Handle creates this control's window handle, so InvokeRequired and Invoke in
        ' m_p_Exited have a thread to marshal to.
        Dim tmpwndhandle As Integer = CInt(Handle)

        m_tab = tab

        m_id = id
        m_sname = name
        m_lname = name

        pParent = New PictureBox()
        pParent.BackColor = SystemColors.AppWorkspace
        pParent.BorderStyle = BorderStyle.Fixed3D
        pParent.Dock = DockStyle.Fill
        pParent.Name = "PB" & name
        pParent.TabIndex = 0
        pParent.TabStop = False

        tabpage = New TabPage
        tabpage.Controls.Add(pParent)
        tabpage.Location = New Drawing.Point(4, 22)
        tabpage.Name = "TP" & name
        tabpage.Padding = New Padding(3)
        tabpage.Text = name
        tabpage.UseVisualStyleBackColor = True
        ' The key selects the tab's icon from the tab control's image list. It is set before the
        ' page is added, because adding the first page may already raise Selected, which reads it.
        tabpage.ImageKey = id.ToString()
        tab.TabPages.Add(tabpage)
        tabpage.ToolTipText = longname
        tab.SelectedTab = tabpage

        ' m_p stays Nothing until the loader returns, and layout during the steps above can
        ' already raise pParent.Resize, so the resize handler checks for Nothing.
        m_p = load.Invoke(pParent)

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The page is taken out of the TabControl first, so the picture box and child are
            ' disposed only after they stop being shown.
            m_tab.TabPages.Remove(tabpage)
            If Not tabpage Is Nothing Then
                tabpage.Controls.Remove(pParent)
                pParent.Dispose()
                pParent = Nothing
            End If
            If Not m_p Is Nothing Then
                m_p.Dispose()
                m_p = Nothing
            End If
            If Not pParent Is Nothing Then
                pParent.Dispose()
                pParent = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Public Event ProcessExited(ByVal sender As ProcessTabPage)

    Private Sub m_p_Exited(ByVal sender As Object, ByVal e As EventArgs) Handles m_p.Exited
        If InvokeRequired Then
            ' Exited can arrive on another thread, and Invoke blocks until ProcessExited has been
            ' raised on the thread that owns this control's handle.
            Invoke(New OPE_del(AddressOf OnProcessExited))
        Else
            OnProcessExited()
        End If
    End Sub

    Private Delegate Sub OPE_del()
    Private Sub OnProcessExited()
        RaiseEvent ProcessExited(Me)
    End Sub

    Public Sub ActivateTab()
        m_tab.SelectedTab = tabpage
        m_p.ActivateMainWindow()
    End Sub

    Public ReadOnly Property ID() As Guid
        Get
            Return m_id
        End Get
    End Property

    Private Sub pParent_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pParent.MouseDown
        m_p.InvokeMouseDown(e)
    End Sub

    Private Sub pParent_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pParent.MouseUp
        m_p.InvokeMouseUp(e)
    End Sub

    Private Sub pParent_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pParent.Resize
        If Not m_p Is Nothing Then
            ' Keeps the child's window sized to the picture box whenever the tab's client area
            ' changes.
            m_p.MatchDock(pParent)
        End If
    End Sub

    Public Function RequestCloseProcess() As Boolean
        ActivateTab()
        ' The tab is brought forward first, then the result is whatever the child reports for its
        ' close request.
        Return m_p.CloseMainWindow()
    End Function

    Public ReadOnly Property HasExited() As Boolean
        Get
            Try
                ' Any exception, including m_p being Nothing after Dispose, falls through to the
                ' Return True below, so the process counts as exited.
                Return m_p.HasExited()
            Catch ex As Exception

            End Try
            Return True
        End Get
    End Property
End Class
