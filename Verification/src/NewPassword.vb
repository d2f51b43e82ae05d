' Dialog for changing a password that checks three inputs as they are typed: the old password must
' equal the one passed in, the new one must have at least 4 characters, and the confirmation must
' equal the new one. Each check sets its own error flag and an ErrorProvider message, then calls
' UpdateOk, which enables OK only when all three flags are clear. The constructor runs the checks
' once so the errors show as soon as the form opens.
Option Explicit On
Option Strict On

Public Class NewPassword
#Region " Data "
    Dim m_opw As String
#End Region
#Region " Errors "
    ''' <summary>
    ''' The old and new flags start set so OK stays disabled until the first validation pass clears
    ''' them.
    ''' </summary>
    Dim oerr As Boolean = True
    Dim nerr As Boolean = True
    Dim cerr As Boolean = False
#End Region
#Region " Ctor "
    Public Sub New(ByVal oldpw As String, ByVal user As String, Optional ByVal opreq As Boolean = True)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_opw = oldpw
        Me.LblUser.Text = user

        ' Runs both validators before the form is shown, so empty fields already carry their error
        ' icons; TxtNew's handler also settles the confirmation flag.
        TxtPassword_TextChanged(Me, EventArgs.Empty)
        TxtNew_TextChanged(Me, EventArgs.Empty)

        ' When the old password is not required, filling the box fires TxtPassword_TextChanged,
        ' which finds a match, clears oerr and re-runs UpdateOk before the box is locked.
        If Not opreq Then
            Me.TxtPassword.Text = oldpw
            Me.TxtPassword.Enabled = False
        End If
    End Sub
#End Region

#Region " Updating "
    Private Sub TxtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPassword.TextChanged
        If String.IsNullOrEmpty(Me.TxtPassword.Text) Then
            Me.EP.SetError(Me.TxtPassword, "Entry of the old password is required!")
            oerr = True
        ElseIf Me.TxtPassword.Text <> m_opw Then
            Me.EP.SetError(Me.TxtPassword, "Password doesn't match the one on file!")
            oerr = True
        Else
            Me.EP.SetError(Me.TxtPassword, String.Empty)
            oerr = False
        End If
        UpdateOk()
    End Sub

    Private Sub TxtNew_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNew.TextChanged
        If String.IsNullOrEmpty(Me.TxtNew.Text) Then
            Me.EP.SetError(Me.TxtNew, "Entry of the new password is required!")
            nerr = True
        ElseIf Me.TxtNew.Text.Length < 4 Then
            Me.EP.SetError(Me.TxtNew, "Password must be at least 4 characters long")
            nerr = True
        Else
            Me.EP.SetError(Me.TxtNew, String.Empty)
            nerr = False
        End If
        ' Changing the new password can break or restore the match, so the confirmation is
        ' re-checked: with both boxes at "abcd", typing "abcde" into TxtNew sets cerr.
        UpdateConfErr()
    End Sub

    Private Sub UpdateConfErr()
        If Me.TxtConfirm.Text <> Me.TxtNew.Text Then
            Me.EP.SetError(Me.TxtConfirm, "The new password doesn't match the confirmed password!")
            cerr = True
        Else
            Me.EP.SetError(Me.TxtConfirm, String.Empty)
            cerr = False
        End If
        UpdateOk()
    End Sub

    Private Sub UpdateOk()
        ' OK is enabled only when none of the three flags is set.
        Me.BtOK.Enabled = If(oerr OrElse nerr OrElse cerr, False, True)
    End Sub


    Private Sub TxtConfirm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtConfirm.TextChanged
        UpdateConfErr()
    End Sub
#End Region


End Class
