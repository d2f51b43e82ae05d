' Turns a scanner's tab-separated scan file for one checked-out transaction into packing-slip,
' transaction-line, lot/serial detail and optional shipping-report records, and also holds the
' form's timer, data-adapter, list-view resize and error-log handlers. RecordScans first builds a
' single packing-slip header from the checked-out transaction, then walks the file's DT lines (an
' item and quantity) and LI lines (a lot or serial value). An LI line is recorded against the
' item, sites and report index left by the most recent DT line that got past its quantity check.
' For a transaction with no qbd.Transaction row, fresh transaction lines are built in a new table.
' Otherwise the scanned quantity is spread over the existing lines by AddSiteLineScan.
Imports System.Xml.XPath
Imports System.Threading
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Verification.QBData
Imports Verification.DeviceData
Imports IxrorelRapiLib

Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the table holding the transaction lines: a new table filled from the scans when the
    ''' transaction is new, otherwise qbd.TxnLine itself after its lines have been updated.
    ''' </summary>
    Private Function RecordScans(ByVal txn As String, ByVal file As String, ByVal CreateReport As Boolean) As QBData.TxnLineDataTable
        'counter for index to report transactions 
        Dim CIndex As Integer
        'this sets the mode in the system for batch work
        base.ClearPackSlip(qbd)

        ' True when the transaction has no existing lines, so each DT line adds a new TxnLine row
        ' instead of updating existing ones.
        Dim Head As Boolean = False

        'set up packslip records for this transaction  should only be executed once though during the primary batch 
        '20090209 to support pon
        With DsDeviceData.CheckedOut.FindByTxnID(txn)
            ' One packing-slip header row is added per call, copied from the checked-out
            ' transaction.
            Dim r As QBData.PackslipRow = qbd.Packslip.NewPackslipRow
            r.RefN = .RefN
            ' Each field is copied in its own Try so a missing or null source column leaves only
            ' that field unset and the rest still copy.
            Try
                r.Entity = .Entity
            Catch ex As Exception
            End Try

            Try
                r._Class = ._Class
            Catch ex As Exception
            End Try

            Try
                r.ShipMethod = .ShipMethod
            Catch ex As Exception
            End Try

            Try
                r.DueDate = .DueDate
            Catch ex As Exception
            End Try

            Try
                ' A ShipDateSrc of 1 stamps the slip with the current time; any other value keeps
                ' the checked-out transaction's date.
                Select Case My.Settings.ShipDateSrc
                    Case 1 ' Now
                        r.DDate = Now
                    Case Else
                        r.DDate = .DDate
                End Select
            Catch ex As Exception
            End Try

            Try
                r.Addr1Line1() = .Addr1Line1
            Catch ex As Exception
            End Try
            Try
                r.Addr1Line2() = .Addr1Line2
            Catch ex As Exception
            End Try
            Try
                r.Addr1Line3() = .Addr1Line3
            Catch ex As Exception
            End Try
            Try
                r.Addr1Line4() = .Addr1Line4
            Catch ex As Exception
            End Try
            Try
                r.Addr1City() = .Addr1City
            Catch ex As Exception
            End Try
            Try
                r.Addr1State() = .Addr1State
            Catch ex As Exception
            End Try
            Try
                r.Addr1Zip() = .Addr1Zip
            Catch ex As Exception
            End Try


            Try
                r.Addr2Line1() = .Addr2Line1
            Catch ex As Exception
            End Try
            Try
                r.Addr2Line2() = .Addr2Line2
            Catch ex As Exception
            End Try
            Try
                r.Addr2Line3() = .Addr2Line3
            Catch ex As Exception
            End Try
            Try
                r.Addr2Line4() = .Addr2Line4
            Catch ex As Exception
            End Try
            Try
                r.Addr2City() = .Addr2City
            Catch ex As Exception
            End Try
            Try
                r.Addr2State() = .Addr2State
            Catch ex As Exception
            End Try
            Try
                r.Addr2Zip() = .Addr2Zip
            Catch ex As Exception
            End Try
            Try
                r.Msg() = .Msg
            Catch ex As Exception
            End Try

            ' 20090209 to support pon
            Try
                r.PON = .PON
            Catch ex As Exception
            End Try


            qbd.Packslip.AddPackslipRow(r)
        End With

        ' Is there already a txline associated with transaction
        Dim tl As QBData.TxnLineDataTable
        ' A transaction that already has a qbd.Transaction row reuses qbd.TxnLine, and its lines
        ' are updated by AddSiteLineScan further down.
        If qbd.Transaction.Select("TxnID = '" & txn & "'").Length = 0 Then
            tl = New QBData.TxnLineDataTable(qbd)
            Head = True
        Else
            tl = qbd.TxnLine
        End If


        Dim sr As StreamReader = New StreamReader(file)
        Dim lines() As String
        ' Removing LF and splitting on CR gives one entry per line for both CRLF and bare CR
        ' endings; a trailing newline leaves an empty last entry that matches neither case below.
        lines = sr.ReadToEnd().Replace(vbLf, "").Split(Chr(13))

        Dim Items() As String

        Dim iname As String = String.Empty
        Dim fromsite As SiteInfo = New SiteInfo
        Dim tosite As SiteInfo = New SiteInfo
        Dim origsite As String = String.Empty
        Dim origbin As String = String.Empty
        Dim ea As String = String.Empty
        Dim tl_id As String = String.Empty
        Dim qty As Double
        Dim conv As Double
        Dim unit As String
        Dim hasSerial As Boolean
        Dim hasLot As Boolean

        sr.Close()

        If CreateReport Then
            base.StartReport()
        End If

        ' Starts at 1, so the file's first line is never treated as a record.
        For k As Integer = 1 To lines.Length - 1
            Items = lines(k).Split(Chr(9))

            Select Case Items(0).ToUpper
                Case "DT"

                    Try
                        ' A missing or non-numeric quantity becomes 0, and the whole DT line is
                        ' then skipped.
                        qty = CType(Items(6), Double)
                    Catch ex As Exception
                        qty = 0
                    End Try

                    If qty <> 0 Then
                        iname = Items(1)
                        Try
                            ' Serial and lot flags come from columns 7 and 8 when they parse, else
                            ' from the item list, else False.
                            hasSerial = CType(Items(7), Boolean)
                        Catch ex As Exception
                            Try
                                hasSerial = qbd.ItemList.FindByName(iname).HasSerial
                            Catch ex2 As Exception
                                hasSerial = False
                            End Try
                        End Try
                        Try
                            hasLot = CType(Items(8), Boolean)
                        Catch ex As Exception
                            Try
                                hasLot = qbd.ItemList.FindByName(iname).HasLot
                            Catch ex2 As Exception
                                hasLot = False
                            End Try
                        End Try

                        fromsite = New SiteInfo
                        Try
                            ' Column 10 is the from site and column 13 the to site; a short line
                            ' leaves them at the SiteInfo defaults.
                            fromsite.Site = Items(10)
                        Catch ex As Exception
                        End Try

                        Try
                            ' Conversion factor from column 11; when it is absent or unparsable, 1
                            ' keeps the scanned quantity unchanged.
                            conv = CType(Items(11), Double)
                        Catch ex As Exception
                            conv = 1
                        End Try

                        tosite = New SiteInfo

                        Try
                            tosite.Site = Items(13)
                        Catch ex As Exception
                        End Try

                        Try
                            fromsite.Name = qbd.Sites.SiteName(fromsite.Site)
                        Catch ex As Exception
                        End Try
                        Try
                            tosite.Name = qbd.Sites.SiteName(tosite.Site)
                        Catch ex As Exception
                        End Try

                        ' Find checked out row
                        Dim co As DeviceData.CheckedOutLinesRow = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, iname, fromsite.Site, tosite.Site)
                        ' Look for line with exact site and bin
                        If co Is Nothing Then
                            ' Search for line without bin assignment
                            co = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, iname, fromsite.Site, String.Empty)
                            ' The lookups run from most to least specific: exact from and to, from
                            ' with no bin, from with its unassigned bin, no site at all, then the
                            ' unspecified site's unassigned bin.
                            If co Is Nothing Then
                                'search for line with line site, and unspecified bin
                                ' Without sites there is no Unassigned bin or Unspecified Site: the
                                ' lookups that need one throw, and co stays Nothing.
                                Try
                                    co = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, iname, fromsite.Site, qbd.Sites.FindUnassignedBin(fromsite.Site).ListID)
                                Catch ex As Exception
                                End Try
                                If co Is Nothing Then
                                    ' Search for line without site or bin assignment
                                    co = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, iname, String.Empty, String.Empty)
                                    If co Is Nothing Then
                                        Try
                                            Dim sn As QBData.SitesRow = qbd.Sites.FindUnspecifiedSite
                                            co = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, iname, sn.ListID, qbd.Sites.FindUnassignedBin(sn.ListID).ListID)
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End If
                            End If
                        End If


                        ' An unmatched DT line is logged and skipped, but iname has already been
                        ' set, so LI lines that follow still attach to this item.
                        If co Is Nothing Then
                            LogError("No checked-out line for item " & iname & " in transaction " & txn, "RecordScans")
                            Continue For
                        End If

                        ' Build the Packing Slip listing
                        With co
                            ' The packing-slip line shows ordered, previously shipped and now
                            ' scanned quantities side by side.
                            qbd.PackSlipLines.Add(iname, .LineQty, .PrevQty, .Description, qty, .Unit)
                            unit = .Unit
                        End With
                        If Head Then
                            ' if we are processing from a text file we need to build the transaction line to capture the 
                            ' specific detail about the individual items which can be shared at a higher level via packslip
                            With co
                                ' Remaining quantity is LineQty minus PrevQty minus the scan, e.g.
                                ' 10 ordered, 3 shipped before, 4 scanned gives 3.
                                tl.AddTxnLineRow(txn, iname, Items(3), Nothing, Nothing, Nothing, 0, False, Items(4), Items(2), 1, _
                                    .LineQty, .PrevQty, qty, .LineQty - .PrevQty - qty, hasSerial, hasLot, _
                                    .Unit, .Conversion, QBData.GetSName(iname), .Site, .SiteName, .Bin, .BinName)
                                origsite = .Site
                                origbin = .Bin
                            End With
                        Else
                            ' Zone is under control so only apply scan qty to primary zone
                            ' Add in site line scan does the same thing internally, I am only doing this
                            ' to allow moving the zone test into the routine making the call easier.
                            If base.TestSite(fromsite.Site) Then
                                ' The per-item total is adjusted only when base.TestSite accepts
                                ' the from site; the per-line split below runs regardless.
                                Dim rtxn As QBData.TxnLineTotalRow = qbd.TxnLineTotal.FindRow(txn, iname)
                                If rtxn IsNot Nothing Then
                                    ' ScanQty is increased and RemQty is reduced cumulatively
                                    ' across scans.
                                    rtxn.ScanQty += qty
                                    rtxn.RemQty -= qty
                                End If
                            End If
                            ' AddSiteLineScan returns the site of the line that took the quantity,
                            ' or an empty string when none did.
                            origsite = AddSiteLineScan(txn, iname, fromsite, tosite, conv, qty)
                        End If

                        ' check to see if item is serialized or lot tracked

                        Dim ItemRow As QBData.ItemListRow = qbd.ItemList.FindByName(iname)
                        If ItemRow IsNot Nothing Then
                            With ItemRow
                                ' The item list is brought in line with what this scan reported
                                ' for serial and lot tracking.
                                If .HasSerial <> hasSerial Then
                                    .HasSerial = hasSerial
                                End If
                                If .HasLot <> hasLot Then
                                    .HasLot = hasLot
                                End If
                            End With
                        End If

                        ' Build the Shipping Report data record is 
                        ' and a resubmit will create a second record

                        If CreateReport Then
                            ' ea and tl_id are filled by reference here and then used for the
                            ' report line.
                            base.GetTxnEntRef(qbd, DsDeviceData.CheckedOut.FindByTxnID(txn), txn, ea, tl_id)

                            ' CIndex is kept so the LI lines that follow attach their lot or
                            ' serial data to this report line.
                            CIndex = base.AddReportLine(qbd, ea, iname, qty, tl_id, txn, m_user, _
                                unit, conv, fromsite, origsite, qbd.ItemList.ItemType(iname), tosite, origbin)
                        End If

                    End If

                Case "LI"
                    ' LI lines are ignored unless the base is in serial or lot mode.
                    If Not base.LIMode.IsSerial Then
                        If Not base.LIMode.IsLot Then
                            Continue For
                        End If
                    End If

                    Dim lot As String = Items(1)

                    Try
                        qty = CType(Items(2), Double)
                    Catch ex As Exception
                        ' A missing quantity counts as 1.
                        qty = 1
                    End Try

                    qbd.PackSlipLIDetail.AddPackSlipLIDetailRow(iname, lot, qty)

                    ' A repeated lot or serial for the same item, transaction and sites adds to
                    ' the existing row instead of adding a second one.
                    If qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(iname, txn, lot, fromsite.Site, tosite.Site) IsNot Nothing Then
                        Dim r As QBData.LineDetailDataRow = qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(iname, txn, lot, fromsite.Site, tosite.Site)
                        r.Qty += qty
                    Else
                        Try
                            With DsDeviceData.CheckedOut.FindByTxnID(txn)
                                qbd.LineDetailData.AddLineDetailDataRow(iname, qty, Now, txn, lot, .RefN, .Entity, ._Class, False, _
                                 fromsite.Site, fromsite.Name, 0, tosite.Site, tosite.Name)
                            End With
                        Catch ex As Exception
                            ' If the checked-out header cannot be read, the detail row is still
                            ' added without reference, entity and class.
                            qbd.LineDetailData.AddLineDetailDataRow(iname, qty, Now, txn, lot, Nothing, Nothing, Nothing, False, _
                               fromsite.Site, fromsite.Name, 0, tosite.Site, tosite.Name)
                        End Try
                    End If

                    If CreateReport Then
                        base.AddReportLineData(qbd, CIndex, iname, lot, qty)
                    End If
            End Select
        Next

        Return tl

    End Function

    ''' <summary>
    ''' Applies a scanned quantity to an existing transaction's lines and returns the site of the
    ''' line it was applied to, or an empty string. Quantities are compared in base units: line
    ''' remainders are multiplied by each line's Conversion and the scan by conv.
    ''' </summary>
    Private Function AddSiteLineScan(ByVal Tid As String, ByVal iname As String, ByVal site As SiteInfo, ByVal bin As SiteInfo, ByVal conv As Double, ByVal qty As Double) As String
        'this is used to record transfers site to site only
        'difference is that list view on zone 2 layer 3 displays site and total line detail as well to the user for
        'picking from dock, targets.
        Dim tli As QBData.TxnLineRow
        Dim tlf As QBData.TxnLineRow
        Dim remqty As Double

        AddSiteLineScan = String.Empty
        ' e.g. 5 scanned with conv 12 is handled as 60 from here on.
        qty *= conv

        ' With a site, every line for the item is filled in order and the last line takes whatever
        ' is left.
        If site.HasSite Then
            Dim ra() As QBData.TxnLineRow
            Dim quantity As Double
            ra = qbd.TxnLine.FindRows(Tid, iname)
            If ra.Length > 0 Then
                Dim i As Integer
                ' The loop stops short of the last row; when it runs to the end, i is left
                ' pointing at that last row.
                For i = 0 To ra.Length - 2 Step 1
                    quantity = (ra(i).RemQty - ra(i).ScanQty)
                    quantity *= ra(i).Conversion
                    If quantity <> 0 Then
                        ' AndAlso binds tighter than OrElse: a positive line takes the whole scan
                        ' if its remainder covers it, and a negative line likewise when its
                        ' remainder is at or below the scan.
                        If ra(i).LineQty >= 0 AndAlso quantity >= qty OrElse _
                            ra(i).LineQty <= 0 AndAlso quantity <= qty Then
                            ra(i).ScanQty += qty / ra(i).Conversion
                            base.SetLineStatus(ra(i))
                            qty = 0
                            Exit For
                        Else
                            ' e.g. a line with RemQty 2, ScanQty 0 and Conversion 12 has 24 left
                            ' against 60, so it takes 2 and 36 carries on; a last line with
                            ' Conversion 12 then gets 3.
                            ra(i).ScanQty += quantity / ra(i).Conversion
                            qty -= quantity
                            base.SetLineStatus(ra(i))
                        End If
                    End If
                Next
                ' After an Exit For qty is 0, so the addition below changes nothing and only the
                ' line status is refreshed again.
                AddSiteLineScan = ra(i).Site
                ''remaining quantity must exist within last line record.
                ra(i).ScanQty += qty / ra(i).Conversion
                base.SetLineStatus(ra(i))
            End If
        Else
            ' Without a site, tlf is the line matching both SiteInfo values and tli is an overflow
            ' line found by the same fallback order RecordScans uses; these lookups are not
            ' wrapped in Try, so a failed site lookup raises to the caller.
            tlf = qbd.TxnLine.FindRow(Tid, iname, site.Site, bin.Site)
            ' line from quantity test
            tli = Nothing
            tli = qbd.TxnLine.FindRow(Tid, iname, site.Site, String.Empty)
            If tli Is Nothing Then
                tli = qbd.TxnLine.FindRow(Tid, iname, site.Site, qbd.Sites.FindUnassignedBin(site.Site).ListID)
                If tli Is Nothing Then
                    'need job here to allow user to specify line to add to
                    'rather than doing this automatically
                    tli = qbd.TxnLine.FindRow(Tid, iname, String.Empty, String.Empty)
                    If tli Is Nothing Then
                        Dim osite As String = qbd.Sites.FindUnspecifiedSite.ListID
                        tli = qbd.TxnLine.FindRow(Tid, iname, osite, qbd.Sites.FindUnassignedBin(osite).ListID)
                    End If
                End If
            End If
            ' When both lookups land on the same row, the overflow line is dropped so the quantity
            ' is not counted twice.
            If tlf Is tli Then tli = Nothing

            If tlf Is Nothing Then
                'no from site line. there isn't even a 'To' Line.
                If tli IsNot Nothing Then
                    tli.ScanQty += qty / tli.Conversion
                    base.SetLineStatus(tli)
                End If
                AddSiteLineScan = String.Empty
            Else
                ' e.g. RemQty 10, ScanQty 8, Conversion 1 leaves 2; a scan of 5 with an overflow
                ' line puts 2 on tlf and 3 on tli.
                remqty = (tlf.RemQty - tlf.ScanQty)
                remqty *= tlf.Conversion
                AddSiteLineScan = tlf.Site
                If tli Is Nothing _
                    OrElse (tlf.LineQty >= 0 AndAlso remqty >= qty) _
                    OrElse (tlf.LineQty <= 0 AndAlso remqty <= qty) Then
                    'To line doesn't exist or from line can handle entire quantity
                    tlf.ScanQty += qty / tlf.Conversion
                Else
                    tlf.ScanQty += remqty / tlf.Conversion
                    qty -= remqty
                    tli.ScanQty += qty / tli.Conversion
                    base.SetLineStatus(tli)
                End If
                base.SetLineStatus(tlf)
            End If
        End If
    End Function

    ''' <summary>
    ''' Fires once per Enabled cycle: the timer is stopped before ClearAction runs, and only other
    ''' code turns it on again.
    ''' </summary>
    Private Sub ActionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionTimer.Tick
        Me.ActionTimer.Enabled = False
        If Me.InvokeRequired Then
            Me.Invoke(New adel(AddressOf ClearAction))
        Else
            ClearAction()
        End If
    End Sub

    ''' <summary>
    ''' The timer is off while the display refreshes so ticks cannot stack up behind a slow refresh,
    ''' and it is turned back on afterwards.
    ''' </summary>
    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        Me.DisplayTimer.Enabled = False

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        'update the display here
        If Me.InvokeRequired Then
            Me.Invoke(New adel(AddressOf Me.RefreshDisplay))
        Else
            Me.RefreshDisplay()
        End If
        Windows.Forms.Cursor.Current = Cursors.Default
        ' Yields the rest of the thread's time slice before the timer restarts.
        Thread.Sleep(0)
        Me.DisplayTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' After an insert, comGetIDValue reads back the database-assigned ID, which then replaces the
    ''' row's local ID.
    ''' </summary>
    Private Sub DAUpdates_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles DAUpdates.RowUpdated
        If e.StatementType = StatementType.Insert Then
            Dim id As Integer = CInt(comGetIDValue.ExecuteScalar)
            ' The UpdateLI rows are renumbered while e.Row still holds the old local ID; assigning
            ' the new ID first would lose the key to match on.
            qbd.UpdateLI.UpdateIDRows(CType(e.Row.Item("ID"), Integer), id)
            e.Row.Item("ID") = id
        End If
    End Sub

    ''' <summary>
    ''' Shared by both transaction list views; only a three-column layout is resized, and column 0
    ''' keeps its width.
    ''' </summary>
    Private Sub LVTxnsOut_Resized(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVTxns.Resize, LVTxnsOut.Resize
        Dim lvw As System.Windows.Forms.ListView = CType(sender, ListView)
        Dim j As Integer
        If lvw.Columns.Count = 3 Then
            ' The right shift halves what is left after the scrollbar and 5 pixels, e.g. 400 wide
            ' with a 17-pixel scrollbar gives 189 for each column.
            j = Min0(lvw.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth - 5) >> 1
            lvw.Columns(1).Width = j
            lvw.Columns(2).Width = j
        End If
        lvw = Nothing
    End Sub

    'This is used to force closure of the device connection if need be
    Private Sub base_Suspend() Handles base.Suspend
        objRapi.Close()
    End Sub

    ''' <summary>
    ''' Appends a timestamped line to VerBaseErrorLog.txt in AppPath; if the write itself fails, a
    ''' message box shows the logging error instead.
    ''' </summary>
    Protected Sub LogError(ByVal ex As Exception, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", DateAndTime.Now.ToString & " " & func & " error: " & ex.Message & vbCrLf, True)
        Catch logex As Exception
            MsgBox(logex.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same log file as the exception overload, but writes the caller's text without the word
    ''' error.
    ''' </summary>
    Protected Sub LogError(ByVal mess As String, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", DateAndTime.Now.ToString & " " & func & ": " & mess & vbCrLf, True)
        Catch logex As Exception
            MsgBox(logex.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless delegate used to marshal ClearAction and RefreshDisplay onto the form's thread
    ''' through Invoke.
    ''' </summary>
    Private Delegate Sub adel()
End Class
