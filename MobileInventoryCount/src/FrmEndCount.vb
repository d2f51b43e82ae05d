''' <summary>
''' Ends an inventory count. Init clears the notes, shows the detail total and starts a clock label
''' that the timer refreshes. OK stamps the end time and note onto the current inventory and saves
''' it, then discards pending data changes and closes to the main form; Back closes to the count
''' form. The arrow keys move focus around the notes box and both buttons, and CleanUp stops the
''' clock.
''' </summary>
Public Class FrmEndCount
    Inherits MForm

#Region " Windows Form Designer generated code "


#End Region


#Region " Special Code "

  Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

    ' The timer is paused while the label updates and re-enabled afterwards, so turning it off in
    ' CleanUp ends the cycle.
    Timer.Enabled = False
    Dim sTemp As String = Format(Now, "MM/dd/yyyy hh:mm:ss tt")

    ' The format has one-second resolution, so ticks within the same second leave the label
    ' untouched.
    If LblDateTime.Text <> sTemp Then
      LblDateTime.Text = sTemp
    End If

    Timer.Enabled = True

  End Sub

  Public Overrides Sub Init()

    Me.Text = "End " & CurrentType

    TxtNotes.Text = String.Empty
    LblCount.Text = Data.InvDetail.TotalCount
    ' Calling the handler directly shows the time at once and switches the timer on.
    Timer_Tick(Timer, EventArgs.Empty)

  End Sub

  Protected Overrides Sub CleanUp()
    Timer.Enabled = False

  End Sub

#End Region


  Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
    With Data.CurInv
      .EndTime = Now
      .Note = TxtNotes.Text
      Try
        .SaveInv()
      Catch ex As Exception
        ' The count stays in memory and on this screen, so saving can be tried again.
        MsgBox("Count Not Saved: " & ex.Message, MsgBoxStyle.Exclamation)
        Return
      End Try
    End With

    ' This runs only after SaveInv succeeds, because a failed save returns above and keeps the
    ' edits for a retry.
    Data.RejectChanges()

    Close(FormsType.Main)
  End Sub

  Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
    Close(FormsType.Count)
  End Sub

  Private Sub TxtNotes_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.GotFocus
    TxtNotes.SelectAll()
  End Sub

  Private Sub TxtNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNotes.KeyDown

    Select Case e.KeyCode
      Case Keys.Up, Keys.Left
        ' With the caret at the very start, Up or Left leaves the box for OK; otherwise the arrow
        ' stays inside the text.
        If TxtNotes.SelectionStart = 0 Then
          e.Handled = True
          BtOk.MoveTo(e)
        Else
          TxtNotes.ScrollToCaret()
        End If

      Case Keys.Right, Keys.Down
        ' This is true when the caret or the selection ends at the last character, for example a
        ' caret at 12 in a 12-character note.
        If TxtNotes.SelectionStart + TxtNotes.SelectionLength = TxtNotes.TextLength Then
          e.Handled = True
          BtBack.MoveTo(e)
        Else
          TxtNotes.ScrollToCaret()
        End If

    End Select

  End Sub

  Private Sub BtBack_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtBack.MyKeyDown

    Select Case e.KeyCode
      Case Keys.Left, Keys.Right
        e.Handled = True
        BtOk.Focus()

      Case Keys.Up, Keys.Down
        e.Handled = True
        TxtNotes.Focus()

    End Select

  End Sub

  Private Sub BtOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOk.MyKeyDown

    Select Case e.KeyCode
      Case Keys.Left, Keys.Right
        e.Handled = True
        BtBack.Focus()

      Case Keys.Up, Keys.Down
        e.Handled = True
        TxtNotes.Focus()

    End Select

  End Sub

  Private Sub MuWho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuWho.Click
    StartUp.who()
  End Sub

End Class
