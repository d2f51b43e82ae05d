' Runs the line-item tab, where a scanned item's serial or lot detail rows are edited, and the
' report tab, where queued update messages are reviewed, selected, sent or deleted. Deleting a
' line item takes its quantity back through DoAddItemLevel and then removes the matching scan
' errors and packing-slip detail. ReportAndProcessUpdates prints, reports and saves the scan, then
' writes each changed table of DsQbData through the OleDb adapters on one opened DbConn before
' AcceptChanges. Update rows carry a Selected flag that the report buttons and checkboxes set, and
' DAUpdates_RowUpdated moves UpdateLI rows to the ID the database assigns on insert. Scanner
' suspend and resume, and error logging to a text file, complete the class.
Imports IxrorelRegisteration2005.clsReg
Imports IxrorelRapiLib
Imports IxrorelRapiLib.RapiErrorClass
Imports IxrorelInterProcessCommunication.IxrorelInterProcess
Imports System.Data.OleDb
Imports Verification.AccountBaseClass
Imports System.IO.Ports
Imports Verification.QBData


Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    'scanner

    'Dataforms
    '...DataAdapters

    '..Label

    '..TextBox
    '..Buttons

#Region "LineItems"

#Region " Delete Line Item "

    'Delete item
    Private Sub BtLIDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtLIDelete.Click
        ' Expects GridLineItem to have a current row; the value and quantity are read before
        ' Delete because the current version of a deleted row can no longer be read.
        Dim dr As DataRow = DirectCast(GridLineItem.CurrentRow.DataBoundItem, DataRowView).Row
        Dim lival As String = CType(dr("Value"), String)
        Dim val As Double
        ' A row loaded from the database only has this session's change reversed: original QTY 3
        ' and current QTY 5 give val 2. A row added in this session has no original version, so
        ' its whole QTY is reversed.
        If dr.HasVersion(DataRowVersion.Original) Then
            val = CType(dr("QTY") - dr("QTY", DataRowVersion.Original), Double)
        Else
            val = CType(dr("QTY"), Double)
        End If
        dr = Nothing
        DirectCast(GridLineItem.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        'Delete All Errors
        Dim str As New System.Text.StringBuilder("TxnID = '")
        str.Append(txn)
        str.Append("' AND ItemName = '")
        str.Append(ItemRow.Name.Replace("'", "''"))
        str.Append("' AND Value = '")
        str.Append(lival.Replace("'", "''"))
        str.Append("'"c)
        Dim ScanErrorRows As qbData.ScanErrorsRow() = CType(DsQbData.ScanErrors.Select(str.ToString), QBData.ScanErrorsRow())
        For i As Integer = 0 To ScanErrorRows.Length - 1
            ScanErrorRows(i).Delete()
        Next
        SetLIFocus()
        ' When the packing slip has no detail row for this item and value, the exception from the
        ' lookup or Delete is swallowed.
        If [base].HasPackingSlip Then
            Try
                DsQbData.PackSlipLIDetail.FindBy_ItemValue(ItemRow.Name, lival).Delete()
            Catch ex As Exception
                'do not have the item
            End Try
        End If

        ' The quantity is passed negated, so a val of 2 becomes DoAddItemLevel(-2).
        DoAddItemLevel(-val)
        'end delete all errors
        'Display LI hidden more errors message
        Dim li As qbData.ScanErrorsRow = Nothing
        ' Indexing (0) on an empty Select result throws, and the catch leaves li as Nothing,
        ' meaning no LIOver error exists yet.
        Try
            li = CType(DsQbData.ScanErrors.Select("TxnID = '" & _
            txn & "' AND ItemName = '" & ItemRow.Name.Replace("'", "''") & _
            "' AND Type = " & CStr(ScanErrorCode.LIOver))(0), qbData.ScanErrorsRow)
        Catch ex As Exception
            'no errors
        End Try
        ' Keeps at most one LIOver message: ScanQty 2 plus PrevQty 1 is 3, which is below an
        ' m_curLIQty of 4, so the message is added if missing. Once scanned plus previous reaches
        ' m_curLIQty, any existing message is deleted.
        If ItemRow.ScanQty + ItemRow.PrevQty < m_curLIQty Then
            If li Is Nothing Then
                AddErrorMessage(ItemRow.Name, "This Item Has More Serial or Lot Numbers Than Items Scanned", ScanErrorCode.LIOver)
            End If
        Else
            If Not li Is Nothing Then li.Delete()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Clears both tracking flags and calls UpdateItemList only when a flag was set, so
    ''' re-selecting the same mode writes nothing.
    ''' </summary>
    Private Sub RBLINone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLINone.CheckedChanged
        If RBLINone.Checked Then
            LblLITypeFor.Text = "Item Detail For:"
            If m_ItemRow.HasSerial OrElse m_ItemRow.HasLot Then
                m_ItemRow.HasSerial = False
                m_ItemRow.HasLot = False
                m_ItemRow.UpdateItemList()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets serial mode and clears lot mode, and calls UpdateItemList only when the flags differ
    ''' from that state.
    ''' </summary>
    Private Sub RBLISerial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLISerial.CheckedChanged
        If RBLISerial.Checked Then
            LblLITypeFor.Text = "Serial Numbers For:"
            If Not m_ItemRow.HasSerial OrElse _
            m_ItemRow.HasLot Then
                m_ItemRow.HasSerial = True
                m_ItemRow.HasLot = False
                m_ItemRow.UpdateItemList()
            End If
        End If
    End Sub

    Private Sub RBLILot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLILot.CheckedChanged
        If RBLILot.Checked Then
            LblLITypeFor.Text = "Lot Numbers For:"
            If Not (m_ItemRow.HasLot) OrElse _
            m_ItemRow.HasSerial Then
                m_ItemRow.HasLot = True
                m_ItemRow.HasSerial = False
                m_ItemRow.UpdateItemList()
            End If
        End If
        ' Runs on every CheckedChanged, including when lot mode is unchecked, so switching to
        ' another mode hides the quantity entry row.
        LIQtyEnterVisible = RBLILot.Checked
    End Sub


    ''' <summary>
    ''' Visibility is stored as the height of row 1 of TableLayoutPanel3: 20 when shown and 0 when
    ''' hidden. The getter reports True for any positive height.
    ''' </summary>
    Private Property LIQtyEnterVisible() As Boolean
        Get
            Return TableLayoutPanel3.RowStyles(1).Height > 0F
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TableLayoutPanel3.RowStyles(1).Height = 20.0F
            Else
                TableLayoutPanel3.RowStyles(1).Height = 0F
            End If
            Label4.Visible = value
            NUDLIQty.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The quantity column is shown in lot mode, or when the current item's line detail has
    ''' quantities, and b holds the opposite of that. For example, lot unchecked and HasQty False
    ''' give b True, which hides the column. The column is assigned only when its state must change.
    ''' </summary>
    Private Sub ShowQtyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLILot.CheckedChanged, DsQbData.LIQtyChanged
        Dim b As Boolean = Not ((RBLILot.Checked OrElse (Not m_ItemRow Is Nothing AndAlso DsQbData.LineDetailData.HasQty(m_ItemRow.TxnID, m_ItemRow.Name))))
        If DGCLIQty.Visible = b Then
            DGCLIQty.Visible = Not b
        End If
    End Sub

    ''' <summary>
    ''' With no current item both totals are zero. An empty Bin sums the line detail across all
    ''' bins, otherwise only that bin is summed. The "0.####" format shows 2.5 as "Qty: 2.5" and 3
    ''' as "Qty: 3".
    ''' </summary>
    Private Sub DsQbData_LIQtyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DsQbData.LIQtyChanged
        If (m_ItemRow Is Nothing) Then
            m_curLIQty = 0
            m_changedLIQty = 0
        Else
            If String.IsNullOrEmpty(m_ItemRow.Bin) Then
                m_curLIQty = DsQbData.LineDetailData.SumQty(m_ItemRow.TxnID, m_ItemRow.Name)
                m_changedLIQty = DsQbData.LineDetailData.SumChangedQty(m_ItemRow.TxnID, m_ItemRow.Name)
            Else
                m_curLIQty = DsQbData.LineDetailData.SumQty(m_ItemRow.TxnID, m_ItemRow.Name, m_ItemRow.Bin)
                m_changedLIQty = DsQbData.LineDetailData.SumChangedQty(m_ItemRow.TxnID, m_ItemRow.Name, m_ItemRow.Bin)
            End If
        End If
        LblLITotal.Text = "Qty: " & Format(m_curLIQty, "0.####")
    End Sub

    Private Sub GridLineItem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridLineItem.CellContentClick
        ' Copies the clicked row's Value into the scan box; Convert.ToString turns Nothing into an
        ' empty string.
        TxtLIScan.Text = Convert.ToString(GridLineItem.Rows(e.RowIndex).Cells(DGCLIValue.Name).Value)
    End Sub

#End Region

#Region "Report Section"

#Region "Print NSave Report"
    ''' <summary>
    ''' The order is fixed: optional packing-slip print (AutoPack), report creation (UpdateOn), an
    ''' unconditional save of the scan data, an optional ReportUpdate, and then the database write.
    ''' The write checks for changes only after these steps, so any rows they produce are included.
    ''' </summary>
    Private Sub ReportAndProcessUpdates()
        If My.Settings.AutoPack Then
            Cursor.Current = Cursors.WaitCursor
            [base].Show()
            [base].Text = "Preparing Report"
            ' The base form is shown as a progress window while the report is built, and is hidden
            ' before the modal print dialog opens. The dialog is disposed once it closes.
            Dim PrintForm As New FrmPrint([base].GetReport(DsQbData, "Packing Slip"))

            [base].Hide()
            Cursor.Current = Cursors.Default
            PrintForm.ShowDialog(Me)
            PrintForm.Dispose()
        End If

        If My.Settings.UpdateOn Then
            [base].CreateReport(txn, DsQbData, _
          User, [base].InvSite, [base].InvSiteName, [base].InvBin, [base].InvBinName)
        End If

        [base].SaveScanData(txn, DsQbData.TxnLine, DsQbData)

        If My.Settings.UpdateOn AndAlso My.Settings.AutoUpdate Then
            [base].ReportUpdate(DsQbData)
        End If


        ' Nothing is written when there are no update messages, no line detail changes and no
        ' serial or lot changes for this transaction. In that case, ItemList and UOM edits by
        ' themselves do not reach the database here; the saved scans are still accepted.
        If DsQbData.Update.GetChanges Is Nothing AndAlso _
        DsQbData.LineDetailData.GetChanges Is Nothing AndAlso _
           Not DsQbData.TxnLine.SerialLotHasChanges(txn) Then GoTo saved

        'update item lists 
        DsQbData.TxnLine.UpdateItemList(txn)
        DsQbData.TxnLineTotal.UpdateItemList(txn)


        'Update Changes
        DbConn.Open()
        ' One open connection serves every adapter and is closed in Finally even when an update
        ' throws. In that case the exception propagates and AcceptChanges below is not reached.
        ' Update is written before UpdateLI so the ID remapping in DAUpdates_RowUpdated has run
        ' before UpdateLI rows are sent.
        Try
            If Not DsQbData.ItemList.GetChanges Is Nothing Then DAItemList.Update(DsQbData.ItemList)
            If Not DsQbData.UOM.GetChanges Is Nothing Then DAUom.Update(DsQbData.UOM)
            If Not DsQbData.LineDetailData.GetChanges Is Nothing Then DALIDetail.Update(DsQbData.LineDetailData)
            If Not DsQbData.Update.GetChanges Is Nothing Then
                DAUpdates.Update(DsQbData.Update)
                ' ClearUp runs on UpdateLI after the Update rows are stored and before UpdateLI is
                ' written.
                DsQbData.UpdateLI.ClearUp()
            End If
            If Not DsQbData.UpdateLI.GetChanges Is Nothing Then
                DAUpdateLI.Update(DsQbData.UpdateLI)
            End If
        Finally
            DbConn.Close()
        End Try
saved:
        ' Both paths arrive here. Accepting every table marks all rows unchanged, so the next
        ' GetChanges checks start from an empty state.
        DsQbData.AcceptChanges()

        Try
            ' Failures while reloading the packing slip are ignored.
            [base].LoadPackingSlip(DsQbData, DsQbData.Transaction.FindByTxnID(txn), m_ShipDateSrc)
        Catch ex As Exception
            'maybe there is an error

        End Try
    End Sub
#End Region

    Private Sub TabPageReport_PageShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageReport.PageShow
        ' Re-running both checkbox handlers applies the current transaction's filter and selection
        ' each time the tab is shown.
        ChReportShowCurrent_CheckedChanged(sender, e)
        ChReportSelectCurrent_CheckedChanged(sender, e)
    End Sub
#Region "Report Buttons and View"
    ''' <summary>
    ''' Select All needs at least one visible message, and Select needs a current row.
    ''' </summary>
    Private Sub GridMessagesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMessages.RowsAdded, GridMessages.RowsRemoved
        If GridMessages.RowCount > 0 Then
            BtReportSelectAll.Enabled = True
        Else
            BtReportSelectAll.Enabled = False
        End If
        If Not GridMessages.CurrentRow Is Nothing Then
            BtReportSelect.Enabled = True
        Else
            BtReportSelect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unselect All, Delete and Send depend on the selected grid having rows, and Unselect depends
    ''' on its current row.
    ''' </summary>
    Private Sub GridSelectedMessagesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridSelectedMessages.RowsAdded, GridSelectedMessages.RowsRemoved
        If GridSelectedMessages.RowCount > 0 Then
            BtReportUnselectAll.Enabled = True
            BtReportDelete.Enabled = True
            BtReportSend.Enabled = True
        Else
            BtReportUnselectAll.Enabled = False
            BtReportDelete.Enabled = False
            BtReportSend.Enabled = False
        End If
        If Not GridSelectedMessages.CurrentRow Is Nothing Then
            BtReportUnselect.Enabled = True
        Else
            BtReportUnselect.Enabled = False
        End If
    End Sub

    Private Sub GridMessagesSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMessages.SelectionChanged
        If Not GridMessages.CurrentRow Is Nothing Then
            BtReportSelect.Enabled = True
        Else
            BtReportSelect.Enabled = False
        End If
    End Sub

    Private Sub GridSelectedMessagesSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridSelectedMessages.SelectionChanged
        If Not GridSelectedMessages.CurrentRow Is Nothing Then
            BtReportUnselect.Enabled = True
        Else
            BtReportUnselect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changing the filter changes which rows the grids show, so every report button state is
    ''' recomputed afterwards.
    ''' </summary>
    Private Sub ChReportShowCurrent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChReportShowCurrent.CheckedChanged
        If ChReportShowCurrent.Checked Then
            DVReportMessages.RowFilter = "TxnID = '" & txn & "'"
        Else
            DVReportMessages.RowFilter = ""
        End If
        'Update Buttons
        'GridMessages
        If GridMessages.RowCount > 0 Then
            BtReportSelectAll.Enabled = True
        Else
            BtReportSelectAll.Enabled = False
        End If
        If Not GridMessages.CurrentRow Is Nothing Then
            BtReportSelect.Enabled = True
        Else
            BtReportSelect.Enabled = False
        End If
        'Selected messages
        If GridSelectedMessages.RowCount > 0 Then
            BtReportUnselectAll.Enabled = True
            BtReportDelete.Enabled = True
            BtReportSend.Enabled = True
        Else
            BtReportUnselectAll.Enabled = False
            BtReportDelete.Enabled = False
            BtReportSend.Enabled = False
        End If
        If Not GridSelectedMessages.CurrentRow Is Nothing Then
            BtReportUnselect.Enabled = True
        Else
            BtReportUnselect.Enabled = False
        End If
    End Sub

    Private Sub ChReportSelectCurrent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChReportSelectCurrent.CheckedChanged
        If ChReportSelectCurrent.Checked Then
            For i As Integer = 0 To DsQbData.Update.Rows.Count - 1
                With DsQbData.Update(i)
                    ' The second = is a comparison, so each Update row becomes selected exactly
                    ' when its TxnID equals txn. Rows of other transactions are unselected.
                    .Selected = .TxnID = txn
                End With
            Next
        End If
        'Update Buttons
        'GridMessages
        If GridMessages.RowCount > 0 Then
            BtReportSelectAll.Enabled = True
        Else
            BtReportSelectAll.Enabled = False
        End If
        If Not GridMessages.CurrentRow Is Nothing Then
            BtReportSelect.Enabled = True
        Else
            BtReportSelect.Enabled = False
        End If
        'Selected messages
        If GridSelectedMessages.RowCount > 0 Then
            BtReportUnselectAll.Enabled = True
            BtReportDelete.Enabled = True
            BtReportSend.Enabled = True
        Else
            BtReportUnselectAll.Enabled = False
            BtReportDelete.Enabled = False
            BtReportSend.Enabled = False
        End If
        If Not GridSelectedMessages.CurrentRow Is Nothing Then
            BtReportUnselect.Enabled = True
        Else
            BtReportUnselect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A manual selection unchecks ChReportSelectCurrent. Its handler acts only when checked, so
    ''' unchecking leaves the Selected flags as they are.
    ''' </summary>
    Private Sub BtReportSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportSelect.Click
        If Not GridMessages.CurrentRow Is Nothing Then
            DirectCast(GridMessages.CurrentRow.DataBoundItem, DataRowView) _
              .Row("Selected") = True
            ChReportSelectCurrent.Checked = False
        End If
    End Sub
    Private Sub BtReportSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportSelectAll.Click
        For i As Integer = 0 To DsQbData.Update.Rows.Count - 1
            DsQbData.Update(i).Selected = True
        Next
        ChReportSelectCurrent.Checked = False
    End Sub

    Private Sub BtReportUnselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportUnselect.Click
        If Not GridSelectedMessages.CurrentRow Is Nothing Then
            DirectCast(GridSelectedMessages.CurrentRow.DataBoundItem, DataRowView) _
              .Row("Selected") = False
            ChReportSelectCurrent.Checked = False
        End If
    End Sub
    Private Sub BtReportUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportUnselectAll.Click
        For i As Integer = 0 To DsQbData.Update.Rows.Count - 1
            DsQbData.Update(i).Selected = False
        Next
    End Sub
    ''' <summary>
    ''' ReportUpdate runs first, and nothing is written if the dataset has no changes. Update rows
    ''' are stored before ClearUp and the UpdateLI write, in the same order as
    ''' ReportAndProcessUpdates.
    ''' </summary>
    Private Sub BtReportSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportSend.Click
        [base].ReportUpdate(DsQbData)
        If Not DsQbData.HasChanges Then Exit Sub
        If Not DsQbData.Update.GetChanges Is Nothing Then
            DbConn.Open()
            Try
                DAUpdates.Update(DsQbData.Update)
                DsQbData.UpdateLI.ClearUp()
                DAUpdateLI.Update(DsQbData.UpdateLI)
            Finally
                DbConn.Close()
            End Try
        End If
        DsQbData.AcceptChanges()
    End Sub


    Private Sub BtReportDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtReportDelete.Click
        ' The loop runs backwards because Delete on a row added this session removes it from Rows,
        ' which would shift the indexes still ahead. A null Selected counts as unselected. Each
        ' selected message is reversed by a scan line with negated Qty (5 becomes -5), and its
        ' UpdateLI rows are removed before the row itself is deleted.
        For i As Integer = DsQbData.Update.Rows.Count - 1 To 0 Step -1
            With DsQbData.Update(i)
                If Not .IsSelectedNull Then
                    If .Selected Then
                        [base].AddScanDataLine(DsQbData, .TxnID, ._Item, -.Qty, .Conversion, .OrgSite, .OrgBin)
                        DsQbData.UpdateLI.DeleteAndRemoveRows(DsQbData.Update(i))
                        .Delete()
                    End If
                End If
            End With
        Next
        ' Line detail is written on the same connection as the updates. LoadTxn(Nothing) runs
        ' whether or not anything was written.
        If DsQbData.HasChanges Then
            If Not DsQbData.Update.GetChanges Is Nothing Then
                DbConn.Open()
                Try
                    DAUpdates.Update(DsQbData.Update)
                    DsQbData.UpdateLI.ClearUp()
                    DAUpdateLI.Update(DsQbData.UpdateLI)
                    DALIDetail.Update(DsQbData.LineDetailData)
                Finally
                    DbConn.Close()
                End Try

            End If
            DsQbData.AcceptChanges()
        End If
        LoadTxn(Nothing)
    End Sub

    ''' <summary>
    ''' After each inserted Update row, comGetIDValue returns the ID the database assigned. UpdateLI
    ''' rows are then moved from the old ID to the new one, and the row takes the new ID. For
    ''' example, a row sent as 3 and stored as 57 calls UpdateIDRows(3, 57).
    ''' </summary>
    Private Sub DAUpdates_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles DAUpdates.RowUpdated
        If e.StatementType = StatementType.Insert Then
            Dim newid As Integer = CType(comGetIDValue.ExecuteScalar, Integer)
            DsQbData.UpdateLI.UpdateIDRows(CType(e.Row("ID"), Integer), newid)
            e.Row("ID") = newid
        End If
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' The value is cached in m_ubinvis, and both bin-name columns are touched only when it
    ''' changes.
    ''' </summary>
    Private Property ShowUpdateBin() As Boolean
        Get
            Return m_ubinvis
        End Get
        Set(ByVal value As Boolean)
            If m_ubinvis <> value Then

                m_ubinvis = value
                DGCUpdate1BinName.Visible = value
                DGCUpdate2BinName.Visible = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bin-name visibility is re-evaluated on reset, add, delete and change. Moves and schema
    ''' changes leave it as it is.
    ''' </summary>
    Private Sub DVReportMessages_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVReportMessages.ListChanged
        Dim Rebind As Boolean = False
        Select Case e.ListChangedType
            Case ComponentModel.ListChangedType.Reset, _
            ComponentModel.ListChangedType.ItemAdded, _
            ComponentModel.ListChangedType.ItemDeleted, _
            ComponentModel.ListChangedType.ItemChanged
                ShowUpdateBin = DsQbData.Update.HasBinName
        End Select
    End Sub

#Region " errorlogging "

    ''' <summary>
    ''' Appends a timestamped line to VerBaseErrorLog.txt under AppPath, then one line per inner
    ''' exception, indented one more tab per level. A failure while writing the log shows a message
    ''' box instead of throwing.
    ''' </summary>
    Protected Sub LogError(ByVal ex As Exception, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & vbCrLf, True)
            Dim spaces As String = vbTab
            Do Until ex.InnerException Is Nothing
                ex = ex.InnerException
                spaces &= vbTab
                My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", spaces & "Inner exception: " & ex.Message & vbCrLf, True)
            Loop
        Catch exMain As Exception
            MsgBox(exMain.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

    ''' <summary>
    ''' Writes a single timestamped line with the given text, and shows the same message box on
    ''' failure.
    ''' </summary>
    Protected Sub LogError(ByVal mess As String, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & ": " & mess & vbCrLf, True)
        Catch exMain As Exception
            MsgBox(exMain.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The scanner is turned back on only when base_Suspend recorded that it was on.
    ''' </summary>
    Private Sub base_Resume() Handles base.Resume
        If m_scannersuspended Then
            Me.ScannerOn(ComScannerDetail) = True
        End If
    End Sub

    ''' <summary>
    ''' Records that the scanner was on before turning it off, so base_Resume can restore it.
    ''' </summary>
    Private Sub base_Suspend() Handles base.Suspend
        If Me.ScannerOn(ComScannerDetail) Then
            m_scannersuspended = True
            Me.ScannerOn(ComScannerDetail) = False
        End If
    End Sub

    Private Delegate Sub CIdel(ByVal s As String)

End Class
