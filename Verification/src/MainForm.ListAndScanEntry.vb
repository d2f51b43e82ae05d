' Runs the transaction list tab and the detail scan entry of the main form. Fetching transactions
' pulls rows into DsQbData through [base], writes the changed lookup tables back and reloads the
' sites. Picking a list row runs LoadTxn, which fills the header labels and address lines and
' reapplies the detail filter. A scan entered in TxtScanCode goes to DoScan, which first tries it
' as a quantity barcode and otherwise looks for a matching line of the current transaction. The
' fields txn, ItemRow and disableredraw are shared; disableredraw stops selection changes from
' reloading the detail while dialogs or site and bin changes run.
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills Selector2 from the list as currently filtered, then builds the report from DsQbData
    ''' and the clicked item's Text. [base] is shown only while GetReport runs, and is hidden before
    ''' the preview dialog opens.
    ''' </summary>
    Private Sub MuPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.WaitCursor
        LoadSelecter2()

        [base].Show()
        [base].Text = "Preparing Report"
        Dim pr As New frmPrintPreview([base].GetReport(DsQbData, sender.Text))
        [base].Hide()
        Cursor.Current = Cursors.Default
        pr.ShowDialog(Me)
        pr.Dispose()

    End Sub

    ''' <summary>
    ''' Clears Selector2 and adds one row per row visible in DVList, in the view's order, so an
    ''' empty view leaves Selector2 empty.
    ''' </summary>
    Private Sub LoadSelecter2()
        DsQbData.Selector2.Clear()
        For Each r As DataRowView In DVList
            DsQbData.Selector2.AddSelector2Row(r("TxnID"))
        Next
    End Sub


    Private Sub MuTransfers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuTransfers.Click
        Tabs.SelectedIndex = 0
        ' The dialog gets the list tab's current filter choices, the user and the ship date, so it
        ' starts from what the list shows.
        Dim f As New FrmTransfers(DsQbData, ChShowOpen.Checked, ChShowShort.Checked, ChShowOver.Checked, ChShowFilled.Checked, ChShowClosed.Checked, User, ChShowShipDate.Checked, DPShip.Value)
        ' While the dialog may change DsQbData, the grid is hidden and disableredraw is set so
        ' GridList_SelectionChanged does not call LoadTxn. Both are reset after the Try, so they
        ' come back even when ShowDialog throws and the error is logged.
        disableredraw = True
        Me.GridList.Visible = False
        Try
            f.ShowDialog(Me)
        Catch ex As Exception
            LogError(ex, True)
        End Try
        disableredraw = False
        Me.GridList.Visible = True
        f.Dispose()
        f = Nothing
    End Sub

    Private Sub MuHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuHelpHelp.Click
        Help.ShowHelp(Me, HelpProvider.HelpNamespace, HelpProvider.GetHelpKeyword(Me))
    End Sub

    Private Sub MuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuSearch.Click
        ' Inside a frame program (an MDI child, or a module of the launcher) the frame is asked
        ' for the lookup. Standalone, the lookup exe starts with "-q" only if it exists and ends
        ' in ".exe", and start failures are ignored.
        If IsMdiChild OrElse [base].InFrame Then
            [base].SendFrameMsg("lookup")
        Else
            Dim p As String = LookUpLink
            Dim s As String = "-q"
            If IO.File.Exists(p) AndAlso p.ToLower.EndsWith(".exe") Then
                Try
                    ' Keeps the started process in m_searchp; if Start throws, the field keeps its
                    ' earlier value.
                    m_searchp = Process.Start(p, s)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub MuRemoteScanTerminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuRemoteScanTerminal.Click
        Tabs.SelectedIndex = 0
        ' Same steps as MuTransfers_Click, using FrmRemote.
        Dim f As New FrmRemote(DsQbData, ChShowOpen.Checked, ChShowShort.Checked, ChShowOver.Checked, ChShowFilled.Checked, ChShowClosed.Checked, User, ChShowShipDate.Checked, DPShip.Value)
        disableredraw = True
        GridList.Visible = False
        Try
            f.ShowDialog(Me)
        Catch ex As Exception
            LogError(ex, True)
        End Try
        disableredraw = False
        GridList.Visible = True
        f.Dispose()
        f = Nothing
    End Sub

    Private Sub MuCloudTransfers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuCloudTransfers.Click
        Tabs.SelectedIndex = 0
        ' Same steps as MuTransfers_Click, using FrmS3Remote.
        Dim f As New FrmS3Remote(DsQbData, ChShowOpen.Checked, ChShowShort.Checked, ChShowOver.Checked, ChShowFilled.Checked, ChShowClosed.Checked, User, ChShowShipDate.Checked, DPShip.Value)
        disableredraw = True
        GridList.Visible = False
        Try
            f.ShowDialog(Me)
        Catch ex As Exception
            LogError(ex, True)
        End Try
        disableredraw = False
        GridList.Visible = True
        f.Dispose()
        f = Nothing
    End Sub

    Private Sub GridList_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles GridList.RowsAdded
        ' Recomputes only when the mode is not already HasTxns, so a HasScanned or NoTxns mode is
        ' re-evaluated as rows arrive.
        If [base].MenuMode <> AccountBaseClass.MenuModeType.HasTxns Then SetMenuMode()
    End Sub

    Private Sub GridList_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles GridList.RowsRemoved
        ' Acts only once the last row is gone, which moves the menu to NoTxns.
        If GridList.Rows.Count > 0 Then Exit Sub
        SetMenuMode()
    End Sub

    ''' <summary>
    ''' Empty grid gives NoTxns; otherwise ScanLock chooses HasScanned over HasTxns.
    ''' </summary>
    Private Sub SetMenuMode()
        If GridList.Rows.Count <= 0 Then
            [base].MenuMode = AccountBaseClass.MenuModeType.NoTxns
        Else
            If ScanLock Then
                [base].MenuMode = AccountBaseClass.MenuModeType.HasScanned
            Else
                [base].MenuMode = AccountBaseClass.MenuModeType.HasTxns
            End If
        End If
    End Sub

    Private Property ShowShipOn() As Boolean
        Get
            Return m_showshipon
        End Get
        Set(ByVal value As Boolean)
            ' The ship date checkbox and picker are shown or hidden together and the list filter
            ' is rebuilt, even when the value does not change.
            m_showshipon = value
            ChShowShipDate.Visible = value
            DPShip.Visible = value
            SetListFilter()
        End Set
    End Property


    Private Sub ChShow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChCheckedOut.CheckedChanged, _
ChShowOpen.CheckedChanged, ChShowOver.CheckedChanged, ChShowFilled.CheckedChanged, ChShowShort.CheckedChanged, ChShowClosed.CheckedChanged, _
ChShowShipDate.CheckedChanged, DPShip.ValueChanged
        ' Every list filter checkbox and the ship date picker share this handler, so any change
        ' rebuilds the whole filter.
        SetListFilter()
    End Sub

    Private Sub BtGetTxns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuGetTxns.Click, BtGetTxns.Click
        ' Runs before the tab check, so the ship date resets to now plus DefaultShipDate days even
        ' when nothing is fetched. A setting of 3 gives three days from now, and the change also
        ' fires SetListFilter through DPShip.ValueChanged.
        DPShip.Value = Now.AddDays(My.Settings.DefaultShipDate)
        If Tabs.SelectedIndex <> 0 Then Exit Sub
        Dim f As New FrmGetTxn
        ' The last range shown in the labels prefills the dialog. A by-date dialog takes a label
        ' as a date only if it parses; for example, a label "INV100" fails IsDate and goes to
        ' FromRefN instead.
        If My.Settings.UseLastFetch Then
            If f.Type = fgType.ByDate AndAlso IsDate(LblFromDate.Text) Then
                f.FromDate = CDate(LblFromDate.Text)
            ElseIf LblFromDate.Text <> "" Then
                f.FromRefN = LblFromDate.Text
            End If
            If f.Type = fgType.ByDate AndAlso IsDate(LblToDate.Text) Then
                f.ToDate = CDate(LblToDate.Text)
            ElseIf LblToDate.Text <> "" Then
                f.ToRefN = LblToDate.Text
            End If
        End If
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Lets pending window messages run before the fetch starts.
            Application.DoEvents()
            ' Uses the path and ID in the first QBFileInfo row. If Open fails, no transactions are
            ' fetched and the labels keep the old range, but Close still runs.
            If [base].Open(DsQbData.QBFileInfo(0).QBFilePath, DsQbData.QBFileInfo(0).QBFileID, False) Then
                If f.Type = fgType.ByDate Then
                    LblFromDate.Text = f.FromDate.ToShortDateString
                    LblToDate.Text = f.ToDate.ToShortDateString
                    [base].GetTxns(f.FromDate, f.ToDate, DsQbData)
                Else
                    LblFromDate.Text = f.FromRefN
                    LblToDate.Text = f.ToRefN
                    [base].GetTxns(f.FromRefN, f.ToRefN, DsQbData)
                End If
            End If
            [base].Close()

            DsQbData.ItemList.UpdateTxnItems()

            ' Only Sites, CustomFields, ItemList and UOM are written back, sharing one open
            ' connection. If an Update throws, the connection is still closed in Finally, but
            ' AcceptChanges and LoadSites are skipped as the error propagates.
            If DsQbData.HasChanges Then
                DbConn.Open()
                Try
                    DASite.Update(DsQbData.Sites)
                    DACustomFields.Update(DsQbData.CustomFields)
                    DAItemList.Update(DsQbData.ItemList)
                    DAUom.Update(DsQbData.UOM)
                Finally
                    DbConn.Close()
                End Try
                DsQbData.AcceptChanges()
            End If
        End If

        ' Reached whether the dialog was accepted or cancelled.
        LoadSites()
    End Sub

    Private Sub GridList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridList.SelectionChanged
        ' Selection changes are ignored while another step has set disableredraw, or when the list
        ' tab is not the current one.
        If disableredraw Then Exit Sub
        If Tabs.SelectedIndex <> 0 Then Exit Sub
        LoadTxn()
    End Sub

    Private Sub LoadTxn()
        ' With no current row, or one not bound to a DataRowView, the detail is cleared by passing
        ' Nothing.
        Dim r As DataRow = Nothing
        Try
            r = CType(GridList.CurrentRow.DataBoundItem, DataRowView).Row
        Catch ex As Exception
            r = Nothing
        End Try
        LoadTxn(r)
        PanTxnStatus.Refresh()
    End Sub

    ''' <summary>
    ''' A row of Nothing clears txn and the grid's current cell and disables the detail tab;
    ''' otherwise txn takes the row's TxnID. LoadPackingSlip and the Selector update run in both
    ''' cases, so Selector(0) holds an empty TxnID after a clear.
    ''' </summary>
    Private Sub LoadTxn(ByVal row As QBData.TransactionRow)
        ItemRow = Nothing
        If row Is Nothing Then
            If txn <> "" Then
                txn = ""
                GridList.CurrentCell = Nothing
            End If
            TabPageDetail.Enabled = False
        Else
            If txn <> row.TxnID Then
                txn = row.TxnID
            End If
        End If

        [base].LoadPackingSlip(DsQbData, row, m_ShipDateSrc)
        If DsQbData.Selector.Rows.Count > 0 Then
            DsQbData.Selector(0).TxnID = txn
            DsQbData.Selector.AcceptChanges()
        End If

        ' Each label gets its own Try, so a null typed column or a row of Nothing blanks only that
        ' label.
        Try
            LblName.Text = row.Name
        Catch ex As Exception
            LblName.Text = ""
        End Try
        Try
            LblRefNum.Text = row.RefN
        Catch ex As Exception
            LblRefNum.Text = ""
        End Try
        Try
            LblStatus.Text = StatusToString(CType(row.Status, Globals.Status), "")
        Catch ex As Exception
            LblStatus.Text = ""
        End Try
        Try
            LblClass.Text = row._Class
        Catch ex As Exception
            LblClass.Text = ""
        End Try
        Try
            LblDate.Text = row.DDate.ToShortDateString
        Catch ex As Exception
            LblDate.Text = ""
        End Try
        ' i counts the address lines filled. A line whose field throws does not advance i, so
        ' later lines move up. With Line2 and Line4 null, Addr1(0) gets Line1, Addr1(1) gets
        ' Line3, and city/state/zip go to Addr1(2).
        Dim i As Int32
        i = 0
        Try
            Addr1(i).Text = row.Addr1Line1
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr1(i).Text = row.Addr1Line2
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr1(i).Text = row.Addr1Line3
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr1(i).Text = row.Addr1Line4
            i += 1
        Catch ex As Exception
        End Try
        ' Builds "City, ST 12345", adding a separator only when text is already there. With only
        ' state and zip this gives "ST 12345". i is advanced before the row is read, so this line
        ' stays reserved even if the read throws.
        Try
            Addr1(i).Text = ""
            i += 1
            If Not row.IsAddr1CityNull Then
                Addr1(i - 1).Text &= row.Addr1City
            End If
            If Not row.IsAddr1StateNull Then
                If Addr1(i - 1).Text <> "" Then
                    Addr1(i - 1).Text &= ", " & row.Addr1State
                Else
                    Addr1(i - 1).Text &= row.Addr1State
                End If
            End If
            If Not row.IsAddr1ZipNull Then
                If Addr1(i - 1).Text <> "" Then
                    Addr1(i - 1).Text &= " " & row.Addr1Zip
                Else
                    Addr1(i - 1).Text &= row.Addr1Zip
                End If
            End If
        Catch ex As Exception
        End Try
        ' Blanks the remaining labels so lines from the previously shown transaction do not
        ' remain.
        For x As Int32 = i To Addr1.GetLength(0) - 1
            Addr1(x).Text = ""
        Next

        ' The ship-to block uses the same packing and city/state/zip rules as Addr1.
        i = 0
        Try
            Addr2(i).Text = row.Addr2Line1
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr2(i).Text = row.Addr2Line2
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr2(i).Text = row.Addr2Line3
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr2(i).Text = row.Addr2Line4
            i += 1
        Catch ex As Exception
        End Try
        Try
            Addr2(i).Text = ""
            i += 1
            If Not row.IsAddr2CityNull Then
                Addr2(i - 1).Text &= row.Addr2City
            End If
            If Not row.IsAddr2StateNull Then
                If Addr2(i - 1).Text <> "" Then
                    Addr2(i - 1).Text &= ", " & row.Addr2State
                Else
                    Addr2(i - 1).Text &= row.Addr2State
                End If
            End If
            If Not row.IsAddr2ZipNull Then
                If Addr2(i - 1).Text <> "" Then
                    Addr2(i - 1).Text &= " " & row.Addr2Zip
                Else
                    Addr2(i - 1).Text &= row.Addr2Zip
                End If
            End If
        Catch ex As Exception
        End Try
        For x As Int32 = i To Addr2.GetLength(0) - 1
            Addr2(x).Text = ""
        Next

        ' Reapplies the detail filter, then runs the cleared-only handler directly so its setting
        ' applies to the new transaction; errors from it are ignored.
        SetDetailFilter()
        Try
            ChDetailShowOnlyCleared_CheckedChanged(ChDetailShowOnlyCleared, New System.EventArgs)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabPageList_PageHide(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageList.PageHide
        MuGetTxns.Enabled = False
    End Sub

    Private Sub TabPageList_PageShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageList.PageShow
        ' Menu fetch follows the button's enabled state, and is disabled again in PageHide.
        MuGetTxns.Enabled = BtGetTxns.Enabled
        ' Sets the grid's scroll bars to None and back to Both when the page is shown.
        GridList.ScrollBars = ScrollBars.None
        GridList.ScrollBars = ScrollBars.Both
        ItemRow = Nothing
        LoadTxn()
    End Sub

    Private Sub CmbSite_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSite.SelectedIndexChanged
        Dim SiteId As String = String.Empty
        Try
            ' Without a selection the lookup throws and SiteId stays empty.
            SiteId = CmbSite.GetItemText(CmbSite.Items(CmbSite.SelectedIndex))
        Catch ex As Exception
        End Try

        If Not String.IsNullOrEmpty(SiteId) Then
            ' The shown text is turned into the site ID through Sites.SiteId before filtering bins
            ' by PID.
            SiteId = DsQbData.Sites.SiteId(SiteId)
        Else
            SiteId = String.Empty
        End If

        If Not String.IsNullOrEmpty(SiteId) Then
            BSBin.Filter = "PID = '" & SiteId & "'"
        Else
            ' With no site ID, the bin filter uses the literal '##ERROR##' instead of an empty
            ' PID.
            BSBin.Filter = "PID = '##ERROR##'"
        End If

        BinVisible = BSBin.Count > 0

        ' Saved even when empty, which clears the remembered site.
        My.Settings.LastSite = SiteId

        Cursor = Cursors.WaitCursor
        disableredraw = True
        [base].SetInvSite(DsQbData, SiteId)
        disableredraw = False
        Cursor = Cursors.Default
        LoadTxn()

        LblDetailSite.Text = [base].InvBinSiteName
        ' Called directly because the new bin filter may change the bin list, so the bin choice
        ' and LblDetailSite are reapplied for the new site.
        CmbBin_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Public Property BinVisible() As Boolean
        Get
            Return m_binvis
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when unchanged, and shows or hides the combo and its label together.
            If value = m_binvis Then Exit Property
            m_binvis = value
            CmbBin.Visible = value
            LblBin.Visible = value
        End Set
    End Property

    Private Sub CmbBin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBin.SelectedIndexChanged
        Dim ListID As String = String.Empty
        Try
            ' With no selection ListID stays empty; it is still saved as LastBin and passed to
            ' SetInvBin.
            ListID = CType(CType(CmbBin.Items(CmbBin.SelectedIndex), DataRowView).Row, QBData.SitesRow).ListID
        Catch ex As Exception
        End Try

        My.Settings.LastBin = ListID

        Cursor = Cursors.WaitCursor
        disableredraw = True
        ' SetInvBin is skipped while the form is being disposed.
        If Not Disposing Then [base].SetInvBin(DsQbData, ListID)
        disableredraw = False
        Cursor = Cursors.Default
        LoadTxn()

        LblDetailSite.Text = [base].InvBinSiteName
    End Sub

    Private Sub GridDetail_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridDetail.CellClick
        ' Only clicks in the button column on a data row start a scan, since the header row has
        ' index -1. Errors from the scan are ignored.
        If e.ColumnIndex <> GridDetail.Columns.IndexOf(DGCDetailButton) Then Exit Sub
        If e.RowIndex >= 0 Then
            Try
                DoScan(CType(CType(GridDetail.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, QBData.TxnLineTotalRow))
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub GridDetail_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridDetail.SelectionChanged
        ' ItemRow follows the detail grid only while the detail tab is shown. Focus then goes back
        ' to the scan box for the next entry.
        If Tabs.SelectedTab IsNot TabPageDetail Then Exit Sub
        Try
            ItemRow = CType(CType(GridDetail.CurrentRow.DataBoundItem, DataRowView).Row, QBData.TxnLineTotalRow)
        Catch ex As Exception
            ItemRow = Nothing
        End Try
        TxtScanCode.Focus()
    End Sub

    Private Sub DVDetail_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVDetail.ListChanged
        ' The detail tab is enabled only when the view has lines and the status label is not the
        ' CheckedOut text; the If yields 0 for False and 1 for True.
        TabPageDetail.Enabled = CBool(If(DVDetail.Count = 0 OrElse LblStatus.Text = StatusToString(Globals.Status.CheckedOut, ""), 0, 1))
    End Sub

    Private Sub RbDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                RbDetailAdd.CheckedChanged, RBDetailRemove.CheckedChanged
        Try
            ' Keeps the button column showing "+" for add and "-" for remove, writing the text
            ' only when it differs.
            If (DGCDetailButton.Text = "+") <> RbDetailAdd.Checked Then DGCDetailButton.Text = CStr(IIf(RbDetailAdd.Checked, "+", "-"))
        Catch ex As Exception
        End Try
        NUDDetail.Focus()
    End Sub

    Private Sub TxtScanCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtScanCode.GotFocus
        ' Selecting all lets the next scan replace the old code. When ScSerial is set and the
        ' quantity box is visible, focus moves on to that box.
        TxtScanCode.SelectAll()
        If My.Settings.ScSerial AndAlso NUDDetail.Visible Then NUDDetail.Focus()
    End Sub

    Private Sub TxtScanCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScanCode.KeyPress
        ' Carriage return submits the scan; a line feed is swallowed so it is not added to the
        ' box.
        Select Case e.KeyChar
            Case ControlChars.Cr
                DoScan(TxtScanCode.Text)
                e.Handled = True
            Case ControlChars.Lf
                e.Handled = True
        End Select
    End Sub

    Private Sub DoScan(ByVal ScanCode As String)
        TxtScanCode.SelectAll()
        ' A quantity barcode only sets the quantity and matches no line.
        If ParseQtyBarcode(ScanCode) Then Exit Sub

        Dim drows() As QBData.TxnLineTotalRow = Nothing
        ' Quotes are doubled for the Select literal; for example, O'Ring becomes O''Ring.
        Dim s As String = ScanCode.Replace("'", "''")
        ' Looks within the current txn by Barcode, then Name, then SName, and stops at the first
        ' search that finds rows. Only the first match is scanned, and a miss is reported as
        ' ScanNotFound.
        drows = CType(DsQbData.TxnLineTotal.Select("TxnID = '" & txn & "' AND Barcode = '" & s & "'"), QBData.TxnLineTotalRow())
        If drows.Length = 0 Then
            drows = CType(DsQbData.TxnLineTotal.Select("TxnID = '" & txn & "' AND Name = '" & s & "'"), QBData.TxnLineTotalRow())
            If drows.Length = 0 Then
                drows = CType(DsQbData.TxnLineTotal.Select("TxnID = '" & txn & "' AND SName = '" & s & "'"), QBData.TxnLineTotalRow())
                If drows.Length = 0 Then
                    AddErrorMessage("Could Not Find " & ScanCode, ScanErrorCode.ScanNotFound)
                    Return
                End If
            End If
        End If
        Try
            ' Moves the detail grid to the matched line before scanning it; failures here do not
            ' stop the scan.
            GridDetail.CurrentCell = FindGridCell(GridDetail, DGCDetailName, drows(0))
        Catch ex As Exception
        End Try
        DoScan(drows(0))
    End Sub

    ''' <summary>
    ''' Returns the first cell in column c whose value, as text, equals the given string, or
    ''' Nothing.
    ''' </summary>
    Private Function FindGridCell(ByVal g As DataGridView, ByVal c As DataGridViewColumn, ByVal value As String) As DataGridViewCell
        Dim i As Int32
        i = g.Columns.IndexOf(c)
        For Each r As DataGridViewRow In g.Rows
            If r.Cells(i).Value.ToString = value Then
                Return r.Cells(i)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches by identity of the underlying DataRow rather than by value. Rows that are not bound
    ''' to a DataRowView throw and are skipped.
    ''' </summary>
    Private Function FindGridCell(ByVal g As DataGridView, ByVal c As DataGridViewColumn, ByVal drow As DataRow) As DataGridViewCell
        For Each r As DataGridViewRow In g.Rows
            Try
                If (CType(r.DataBoundItem, DataRowView).Row Is drow) = True Then
                    Return r.Cells(g.Columns.IndexOf(c))
                End If
            Catch ex As Exception

            End Try
        Next
        Return Nothing
    End Function

    Private Function ParseQtyBarcode(ByVal Scan As String) As Boolean
        If m_QtyBarcode Then
            ' The text between m_QtyBegin and m_QtyEnd must be numeric. If the markers were "Q"
            ' and "#", then "Q12.50#" gives 12.50, shown as "12.5" in the box and set into
            ' NUDDetail.
            If Scan.StartsWith(m_QtyBegin) AndAlso _
                Scan.EndsWith(m_QtyEnd) AndAlso _
                IsNumeric(Scan.Substring(m_QtyBegin.Length, Scan.Length - m_QtyBegin.Length - m_QtyEnd.Length)) Then
                TxtScanCode.Text = CStr(CDbl(Scan.Substring(m_QtyBegin.Length, Scan.Length - m_QtyBegin.Length - m_QtyEnd.Length)))
                NUDDetail.Value = CDec(TxtScanCode.Text)
                TxtScanCode.SelectAll()
                ' True makes DoScan stop, so the quantity scan is not looked up as an item.
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function


End Class
