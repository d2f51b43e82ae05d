' Login screen where the operator picks a user and a count type before counting starts. The
' constructor binds both combos to StartUp.Data tables and restores the last choices from the
' registry. Confirming saves those choices, adds a new InvHead row and closes toward the count
' form; cancelling closes toward the main form. Arrow keys move focus between the controls, and a
' timer keeps the date label current from Init until CleanUp stops it.
Option Strict On

Public Class FrmLogin
    Inherits MForm


#Region "Global Variables and Properties"
#End Region


#Region "Constructors and New commands"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        CmbUsers.DataSource = StartUp.Data.Users
        CmbUsers.DisplayMember = "Name"
        CmbUsers.ValueMember = "Name"
        ' Restores the last saved user name; with no saved value the empty default is used, so OK
        ' then starts disabled.
        CmbUsers.Text = StartUp.GetRegKey("LastUser", "")

        CmbType.DataSource = StartUp.Data.Types
        CmbType.DisplayMember = "Name"
        CmbType.DisplayMember = "Name"
        CmbType.Text = StartUp.GetRegKey("LastType", "")

        ' Sets the starting OK state from the restored name; CmbUsers_TextChanged keeps it in step
        ' after that.
        BtOk.Enabled = CmbUsers.Text.Trim.Length > 0

    End Sub
#End Region

#Region "Form Functions"

#Region "Logon"
    Private Sub BtOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' Needed because the combo Enter handlers call this method directly, which skips the
        ' button's own disabled state; pressing Enter with a blank user therefore does nothing.
        If BtOk.Enabled Then
            ' Trimmed and upper-cased, so " bob " is stored and saved as "BOB".
            StartUp.CurrentUser = CmbUsers.Text.Trim.ToUpper
            StartUp.CurrentType = CmbType.Text
            If StartUp.CurrentUser.Length > 0 Then
                StartUp.SetRegKey("LastUser", StartUp.CurrentUser)
                StartUp.SetRegKey("LastType", StartUp.CurrentType)
                'newid
                Dim nowVal As Date = Now()
                ' Starts a new inventory header for this user and type, with the same current time
                ' in both date fields and an empty fourth field.
                StartUp.Data.InvHead.AddInvHeadRow(StartUp.CurrentUser, nowVal, nowVal, "", StartUp.CurrentType)
                ' Names FormsType.Count as the close target, while cancel names FormsType.Main.
                Me.Close(FormsType.Count)
            End If
        End If
    End Sub
    Private Sub BtCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Close(FormsType.Main)
    End Sub
    Private Sub CmbUsers_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUsers.TextChanged
        BtOk.Enabled = CmbUsers.Text.Trim.Length > 0
    End Sub
#End Region
#Region "Form_Timer"
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The timer is paused while the label updates and then resumed, so ticks cannot pile up.
        ' The label is only rewritten when the seconds-resolution text has actually changed.
        Timer.Enabled = False
        Dim Str As String = Format(Now(), "MM/dd/yyyy hh:mm:ss tt")
        If LblDateTime.Text <> Str Then LblDateTime.Text = Str
        Timer.Enabled = True
    End Sub
#End Region

    Public Overrides Sub Init()
        ' Runs one tick at once so the label shows the time without waiting for the first
        ' interval.
        Timer_Tick(Me.Timer, System.EventArgs.Empty)
    End Sub
    Protected Overrides Sub CleanUp()
        ' Stops further ticks once the form is cleaned up.
        Timer.Enabled = False
    End Sub

#Region "Cancel Key Functions"
    Private Sub BtCancel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtCancel.MyKeyDown
        ' Handled is set so arrow keys only move focus and do not also trigger the control's
        ' default arrow behaviour.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Right
                e.Handled = True
                CmbType.Focus()
                BtOk.Focus()
            Case Windows.Forms.Keys.Down
                e.Handled = True
                CmbUsers.Focus()
            Case Windows.Forms.Keys.Up
                e.Handled = True
                CmbType.Focus()
        End Select
    End Sub

#End Region
#Region "Date Keydown"

    Private Sub BtDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtDate.MyKeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Up
                e.Handled = True
                CmbUsers.Focus()
            Case Windows.Forms.Keys.Down
                e.Handled = True
                BtCancel.MoveTo(e)
        End Select
    End Sub


#End Region
#Region "OK Key Functions"
    Private Sub BtOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOk.MyKeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Right
                e.Handled = True
                BtCancel.Focus()
            Case Windows.Forms.Keys.Down
                e.Handled = True
                CmbUsers.Focus()
            Case Windows.Forms.Keys.Up
                e.Handled = True
                CmbType.Focus()
        End Select
    End Sub
#End Region

#Region "Combo Users Fucntions"
    ''' <summary>
    ''' Left and Right move focus, while Enter submits through BtOk_Click. Enter is not marked
    ''' handled, so the combo still receives the key.
    ''' </summary>
    Private Sub CmbUsers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbUsers.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Left
                e.Handled = True
                BtOk.MoveTo(e)
            Case Windows.Forms.Keys.Right
                e.Handled = True
                CmbType.Focus()
            Case Windows.Forms.Keys.Enter
                BtOk_Click(sender, e)
        End Select
    End Sub
#End Region
#Region "Combo Type Functions"
    ''' <summary>
    ''' Mirrors the user combo, with Left going back to the user list and Right going on to Cancel.
    ''' </summary>
    Private Sub CmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Left
                e.Handled = True
                CmbUsers.Focus()
            Case Windows.Forms.Keys.Right
                e.Handled = True
                BtCancel.MoveTo(e)
            Case Windows.Forms.Keys.Enter
                BtOk_Click(sender, e)
        End Select
    End Sub

#End Region

#End Region
End Class
