Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.WindowsCE.Forms

Partial Public Class MForm

    Private Declare Function SystemParamtersInfo Lib "Coredll.dll" _
    Alias "SystemParametersInfoW" (ByVal cmd As Integer, ByVal strlen As Integer, _
    ByVal strplat As StringBuilder, ByVal fWinIni As Integer) As Boolean

    Public Sub New()
        MyBase.New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        ' The form starts hidden. Construction never shows it.
        Me.Hide()

        'Make a call to InitDevice() and the window will be translated and resized for API device.
        InitDevice()
        StartUp.UpdateSplash()
    End Sub

    ''' <summary>
    ''' FromDefault resolves to DefaultClose, which is Main unless changed. None means leaving, so
    ''' it asks first. A No answer returns before CleanUp, so nothing is torn down. The form is only
    ''' hidden and Closed is raised by hand, so the object is not disposed.
    ''' </summary>
    Protected Sub Close(Optional ByVal frm As FormsType = FormsType.FromDefault)
        If frm = FormsType.FromDefault Then frm = m_dc
        If frm = FormsType.None Then
            If MsgBox("Are You Sure?", MsgBoxStyle.YesNo, "Exiting") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        CleanUp()
        StartUp.ShowForm(frm)
        Me.Hide()
        MyBase.OnClosed(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Closing is always cancelled and routed through Close(), so the title-bar close goes to
    ''' DefaultClose. A cancel set by Closing handlers is respected first.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        If e.Cancel = True Then Exit Sub 'If form can't be closed, cancel...
        e.Cancel = True
        Close()
    End Sub

    Private m_dc As FormsType = FormsType.Main
    Public Property DefaultClose() As FormsType
        Get
            Return m_dc
        End Get
        Set(ByVal Value As FormsType)
            m_dc = Value
        End Set
    End Property

    ''' <summary>
    ''' Subclasses that override this should call it so the panel fits the current input panel
    ''' state.
    ''' </summary>
    Public Overridable Sub Init()
        Me.Focus()
        Pan.Height = NewFormHeight
    End Sub

    Protected Overridable Sub CleanUp()
    End Sub

    Public Event HotKeyPressed(ByVal key As Integer)

    Public Overridable Sub OnIPEnabledChanged()
    End Sub

    '''''''''
    ' This is where my focus code begins
    '''''''''

    Protected once As Boolean = False
    ''' <summary>
    ''' This control gets focus whenever the form or panel is focused. Nothing falls back to the
    ''' form itself.
    ''' </summary>
    Dim m_fc As Control
    Property FocusControl() As Control
        Get
            Return m_fc
        End Get
        Set(ByVal Value As Control)
            m_fc = Value
        End Set
    End Property
    Sub ReFocus()
        If FocusControl Is Nothing Then
            Me.Focus()
        Else
            FocusControl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Toggling the input panel changes the usable height, so the panel is resized and focus is put
    ''' back.
    ''' </summary>
    Private Sub IP_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles IP.EnabledChanged
        Pan.Height = NewFormHeight
        OnIPEnabledChanged()
        ReFocus()
    End Sub


    '********************
    '*
    '* This section contains all the devce-based code 
    '*
    '* These are routines that are device based
    '* 
    '********************

    'Create new member variables
    Protected WithEvents IP As InputPanel
    ''' <summary>
    ''' Six slots, indices 0 to 5, one for each key from 193 to 198 set in InitDevice.
    ''' </summary>
    Protected HB(5) As HardwareButton

    'These methods setup the resolution and hotkeys for the device
    Private Sub InitDevice()

        'First determine the OS Platform
        If IsPPC() Then
            'For PPC, set the window state to MAXIMIZED
            'This will also have the SIP cover the status line on the top of the window.
            Me.WindowState = FormWindowState.Maximized
        Else
            'For non-PPC there is no real support for MAXIMIZED as a WindowState.
            'This change will put the SIP in the lower status line and allow the form to go full screen
            Me.MaximizeBox = False
            ' Pan.Top also serves as the margin unit in NewFormHeight.
            Pan.Top = SystemInformation.MenuHeight + 2
        End If

        'Create new input panel
        Try
            ' If this fails, IP stays Nothing, and IPEnabled and NewFormHeight fall back through
            ' their Catch blocks.
            IP = New Microsoft.WindowsCE.Forms.InputPanel
            IP.Enabled = False
        Catch ex As Exception
            'On non-WM5 devices, the SIP does not exist.
        End Try

        ' Maps HB(0) to HB(5) onto keys 193 to 198. A button that fails is left as Nothing, and
        ' the loop goes on.
        Dim i As Integer = 0
        Do
            Try
                HB(i) = New HardwareButton
                HB(i).AssociatedControl = Me
                HB(i).HardwareKey = 193 + i
            Catch ex As Exception

            End Try
            i += 1
        Loop While i <= 5

    End Sub

    'Reset the hotkeys for a new form
    Private Sub SetHotKeys()
        'Iterate through each of the Hotkeys and set the AssociatedControl to this form.
        Dim h As HardwareButton
        For Each h In HB
            h.AssociatedControl = Me
        Next
    End Sub

    ''' <summary>
    ''' Reads False and ignores writes when there is no input panel.
    ''' </summary>
    Protected Property IPEnabled() As Boolean
        Get
            Try
                Return IP.Enabled
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                IP.Enabled = Value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' With Height 320 and Pan.Top 28, the panel is 264 with no input panel (320 - 56). With an
    ''' 80-high input panel it is 156 (320 - 80 - 84).
    ''' </summary>
    Protected ReadOnly Property NewFormHeight() As Integer
        Get
            Try
                If IP.Enabled Then
                    Return Me.Height - IP.Bounds.Height - Pan.Top * 3
                End If
            Catch ex As Exception

            End Try
            Return Me.Height - Pan.Top * 2
        End Get
    End Property

    'Look for the previously defined VK values and act accordingly
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' 193 toggles the input panel. 194 to 198 raise HotKeyPressed with 1 to 5, so 196 gives 3.
        ' Key 0 is never raised.
        Select Case Asc(e.KeyChar)
            Case 193 'This hotkey turns the SIP on or off. Additionally, comment the next line if this should not happen
                IPEnabled = Not IPEnabled
                e.Handled = True
            Case 194 To 198 'This will raise a HotKey based on which hotkey is pressed.
                RaiseEvent HotKeyPressed(Asc(e.KeyChar) - 193)
                e.Handled = True
            Case Else
                MyBase.OnKeyPress(e)
        End Select
    End Sub

    Function IsPPC() As Boolean
        Dim sb As New StringBuilder(256)
        ' The return value is ignored. If nothing is written, sb is empty and the result is False.
        ' The match is exact and case-sensitive.
        Try : SystemParamtersInfo(257, sb.Capacity, sb, 0) : Catch ex As DllNotFoundException : End Try 'Get the OSVersion from the Platform
        If sb.ToString = "PocketPC" Then 'Is it PocketPC?
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub MuKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuKey.Click
        IPEnabled = Not IPEnabled 'Turn on or off the IP
    End Sub

    ''' <summary>
    ''' Forwards focus so the arrow-key buttons, not the form or panel, receive keys.
    ''' </summary>
    Private Sub MForm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pan.GotFocus, MyBase.GotFocus
        If FocusControl IsNot Nothing Then
            FocusControl.Focus()
        End If
    End Sub
End Class
