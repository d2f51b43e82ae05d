''' <summary>
''' A three-button menu whose buttons each pass a different target form to Close, and whose arrow
''' keys move focus around a ring of Exit, Start and Transfer. Each button's MyKeyDown handler picks
''' its neighbour in that ring. When the neighbour is disabled, its MoveTo hands the same key to
''' that button, whose own handler then moves on to the next one.
''' </summary>
Public Class Main

    Private Sub BtExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExit.Click
        ' In MForm's Close, FormsType.None asks "Are You Sure?" before leaving, so a No answer
        ' keeps this menu open.
        Close(FormsType.None)
    End Sub

    Private Sub BtStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtStart.Click
        Close(FormsType.Login)
    End Sub

    Private Sub BtTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTransfer.Click
        Close(FormsType.Transfer)
    End Sub

    Private Sub BtExit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtExit.MyKeyDown

        ' Up or Left goes back one button in the ring and Down or Right goes forward, wrapping
        ' from the end back to the start. Handled is set so SelectButton skips its base key
        ' handling.
        Select Case e.KeyCode
            Case Keys.Up, Keys.Left
                e.Handled = True
                BtTransfer.MoveTo(e)
            Case Keys.Down, Keys.Right
                e.Handled = True
                BtStart.MoveTo(e)
        End Select

    End Sub

    Private Sub BtStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtStart.MyKeyDown

        Select Case e.KeyCode
            Case Keys.Up, Keys.Left
                e.Handled = True
                BtExit.moveTo(e)
            Case Keys.Down, Keys.Right
                e.Handled = True
                BtTransfer.moveTo(e)
        End Select

    End Sub

    Private Sub BtTransfer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtTransfer.MyKeyDown

        Select Case e.KeyCode
            Case Keys.Up, Keys.Left
                e.handled = True
                BtStart.MoveTo(e)
            Case Keys.Down, Keys.Right
                e.handled = True
                BtExit.moveto(e)
        End Select

    End Sub
End Class
