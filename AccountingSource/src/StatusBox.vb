' Status window whose Text writes to a label and repaints at once, so a message set during busy
' work shows without waiting for the message loop. A shared flag picks full or 70% opacity on
' activation.
Option Explicit On
Option Strict On

Imports System.Windows.Forms

Partial Public Class StatusBox
    Public Shared webx As Boolean = False

    Public Sub New(Optional ByVal [msg] As String = "")
        InitializeComponent()

        [Text] = [msg]
        ' Turning TopMost on and then off raises the window once without pinning it above other
        ' windows.
        TopMost = True
        TopMost = False
    End Sub

    Public Shadows Property [Text]() As String
        Get
            Return LblText.Text
        End Get
        Set(ByVal value As String)
            LblText.Text = value
            LblText.Refresh()
            Me.Refresh()
        End Set
    End Property

    Private Sub StatusBox_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.WaitCursor
        If webx Then Me.Opacity = 1.0 Else Me.Opacity = 0.7
        TopMost = True
        TopMost = False
        Me.Refresh()
    End Sub

    Private Sub StatusBox_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Cursor.Current = Cursors.Default
    End Sub
End Class
