' Handles barcode scanning for the detail and line-item tabs of the main form. Scanner or keyboard
' input becomes quantity changes on transaction lines and on serial or lot rows of the QBData
' dataset. Serial-port text is marshalled to the UI thread, buffered in portout and split on CRLF.
' Each piece goes to DoScan on the detail tab, or to TxtLIScan's Enter handling on the line-item
' tab. DoScan checks sign rules and hands off to AddScan, which updates the total row, the packing
' slip and the individual lines through AddSiteLineScan. Problems are stored as ScanErrors rows,
' and ScanLock follows DsQbData.HasChanges so scanning stays locked until the user cancels or
' finishes with every error acknowledged.
Imports System.IO.Ports
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Detail Scanning"
    ''' <summary>
    ''' Applies a scan of NQty units to a total row after range checks. An auto-prompt item scanned
    ''' on the detail tab is not counted here. It becomes ItemRow and the line-item tab opens so
    ''' serial or lot numbers can be collected first.
    ''' </summary>
    Private Sub DoScan(ByVal row As QBData.TxnLineTotalRow, ByVal NQty As Double)
        TxtScanCode.Text = row.Name
        TxtScanCode.SelectAll()

        If Tabs.SelectedTab Is TabPageDetail AndAlso row.isAutoPrompt(base.LIMode) Then
            ItemRow = row
            Tabs.SelectedTab = TabPageLineItems
            Exit Sub
        End If

        ' For edits of existing transactions, the previously recorded quantity counts toward the
        ' floor. Example: positive line, ScanQty 2, PrevQty 1, removing 4 gives 3 - 4 = -1, so an
        ' error is added and nothing changes.
        Dim Qty As Double = row.ScanQty

        If m_UpdateType <> UpdateType.New Then
            Qty += row.PrevQty
        End If

        ' Remove mode flips the sign, so the same checks and the same AddScan path serve both
        ' adding and removing.
        If RBDetailRemove.Checked Then
            NQty = -(NQty)
        End If

        If row.LineQty >= 0 Then ' Positive Line
            If Qty + NQty < 0 Then ' Do Not Allow Less Then 0
                AddErrorMessage(row.Name, "Could Not Remove " & -NQty & " Items", ScanErrorCode.Remove)
                Exit Sub
            End If
        Else 'Negative Line
            ' A negative line pushed above zero only records a warning; the scan still goes on to
            ' AddScan.
            If Qty + NQty > 0 Then
                AddErrorMessage(row.Name, NQty & " Items Added to Negative Line", ScanErrorCode.Add)

            End If
        End If

        AddScan(row, NQty)
    End Sub

    ' Gets the Qty In Quantity Box if they type a number
    Private Function GetNUDDetailQty() As Double
        ' A failed conversion or a zero leaves NQty at 1. The box is reset to 1 after every read,
        ' so each scan defaults to a single unit.
        Dim NQty As Double
        Try
            NQty = Convert.ToDouble(NUDDetail.Value)
        Catch ex As Exception
        End Try
        NUDDetail.Value = 1
        If NQty = 0 Then
            NQty = 1
        End If
        Return NQty
    End Function

    Private Sub DoScan(ByVal row As QBData.TxnLineTotalRow)
        DoScan(row, GetNUDDetailQty)
    End Sub
#End Region

#Region "Shared Functions, Sub's"
#Region "Error Functions"
    ' Adds an Scan Error Message
    Private Sub AddErrorMessage(ByVal desc As String, ByVal type As ScanErrorCode)
        ' The shorter overloads pass Nothing for the item and value columns they lack.
        AddErrorMessage(Nothing, Nothing, desc, type)
    End Sub

    ' Adds an Scan Error Message
    Private Sub AddErrorMessage(ByVal item As String, ByVal desc As String, ByVal type As ScanErrorCode)
        AddErrorMessage(item, Nothing, desc, type)
    End Sub

    ' Adds an Scan Error Message
    Private Sub AddErrorMessage(ByVal item As String, ByVal value As String, ByVal desc As String, ByVal type As ScanErrorCode)
        If Beeps Then ' Beep at user 3 times
            PCBeep()
            PCBeep()
            PCBeep()
        End If

        ' Each error is stored against the current transaction with status Txn, meaning not yet
        ' acknowledged; BtDone refuses to finish while any such row exists.
        DsQbData.ScanErrors.AddScanErrorsRow(txn, item, CByte(ScanStatus.Txn), desc, CByte(type), value)

        ' The new error row leaves the dataset with pending changes, so this locks scanning. It
        ' clears only after changes are rejected or processed.
        ScanLock = DsQbData.HasChanges ' Stop the user from scanning
    End Sub
#End Region

#Region "Shared Scanning"
    ' Adds an Scan To The Data
    Private Sub AddScan(ByVal row As QBData.TxnLineTotalRow, ByVal qty As Double)
        ' Adds qty to the total row and spreads it over the underlying lines, then reconciles the
        ' Over and RemoveOnZero errors for that item.
        Dim ErrorRemove As QBData.ScanErrorsRow = Nothing

        ' Only rows with remaining quantity accept a scan. A zero RemQty falls to the branch
        ' below, which records an error without changing any quantity.
        If row.RemQty <> 0 Then ' Get Removed Quantities
            Try ' Remove the Remove on Zero Error message
                ' Select(...)(0) throws when nothing matches, and the Catch leaves ErrorRemove as
                ' Nothing. Doubling single quotes keeps item names with apostrophes valid inside
                ' the filter expression.
                ErrorRemove = DsQbData.ScanErrors.Select("TxnID = '" & txn & _
                                                         "' AND ItemName = '" & row.Name.Replace("'", "''") & _
                                                         "' AND Type = " & ScanErrorCode.RemoveOnZero)(0)
            Catch ex As Exception
                ' Do nothing if there are em all ready
            End Try

            If base.HasPackingSlip Then
                ' The packing slip line for this item and unit, if one exists, receives the same
                ' quantity.
                Dim RowPackSlip As QBData.PackSlipLinesRow = DsQbData.PackSlipLines.FindBy_ItemUnits(row.Name, row.Unit)
                If RowPackSlip IsNot Nothing Then
                    With RowPackSlip
                        .ScanQty += qty
                    End With
                End If
            End If

            With row
                .ScanQty += qty
            End With

            AddSiteLineScan(row, qty)

            ' SetLineStatus runs before the Status test below, so that test sees the quantity just
            ' added.
            base.SetLineStatus(row)

            If Beeps Then
                Beep()
            End If

            ' An existing RemoveOnZero error suppresses the Over error. When the line is not over,
            ' that RemoveOnZero error is deleted instead.
            If row.Status = ItemStatus.Over Then
                If ErrorRemove Is Nothing Then
                    AddErrorMessage(row.Name, "Line Is Over", ScanErrorCode.Over) ' Add the over error
                End If
            Else
                If Not ErrorRemove Is Nothing Then
                    ErrorRemove.Delete()
                End If
            End If
        Else
            Try ' Remove the Remove on Zero Error message
                ' If a Full error already exists for this item, nothing more is recorded;
                ' otherwise each scan reaching here adds an Add error.
                ErrorRemove = DsQbData.ScanErrors.Select("TxnID = '" & txn & _
                                                         "' AND ItemName = '" & row.Name.Replace("'", "''") & _
                                                         "' AND Type = " & ScanErrorCode.Full)(0)
            Catch ex As Exception
                ' Do nothing if there are em all ready
            End Try
            If Beeps Then
                Beep()
            End If

            If ErrorRemove Is Nothing Then
                AddErrorMessage(row.Name, "No Quantity to scan against", ScanErrorCode.Add)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Distributes a scan across TxnLine rows. qty is scaled by the total row's Conversion, and
    ''' each line's share is divided by that line's own Conversion, so lines kept in different units
    ''' receive matching amounts.
    ''' </summary>
    Private Sub AddSiteLineScan(ByVal row As QBData.TxnLineTotalRow, ByVal qty As Double)
        Dim NQty As Double
        qty *= row.Conversion
        If String.IsNullOrEmpty(base.InvSite) Then ' In No Site Mode
            ' No-site mode fills the lines in order, each up to its remaining quantity, and puts
            ' the rest on the line where the loop stops.
            Dim txnlines As QBData.TxnLineRow() = DsQbData.TxnLine.FindRows(row.TxnID, row.Name)
            If txnlines.Length > 0 Then
                Dim cnt As Integer
                ' The loop stops before the last line. If it never exits early, cnt ends at Length
                ' - 1, so the last line absorbs any remainder, over-scans included. Example with
                ' conversions of 1: lines with 3 and 5 remaining, scan 4; the first line takes 3,
                ' qty becomes 1, and the last line takes 1.
                For cnt = 0 To txnlines.Length - 2
                    NQty = (txnlines(cnt).RemQty - txnlines(cnt).ScanQty) * txnlines(cnt).Conversion
                    If NQty <> 0 Then
                        ' A line that can hold the whole remaining qty ends the loop and receives
                        ' it below. For positive lines that means remaining at or above qty; for
                        ' negative lines, at or below. Lines with nothing remaining are skipped.
                        If txnlines(cnt).LineQty >= 0 AndAlso NQty >= qty Then
                            Exit For
                        ElseIf txnlines(cnt).LineQty <= 0 AndAlso NQty <= qty Then
                            Exit For
                        End If
                        txnlines(cnt).ScanQty += NQty / txnlines(cnt).Conversion
                        qty -= NQty

                        base.SetLineStatus(txnlines(cnt))
                    End If
                Next
                txnlines(cnt).ScanQty += qty / txnlines(cnt).Conversion
                base.SetLineStatus(txnlines(cnt))
            End If
        Else ' In Site MOde
            ' Site mode fills the line for the current site and bin first. With ShowUnknownSite
            ' on, any overflow goes to the line whose site and bin are blank.
            Dim RowLineSite As QBData.TxnLineRow = DsQbData.TxnLine.FindRow(row.TxnID, row.Name, base.InvSite, base.InvBin)
            Dim RowLineUnknown As QBData.TxnLineRow = Nothing
            If base.ShowUnknownSite Then
                RowLineUnknown = DsQbData.TxnLine.FindRow(row.TxnID, row.Name, String.Empty, String.Empty)
                ' When the site lookup already returned the blank-site line, that line is not also
                ' used as a separate overflow target.
                If RowLineSite Is RowLineUnknown Then
                    RowLineUnknown = Nothing
                End If
            End If
            ' With no line for the current site, the whole quantity goes to the unknown-site line
            ' if there is one; otherwise nothing is recorded at line level.
            If RowLineSite Is Nothing Then
                If Not RowLineUnknown Is Nothing Then
                    RowLineUnknown.ScanQty += qty / RowLineUnknown.Conversion
                    base.SetLineStatus(RowLineUnknown)
                End If
            Else
                NQty = (RowLineSite.RemQty - RowLineSite.ScanQty) * RowLineSite.Conversion
                If RowLineUnknown Is Nothing Then
                    RowLineSite.ScanQty += qty / RowLineSite.Conversion
                ElseIf (RowLineSite.LineQty >= 0 AndAlso NQty >= qty) OrElse (RowLineSite.LineQty <= 0 AndAlso NQty <= qty) Then
                    RowLineSite.ScanQty += qty / RowLineSite.Conversion
                Else
                    RowLineSite.ScanQty += NQty / RowLineSite.Conversion
                    qty -= NQty
                    RowLineUnknown.ScanQty += qty / RowLineUnknown.Conversion
                    base.SetLineStatus(RowLineUnknown)
                End If
                base.SetLineStatus(RowLineSite)
            End If
        End If
    End Sub
#End Region
#End Region

#Region "Detail Error Grid"
    ' Deals With A Click On The Error Grid
    Private Sub GridErrors_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridErrors.CellClick
        ' Clicking an error shows its description. OK marks it acknowledged, which is the state
        ' BtDone checks for, while Cancel leaves it open.
        If e.RowIndex >= 0 Then
            If e.RowIndex >= GridErrors.Rows.Count Then Exit Sub
            Dim Title As String = String.Empty
            Try
                With CType(CType(GridErrors.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, QBData.ScanErrorsRow)
                    ' Typed row accessors throw when a column holds DBNull, so each read is
                    ' guarded separately and the title keeps whatever was read.
                    Try
                        Title = .ItemName
                    Catch ex As Exception

                    End Try
                    Try
                        If Not Title = "" Then
                            Title &= " - "
                        End If
                        Title &= .Value
                    Catch ex As Exception
                    End Try
                    If MsgBox(.Desc, MsgBoxStyle.OkCancel, Title) = MsgBoxResult.Ok Then
                        .Status = CByte(ScanStatus.Ack)
                    End If
                End With
            Catch ex As Exception
            End Try
            TxtScanCode.Focus()
        End If
    End Sub
#End Region

#Region "Detail Scan Changes Grid"
    ''' <summary>
    ''' Both views raise this event, so ScanLock stays in step as scans or errors are added, edited
    ''' or deleted.
    ''' </summary>
    Private Sub DVScanChanges_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVScanChanges.ListChanged, DVScanErrors.ListChanged
        ' Sets the Lock status based on changes
        ScanLock = DsQbData.HasChanges
    End Sub
#End Region

#Region "Detail Tab"
    ''' <summary>
    ''' The views are bound when a scanning tab is shown and unbound when it hides, so a hidden
    ''' tab's lists raise no change events.
    ''' </summary>
    Private Sub TabPageDetail_PageShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageDetail.PageShow
        ' Make The Datavires Actives
        DVScanChanges.Table = DsQbData.TxnLineTotal
        DVScanErrors.Table = DsQbData.ScanErrors

        TxtScanCode.Focus()
        ScannerOn(Me.ComScannerDetail) = True

        ' Coming back from the line-item tab reselects the grid row for ItemRow. If that lookup
        ' fails, the first row is selected and ItemRow follows whatever row is current.
        If ItemRow IsNot Nothing Then
            Try
                GridDetail.CurrentCell = FindGridCell(GridDetail, DGCDetailName, ItemRow.Name)
            Catch ex As Exception
                Try
                    GridDetail.CurrentCell = GridDetail.Rows(0).Cells(0)
                Catch ex2 As Exception

                End Try
                Try
                    ItemRow = CType(CType(GridDetail.CurrentRow.DataBoundItem, DataRowView).Row, QBData.TxnLineTotalRow)
                Catch ex3 As Exception
                    ItemRow = Nothing
                End Try

                TxtScanCode.Focus()
            End Try
        Else
            Try
                ItemRow = CType(CType(GridDetail.CurrentRow.DataBoundItem, DataRowView).Row, QBData.TxnLineTotalRow)
            Catch ex As Exception
                ItemRow = Nothing

            End Try
            TxtScanCode.Focus()
        End If
    End Sub

    Private Sub TabPageDetail_PageHide(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageDetail.PageHide
        ' Make the Data Views Non Actives
        DVScanChanges.Table = Nothing
        DVScanErrors.Table = Nothing
        ' The scanner port stays open when moving straight to the line-item tab, which shares it.
        If Tabs.SelectedTab IsNot TabPageLineItems Then
            ScannerOn(Me.ComScannerDetail) = False
        End If
    End Sub

    ' Cancels The Data In The Txn Line And Total
    Private Sub BtCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        RbDetailAdd.Checked = True
        ' RejectChanges drops every pending scan and error row, so HasChanges becomes false and
        ' scanning unlocks.
        DsQbData.RejectChanges()


        ' Set the Lock status based on if we have changes
        ScanLock = DsQbData.HasChanges

        ' Set the focus back to the scan box
        TxtScanCode.Focus()
    End Sub

    Private Sub BtDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtDone.Click
        ' Set the focus back to the scan box
        TxtScanCode.Focus()

        ' Rows still at status Txn are unacknowledged errors, and a nonzero count blocks
        ' processing.
        If DsQbData.ScanErrors.Select("Status = " & ScanStatus.Txn).GetLength(0) Then
            MsgBox("Not All Errors Have Been Cleared", MsgBoxStyle.Information, base.ProgramName)
            Exit Sub
        End If

        ' Make Sure we put the form back to adding item unless we need more control
        RbDetailAdd.Checked = True


        ' Process The Updates
        ReportAndProcessUpdates()

        ' Sets the Lock status based on if we have any error or weter
        ScanLock = DsQbData.HasChanges

        ' Set the focus back to the scan box
        TxtScanCode.Focus()
    End Sub

    ' Sends data from the com port out to the form in the text box
    Private Sub ComScannerDetailIn(ByVal s As String)
        ' Input can arrive in fragments, so it builds up in portout until a complete scan can be
        ' split off.
        portout &= s
        If m_BreakCRLF = False Then
            ' Without CRLF framing, each burst is added to portout and restarts a 10-tick
            ' countdown. The data is handled only after the port has gone quiet for 10 ticks.
            counter = 10
            DetailScanTimer.Enabled = True
        Else
            ' With CRLF framing each arrival is handled at once; the send routines keep any
            ' unterminated tail for later.
            If Tabs.SelectedTab Is TabPageLineItems Then
                LISendScan()
            Else
                DetailSendScan()
            End If

        End If
    End Sub


    ''' <summary>
    ''' DataReceived runs on a serial-port thread, so the text goes to ComScannerDetailIn through
    ''' Invoke on the form's thread, where it may touch controls and the dataset.
    ''' </summary>
    Private Sub ComScannerDetail_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles ComScannerDetail.DataReceived
        If e.EventType = SerialData.Chars Then
            Dim data As String = CType(sender, System.IO.Ports.SerialPort).ReadExisting()
            If Me.InvokeRequired Then
                Dim d As New CIdel(AddressOf ComScannerDetailIn)
                Me.Invoke(d, New Object() {data})
            Else
                ComScannerDetailIn(data)
            End If
        End If
    End Sub

    ' Detail scans data from the com port
    Private Sub DetailSendScan()
        Dim cnt As Integer
        ' Split yields one more piece than there are CRLFs, and all but the last are complete
        ' scans. Example: "A", CRLF, "B", CRLF, "C" gives A and B plus the tail C.
        Dim STRs() As String = Split(portout, vbCrLf)
        For cnt = 0 To (STRs.GetLength(0) - 2)
            DoScan(STRs(cnt))
        Next
        ' Without CRLF framing the piece after the last CRLF is scanned as well, even if no
        ' terminator followed it. With it, the piece is kept in portout until its CRLF arrives.
        If m_BreakCRLF Then
            portout = STRs(cnt)
        Else
            DoScan(STRs(cnt))
            portout = String.Empty
        End If
        ' When configured, an ASCII ACK byte is written back to the scanner after each batch.
        If m_SendAck Then
            ComScannerDetail.Write(Chr(6))
        End If
    End Sub

    Private Sub DetailScanTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailScanTimer.Tick
        ' The timer is off while the tick runs and is switched back on only if the countdown has
        ' not reached zero, so each quiet period triggers one send.
        sender.Enabled = False
        counter -= 1
        If counter = 0 Then
            If Tabs.SelectedTab Is TabPageLineItems Then
                LISendScan()
            Else
                DetailSendScan()
            End If
        Else
            sender.Enabled = True
        End If
    End Sub

#Region "detail Item Grid"
    Private Sub ChDetailShowOnlyCleared_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChDetailShowOnlyCleared.CheckedChanged
        If sender.checked Then
            ' Only errors without a Value are listed, which leaves out errors tied to a specific
            ' serial or lot value. The checkbox further limits the list to unacknowledged ones.
            DVDetailErrors.RowFilter = "TxnID = '" & txn & "' AND Value Is Null AND Status = " + CStr(ScanStatus.Txn)
            DGCDetailErrorsStatus.ShowNonScan = False
        Else
            DVDetailErrors.RowFilter = "TxnID = '" & txn & "' AND Value Is Null"
            DGCDetailErrorsStatus.ShowNonScan = True
        End If
        If TxtScanCode.Visible Then
            TxtScanCode.Focus()
        End If
    End Sub
#End Region

    Private Sub PanDetailQty_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanDetailQty.VisibleChanged
        If PanDetailQty.Visible Then
            ' The Left comparison makes each shift happen once. The scan panel moves right and
            ' narrows by the quantity panel's width plus an 8-pixel gap, and is restored when the
            ' panel hides.
            If PanDetailQty.Left = PanScanCode.Left Then
                PanScanCode.Left += PanDetailQty.Width + 8
                PanScanCode.Width -= PanDetailQty.Width + 8
            End If
        Else
            If PanDetailQty.Left <> PanScanCode.Left Then
                PanScanCode.Left = PanDetailQty.Left
                PanScanCode.Width += PanDetailQty.Width + 8
            End If
        End If
    End Sub
#End Region

#Region "Line Item"
#Region "Publuc Properties"
    Private Property ItemRow() As QBData.TxnLineTotalRow
        Get
            Return m_ItemRow
        End Get
        Set(ByVal value As QBData.TxnLineTotalRow)
            ' With line-item mode disabled, the tab stays disabled, the stored row is left
            ' unchanged and the refreshes below are skipped.
            If base.LIMode.IsDisabled Then
                TabPageLineItems.Enabled = False
                Exit Property
            End If
            If value Is Nothing Then
                m_ItemRow = Nothing
                RowView.Data = Nothing
                TabPageLineItems.Enabled = False
            Else
                m_ItemRow = value
                RowView.Data = value
                TabPageLineItems.Enabled = True
                ' When sites are in use, the label also names the current bin and site.
                If base.HasSites AndAlso Not String.IsNullOrEmpty(base.InvBinSiteName) Then
                    LblLIItemName.Text = m_ItemRow.Name & " @ " & base.InvBinSiteName
                Else
                    LblLIItemName.Text = m_ItemRow.Name
                End If
                SetLIViewMode()
            End If
            ' Filters and quantity displays are refreshed whether a row was set or cleared.
            SetLIFilter()
            ShowQtyChanged(Me, EventArgs.Empty)
            DsQbData_LIQtyChanged(Me, EventArgs.Empty)
        End Set
    End Property
#End Region

#Region "Set The Linr item Filter"
    Private Sub SetLIFilter()
        ' The item clause is added only when an item row is set; the site filter text from base is
        ' appended either way.
        Dim NFilter As New System.Text.StringBuilder("TxnID = '")
        If Not (m_ItemRow Is Nothing) Then
            NFilter.Append(m_ItemRow.TxnID)
            NFilter.Append("' AND _Item = '")
            NFilter.Append(m_ItemRow.Name.Replace("'", "''"))
        End If
        NFilter.Append("'")

        NFilter.Append(base.InvSiteFilter)

        ' Only a changed filter is reassigned, and the error filter is refreshed along with it.
        If DVLineItem.RowFilter <> NFilter.ToString Then
            DVLineItem.RowFilter = NFilter.ToString
            SetLIErrorFilter()
        End If
    End Sub

    Private Sub SetLIErrorFilter()
        Try
            Dim NFilter As New System.Text.StringBuilder("TxnID = '")
            If Not (m_ItemRow Is Nothing) Then
                NFilter.Append(m_ItemRow.TxnID)
                NFilter.Append("' AND ItemName = '")
                NFilter.Append(m_ItemRow.Name.Replace("'", "''"))
            End If

            NFilter.Append("'")

            ' The checkbox limits the list to unacknowledged errors.
            If ChLIShowOnlyCleared.Checked Then
                NFilter.Append(" AND Status = ")
                NFilter.Append(CByte(ScanStatus.Txn))
            End If

            If DVLIErrors.RowFilter <> NFilter.ToString Then
                DVLIErrors.RowFilter = NFilter.ToString
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Set View Mode"
    Private Sub SetLIViewMode()
        ' Lot tracking wins over serial when both the item and the mode allow it; otherwise
        ' neither detail mode is selected.
        If m_ItemRow.HasLot Then
            If base.LIMode.IsLot Then
                RBLILot.Checked = True
                Exit Sub
            End If
        End If
        If m_ItemRow.HasSerial Then
            If base.LIMode.IsSerial Then
                RBLISerial.Checked = True
                Exit Sub
            End If
        End If
        RBLINone.Checked = True
    End Sub
#End Region

    Private Sub UpdateLIQty_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDLIQty.VisibleChanged
        Label4.Visible = CType(sender, Control).Visible
    End Sub

    Private Sub TabPageLineItems_PageHide(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageLineItems.PageHide
        ' The disable-adding option is reset whenever the tab is left or shown.
        ChLIDisableAdding.Checked = False
        DVScanChanges.Table = Nothing
        DVScanErrors.Table = Nothing
        If Tabs.SelectedTab IsNot TabPageDetail Then
            ScannerOn(Me.ComScannerDetail) = False
        End If
    End Sub


    Private Sub TabPageLineItems_PageShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageLineItems.PageShow
        ChLIDisableAdding.Checked = False
        ' On this tab the change view follows the serial and lot rows instead of the total rows;
        ' the detail tab rebinds it to TxnLineTotal.
        DVScanChanges.Table = DsQbData.LineDetailData
        DVScanErrors.Table = DsQbData.ScanErrors
        NUDLIQty.Value = 1
        TxtLIScan.Text = String.Empty
        SetLIFocus()
        ScannerOn(Me.ComScannerDetail) = True
    End Sub

    Private Sub GridLineItem_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLineItem.SelectionChanged
        Try
            ' With no row selected, SelectedRows(0) throws and the delete button is disabled.
            SelectLineItemRow(CType(CType(GridLineItem.SelectedRows(0).DataBoundItem, DataRowView).Row, QBData.LineDetailDataRow))
        Catch ex As Exception
            SelectLineItemRow(Nothing)
        End Try
    End Sub

    Private Sub SelectLineItemRow(ByVal row As QBData.LineDetailDataRow)
        If row Is Nothing Then
            BtLIDelete.Enabled = False
        Else
            BtLIDelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Records one serial or lot value for ItemRow, then keeps the item-level count and the LIOver
    ''' error in step with it.
    ''' </summary>
    Private Sub ScanLITextChanged(ByVal scan As String)
        If scan.Length = 0 Then Exit Sub
        ' In lot mode a quantity barcode only sets the quantity for the next scan and is not
        ' recorded as a value.
        If base.LIMode.IsLot AndAlso ParseLIQtyBarcode(scan) Then Exit Sub
        Dim errorRem As QBData.ScanErrorsRow = Nothing

        Dim RowLIData As QBData.LineDetailDataRow = Nothing
        Dim NQty As Double = getliqty()
        Try
            ' The lookup includes site and bin, so the same value at a different location counts
            ' as new.
            RowLIData = DsQbData.LineDetailData.FindBy_ItemTxnIDValueSiteBin(ItemRow.Name, ItemRow.TxnID, scan, base.InvSite, base.InvBin)
        Catch ex As Exception

        End Try
        If RowLIData Is Nothing Then
            ' A new value is added only for a positive quantity. Serial mode always records 1, lot
            ' mode records the entered quantity, and the packing slip detail gets the same amount.
            If NQty > 0 Then
                If RBLILot.Checked Then
                    DsQbData.LineDetailData.AddLineDetailDataRow(ItemRow.Name, NQty, Now(), txn, scan, LblRefNum.Text, LblName.Text, LblClass.Text, False, base.InvSite, DsQbData.Sites.SiteName(base.InvSite), _
                                                                    0, base.InvBin, DsQbData.Sites.SiteName(base.InvBin))
                    If base.HasPackingSlip Then
                        DsQbData.PackSlipLIDetail.AddPackSlipLIDetailRow(ItemRow.Name, scan, NQty)
                    End If
                Else
                    DsQbData.LineDetailData.AddLineDetailDataRow(ItemRow.Name, 1, Now(), txn, scan, LblRefNum.Text, LblName.Text, LblClass.Text, False, base.InvSite, DsQbData.Sites.SiteName(base.InvSite), _
                                                                0, base.InvBin, DsQbData.Sites.SiteName(base.InvBin))
                    If base.HasPackingSlip Then
                        DsQbData.PackSlipLIDetail.AddPackSlipLIDetailRow(ItemRow.Name, scan, 1)
                    End If
                End If
            End If
        Else
            ' A repeated lot adds to its quantity, while a repeated serial number is rejected with
            ' an error that carries the value.
            If RBLILot.Checked Then
                RowLIData.Qty += NQty
                If base.HasPackingSlip Then
                    Dim RowPS As QBData.PackSlipLIDetailRow = DsQbData.PackSlipLIDetail.FindBy_ItemValue(ItemRow.Name, scan)
                    If RowPS Is Nothing Then
                        DsQbData.PackSlipLIDetail.AddPackSlipLIDetailRow(ItemRow.Name, scan, NQty)
                    Else
                        RowPS.Qty += NQty
                    End If
                End If
            Else
                AddErrorMessage(ItemRow.Name, RowLIData.Value, "This Serial Number Has Already Been Scanned", ScanErrorCode.LIExisits)
            End If
        End If

        ' When the item-level count is below m_changedLIQty, the difference is scanned at item
        ' level. Example: ScanQty 2 and m_changedLIQty 3 add 1 through DoAddItemLevel.
        If ItemRow.ScanQty < m_changedLIQty Then
            DoAddItemLevel(m_changedLIQty - ItemRow.ScanQty)
        End If

        Try ' Remove the Error on Zero Error message
            errorRem = DsQbData.ScanErrors.Select("TxnID = '" & txn & _
                                                        "' AND ItemName = '" & ItemRow.Name.Replace("'", "''") & _
                                                        "' AND Type = " & ScanErrorCode.LIOver)(0)
        Catch ex As Exception
            ' Do nothing if there are em all ready
        End Try

        ' While fewer items are counted than m_curLIQty, one LIOver error is kept. Once the count
        ' catches up, that error is deleted.
        If ItemRow.ScanQty + ItemRow.PrevQty < m_curLIQty Then
            If errorRem Is Nothing Then
                AddErrorMessage(ItemRow.Name, "This Item Has More Serial or Lot Numbers Than Items Scanned", ScanErrorCode.LIOver) ' Add the over error
            End If
        Else
            If Not errorRem Is Nothing Then
                errorRem.Delete()
            End If
        End If
    End Sub

    Private Sub DoAddItemLevel(ByVal qty As Double)
        ' Item-level quantities are added automatically only in auto-prompt mode and only when
        ' adding is not disabled. The checks mirror DoScan's sign rules.
        If base.LIMode.IsAutoPrompt AndAlso Not ChLIDisableAdding.Checked Then
            Dim Cqty As Double = ItemRow.ScanQty
            If m_UpdateType <> UpdateType.New Then
                Cqty += ItemRow.PrevQty
            End If
            NUDDetail.Value = 1 ' Reset the qty
            If ItemRow.LineQty >= 0 Then ' Positive Line
                If Cqty + qty < 0 Then ' Do Not Allow Less Then 0
                    AddErrorMessage(ItemRow.Name, "Could Not Remove " & -qty & " Items", ScanErrorCode.Remove)
                    Exit Sub
                End If
            Else 'Negative Line
                If Cqty + qty > 0 Then
                    AddErrorMessage(ItemRow.Name, qty & " Items Added to Negative Line", ScanErrorCode.Add)
                End If
            End If
            AddScan(ItemRow, qty)
        End If
    End Sub

    Private Function ParseLIQtyBarcode(ByVal Scan As String) As Boolean
        If m_QtyBarcode Then
            ' Example: a scan made of the begin marker, "12" and the end marker passes, and 12
            ' becomes both the text and the line-item quantity.
            If Scan.StartsWith(m_QtyBegin) AndAlso Scan.EndsWith(m_QtyEnd) AndAlso _
                IsNumeric(Scan.Substring(m_QtyBegin.Length, Scan.Length - m_QtyBegin.Length - m_QtyEnd.Length)) Then
                TxtLIScan.Text = CDbl(Scan.Substring(m_QtyBegin.Length, Scan.Length - m_QtyBegin.Length - m_QtyEnd.Length))
                NUDLIQty.Value = TxtLIScan.Text
                Return True
            End If
        End If
        Return False
    End Function
#Region "Access"
    Private Function getliqty() As Double
        Dim NQty As Double
        Try
            ' A failed conversion yields 1. Unlike the detail box, zero is kept, and
            ' ScanLITextChanged then adds no new row.
            NQty = Convert.ToDouble(NUDLIQty.Value)
        Catch ex As Exception
            NQty = 1
        End Try
        Return NQty
    End Function
#End Region

#Region "Generla Thinggs"
    Private Sub TxtListValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        SetLIFocus()
    End Sub

    Private Sub TxtLIScan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLIScan.KeyPress
        Select Case e.KeyChar
            ' Enter submits the trimmed scan and reselects the text so the next scan replaces it.
            ' A line feed is swallowed so CRLF input leaves no stray characters.
            Case ChrW(13)
                ScanLITextChanged(TxtLIScan.Text.Trim)
                TxtLIScan.SelectAll()
                e.Handled = True
            Case ChrW(10)
                e.Handled = True
        End Select
    End Sub
#End Region

#Region "Error grid"
    Private Sub ChLIShowOnlyCleared_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChLIShowOnlyCleared.CheckedChanged
        SetLIErrorFilter()
        If TxtScanCode.Visible Then
            TxtScanCode.Focus()
        End If
    End Sub

#Region "Deal With The Users Click"
    Private Sub GridLIErrors_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridLIErrors.CellClick
        If e.RowIndex >= 0 Then
            If e.RowIndex >= GridLIErrors.Rows.Count Then Exit Sub
            Dim Title As String = String.Empty
            Try
                With CType(CType(GridLIErrors.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, QBData.ScanErrorsRow)
                    Try
                        Title = .ItemName
                    Catch ex As Exception

                    End Try
                    Try
                        If Not Title = "" Then
                            Title &= " - "
                        End If
                        Title &= .Value
                    Catch ex As Exception
                    End Try
                    If MsgBox(.Desc, MsgBoxStyle.OkCancel, Title) = MsgBoxResult.Ok Then
                        .Status = CByte(ScanStatus.Ack)
                    End If
                End With
            Catch ex As Exception

            End Try
            SetLIFocus()
        End If
    End Sub
#End Region

#End Region

    Private Sub LISendScan()
        Dim cnt As Integer
        ' Unlike DetailSendScan, the tail after the last CRLF always stays in portout, so on this
        ' tab a piece is handled only once its CRLF arrives. Each complete piece goes through the
        ' same Enter path as keyboard input.
        Dim STRs() As String = Split(portout, vbCrLf)
        For cnt = 0 To (STRs.GetLength(0) - 2)
            TxtLIScan.Text = STRs(cnt)
            TxtLIScan_KeyPress(TxtLIScan, New KeyPressEventArgs(Microsoft.VisualBasic.vbCr))
        Next
        portout = STRs(cnt)
        If m_SendAck Then
            ComScannerDetail.Write(Chr(6))
        End If
    End Sub

    Private Sub TxtLIScan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLIScan.GotFocus
        TxtLIScan.SelectAll()
        ' With serial scanning on and manual entry off, focus moves on to the quantity box
        ' whenever it is visible.
        If My.Settings.ScSerial AndAlso Not My.Settings.ManualEntry AndAlso NUDLIQty.Visible Then
            NUDLIQty.Focus()
        End If
    End Sub

    Private Sub SetLIFocus()
        ' Same rule as the focus handler above, but without the manual-entry check.
        If My.Settings.ScSerial AndAlso NUDLIQty.Visible Then
            NUDLIQty.Focus()
        Else
            TxtLIScan.Focus()
        End If
    End Sub
#End Region
End Class
