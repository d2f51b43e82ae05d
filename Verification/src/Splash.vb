''' <summary>
''' The start-up window, shown while the main window is built. run tells whether the program may
''' start: a registered copy, or an unregistered one still inside its demo period.
''' </summary>
Friend Class Splash
    Inherits System.Windows.Forms.Form

    Private m_run As Boolean
    Private LblName As New Label
    Private LblStatus As New Label

    Public Sub New()
        MyBase.New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        Size = New Size(360, 120)
        BackColor = SystemColors.Window
        LblName.Font = New Font(Font.FontFamily, 14, FontStyle.Bold)
        LblName.SetBounds(12, 20, 336, 32)
        LblName.Text = Globals.base.ProgramName
        LblStatus.SetBounds(12, 64, 336, 40)
        Controls.Add(LblName)
        Controls.Add(LblStatus)

        ' 15 is the number of demo days, as the transfer screens ask it too.
        Dim reg As New IxrorelRegisterLib2005.ComRegister(My.Application.Info.ProductName, 15, CByte(My.Application.Info.Version.Major), False)
        If reg.IsRegistered Then
            m_run = True
            LblStatus.Text = "Version " & Globals.Version
        Else
            Dim days As Integer = reg.GetDemoDayLeft
            m_run = days >= 0
            LblStatus.Text = "Unregistered Demo: " & Math.Max(days, 0) & " Days Left"
        End If
        Show()
        Refresh()
        Application.DoEvents() ' paints it before the main window is built on this thread
        If Not m_run Then
            MsgBox("The demo period of " & Globals.base.ProgramName & " has ended." & vbCrLf & "Please register this copy to continue using it.", MsgBoxStyle.Exclamation, Globals.base.ProgramName)
        End If
    End Sub

    ReadOnly Property run() As Boolean
        Get
            Return m_run
        End Get
    End Property
End Class
