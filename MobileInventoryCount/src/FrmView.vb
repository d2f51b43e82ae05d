''' <summary>
''' Shows the current count's inventory detail rows that are not voided in a grid, lets the user
''' void a row, and sends the user to the next form. BS filters StartUp.Data.InvDetail on Void =
''' False, so a voided row drops out of view and BS.Count counts only live rows. BS_ListChanged and
''' BtOk_Click both use that count to pick between going on and cancelling. Init sizes the columns
''' and fills the date and user labels. The fields oc and cc track the previous and current grid
''' cell, so arrow keys at the grid's edges move focus out to the buttons.
''' </summary>
Public Class FrmView

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BS.DataSource = StartUp.Data
        BS.DataMember = "InvDetail"
        ' ListChanged events drive BS_ListChanged, which keeps the OK button text in step with the
        ' row count.
        BS.RaiseListChangedEvents = True
        ' Voided rows are hidden here, so the row indexes and counts used below refer only to rows
        ' that are not voided.
        BS.Filter = "Void = False"
        ' The grid is bound once BS is set up, as its current row cannot move before it has a handle.
        DG.DataSource = BS

    End Sub

#Region "Variables"

    ''' <summary>
    ''' This is the row index a void acts on, or -1 when there is none; it is reset after every void
    ''' attempt.
    ''' </summary>
    Private m_row As Integer = -1
    ''' <summary>
    ''' oc holds the cell before the latest move and cc holds the current cell;
    ''' DG_CurrentCellChanged updates both.
    ''' </summary>
    Private oc As New DataGridCell
    Private cc As New DataGridCell

#End Region

#Region "Private"

    ''' <summary>
    ''' The text is measured in the grid font, plus 10 pixels of padding, and the larger of that and
    ''' w is returned. For example, 52.4 becomes CInt(62.4) = 62, and with w = 80 the result is 80.
    ''' If measuring fails, for example because t is Nothing, w comes back unchanged.
    ''' </summary>
    Private Function TextMaxWidth(ByVal t As Object, ByVal g As Graphics, Optional ByVal w As Integer = 0) As Integer

        Dim ret As Integer
        Dim s2 As Integer

        Try
            s2 = CInt(g.MeasureString(t.ToString, DG.Font).Width + 10)
            If s2 > w Then
                ret = s2
            Else
                ret = w
            End If
        Catch ex As Exception
            ret = w
        End Try

        Return ret

    End Function

#End Region

#Region "Override"

    Public Overrides Sub Init()

        MyBase.Init()

        ' A 1x1 bitmap supplies a Graphics object for measuring text without drawing to the
        ' screen.
        Dim bmp As New Bitmap(1, 1)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim wItem As Integer = TextMaxWidth(DGCItem.HeaderText, g)
        Dim wBC As Integer = TextMaxWidth(DGCBarcode.HeaderText, g)
        Dim wCount As Integer = TextMaxWidth(DGCCount.HeaderText, g)
        Dim wTime As Integer = TextMaxWidth(DGCTime.HeaderText, g)

        ' This uses the same filter as BS, so the widths reflect only visible rows; each call
        ' carries the running maximum forward.
        For Each rc As DBMobileInv.InvDetailRow In StartUp.Data.InvDetail.Select("Void = False")
            With rc
                wItem = TextMaxWidth(.ItemName, g, wItem)
                wBC = TextMaxWidth(.Barcode, g, wBC)
                wCount = TextMaxWidth(.Count, g, wCount)
                wTime = TextMaxWidth(.TStamp, g, wTime)
            End With
        Next

        ' Each column is capped at the grid's width, so one long value cannot make its column
        ' wider than the whole grid.
        If wItem > DG.Width Then
            DGCItem.Width = DG.Width
        Else
            DGCItem.Width = wItem
        End If
        If wBC > DG.Width Then
            DGCBarcode.Width = DG.Width
        Else
            DGCBarcode.Width = wBC
        End If
        If wCount > DG.Width Then
            DGCCount.Width = DG.Width
        Else
            DGCCount.Width = wCount
        End If
        If wTime > DG.Width Then
            DGCTime.Width = DG.Width
        Else
            DGCTime.Width = wTime
        End If

        g.Dispose()
        g = Nothing
        bmp.Dispose()


        With StartUp.Data.CurInv
            LblDate.Text = Format(.StartTime, "MM/dd/yyyy hh:mm:ss tt")
            LblName.Text = .User
        End With
        ' Both cells start at the current cell, so the first key press compares against a real
        ' previous cell.
        oc = DG.CurrentCell
        cc = DG.CurrentCell

    End Sub

#End Region

#Region "Events"

#Region "Buttons"

    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
        Me.Close(FormsType.Count)
    End Sub

    Private Sub BtOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' With rows left, the user goes on to EndCount. With none, RejectChanges discards every
        ' pending change in the dataset, including voids made here, before returning to Main.
        If BS.Count > 0 Then
            Me.Close(FormsType.EndCount)
        Else
            StartUp.Data.RejectChanges()
            Close(FormsType.Main)
        End If
    End Sub

    Private Sub CMu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMu.Popup

        ' MousePosition is in screen coordinates, so it is converted to grid coordinates to
        ' hit-test where the menu opened.
        Dim p As Point = DG.PointToClient(Control.MousePosition)
        Dim hti As DataGrid.HitTestInfo = DG.HitTest(p.X, p.Y)

        If hti.Type = DataGrid.HitTestType.Cell Then
            m_row = hti.Row
            DG.Select(m_row)
            MuVoid.Enabled = True
        Else
            m_row = -1
            MuVoid.Enabled = False
        End If

        hti = Nothing

    End Sub

    Private Sub MuVoid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuVoid.Click
        Try
            ' Any exception here, such as m_row being -1, is swallowed; m_row is still reset and
            ' focus restored afterwards.
            With CType(BS.Item(m_row), DataRowView)
                ' Void the row
                .Item("Void") = True
            End With

            ' End the edit
            Me.BindingContext(DG.DataSource).EndCurrentEdit()

            ' Refresh everything
            DG.Refresh()
            DG.Parent.Refresh()

        Catch ex As Exception

        End Try
        m_row = -1
        ReFocus()
    End Sub

    ''' <summary>
    ''' Left and Right switch between the two buttons, while Up and Down return to the grid.
    ''' </summary>
    Private Sub BtBack_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtBack.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                e.Handled = True
                BtOk.Focus()
            Case Keys.Up, Keys.Down
                e.Handled = True
                DG.Focus()
        End Select

    End Sub

    Private Sub BtOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOk.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                e.Handled = True
                BtBack.Focus()
            Case Keys.Up, Keys.Down
                e.Handled = True
                DG.Focus()
        End Select
    End Sub

#End Region

#Region "Grid"


    ''' <summary>
    ''' oc always lags one move behind cc.
    ''' </summary>
    Private Sub DG_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.CurrentCellChanged
        oc = cc
        cc = DG.CurrentCell
    End Sub

    ''' <summary>
    ''' The void menu item is usable only while the grid has focus and shows rows; an empty grid
    ''' passes focus on through ReFocus.
    ''' </summary>
    Private Sub DG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.GotFocus
        If BS.Count > 0 Then
            MuVoid2.Enabled = True
        Else
            ReFocus()
        End If
    End Sub

    Private Sub DG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.LostFocus
        MuVoid2.Enabled = False
    End Sub

    ''' <summary>
    ''' Edges are checked against oc, the cell before the move. Left at column 0 or Up at row 0 goes
    ''' to BtOk; Right at the last column or Down at the last row goes to BtBack. Setting
    ''' CurrentCell back to oc undoes the grid's own move. For example, Up on row 0 restores row 0
    ''' and focuses BtOk.
    ''' </summary>
    Private Sub DG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown

        Select Case e.KeyCode

            Case Keys.Left
                If oc.ColumnNumber = 0 Then
                    e.Handled = True
                    DG.CurrentCell = oc
                    BtOk.MoveTo(e)
                Else
                    oc = cc
                End If

            Case Keys.Right
                If oc.ColumnNumber = DG.TableStyles(0).GridColumnStyles.Count - 1 Then
                    e.Handled = True
                    DG.CurrentCell = oc
                    BtBack.MoveTo(e)
                Else
                    oc = cc
                End If

            Case Keys.Up
                If oc.RowNumber = 0 Then
                    e.Handled = True
                    DG.CurrentCell = oc
                    BtOk.MoveTo(e)
                Else
                    oc = cc
                End If


            Case Keys.Down
                ' The last row is BS.Count - 1 because BS holds only rows that are not voided.
                If oc.RowNumber = BS.Count - 1 Then
                    e.Handled = True
                    DG.CurrentCell = oc
                    BtBack.MoveTo(e)
                Else
                    oc = cc
                End If

        End Select

    End Sub

    Private Sub MuVoid2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuVoid2.Click
        ' This voids the grid's current row, following the same steps as MuVoid_Click.
        m_row = DG.CurrentRowIndex
        Try
            DG.Select(m_row)
            With CType(BS.Item(m_row), DataRowView)
                ' Void the row
                .Item("Void") = True
            End With

            ' End the edit
            Me.BindingContext(DG.DataSource).EndCurrentEdit()
            DG.Refresh()
            DG.Parent.Refresh()
        Catch ex As Exception

        End Try
        m_row = -1
        ReFocus()
    End Sub
#End Region

    Private Sub MuWho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuWho.Click
        StartUp.who()
    End Sub

    ''' <summary>
    ''' The text tells the user what BtOk_Click will do: Next goes on to EndCount, and Cancel
    ''' discards the changes and returns.
    ''' </summary>
    Private Sub BS_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles BS.ListChanged
        If BS.Count > 0 Then
            BtOk.Text = "Next"
        Else
            BtOk.Text = "Cancel"
        End If
    End Sub

#End Region

End Class
