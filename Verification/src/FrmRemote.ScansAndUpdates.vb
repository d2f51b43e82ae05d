' Turns a scan file read back from a handheld device into pack slip data and scanned quantities on
' transaction lines. It also runs the device housekeeping that a background worker drives on the
' UI thread. RecordScans fills one Packslip header from the CheckedOut row, then reads the
' tab-separated file record by record. Each DT record is an item scan; AddSiteLineScan spreads its
' quantity over that item's lines by site and bin. Each following LI record is a lot or serial
' detail for the last DT item. A polling cycle rotates through connection, update, status,
' new-item and orphan-file checks, and the last of these prompts the user and keeps a sorted
' ignore list.
Imports System.Data.OleDb
Imports System.ComponentModel
Partial Public Class FrmRemote
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' After an insert, reads the new autonumber and moves UpdateLI rows from the row's temporary
    ''' ID to it. Then it writes the new ID into the row. UpdateIDRows must run first, because it
    ''' needs the old ID that the last step overwrites.
    ''' </summary>
    Private Sub DAUpdates_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles DAUpdates.RowUpdated
        If e.StatementType = StatementType.Insert Then
            'Get Auto number value of last row inserted and store in Last Updated ID Filed
            Dim id As Integer = comGetIDValue.ExecuteScalar
            qbd.UpdateLI.UpdateIDRows(e.Row("ID"), id)
            e.Row("ID") = id
        End If
    End Sub
#Region "Update Scans Always open connection version"
    ''' <summary>
    ''' The transaction must have a CheckedOut row, since RefN is copied outside any Try. Returns a
    ''' new detached TxnLine table when the transaction is not loaded in qbd.Transaction, and
    ''' otherwise qbd.TxnLine itself.
    ''' </summary>
    Private Function RecordScans(ByVal txn As String, ByVal file As String, ByVal CreateReport As Boolean) As QBData.TxnLineDataTable
        BASE.ClearPackSlip(qbd)
        Dim line() As String
        Dim sline() As String
        Dim lot As String
        Dim packdata As QBData.TxnLineDataTable
        Dim neweddata As Boolean
        Dim hasSerial As Boolean
        Dim hasLot As Boolean
        Dim conv As Double
        Dim val As Integer
        Dim remline As DeviceData.CheckedOutLinesRow
        Dim tstline As QBData.TxnLineTotalRow
        Dim uom As String
        Dim sr As System.IO.StreamReader
        Dim strm As String
        Dim slip As QBData.PackslipRow
        Dim row As DeviceData.CheckedOutRow = DsDeviceData.CheckedOut.FindByTxnID(txn)
        slip = qbd.Packslip.NewPackslipRow
        slip.RefN = row.RefN
        ' Each optional header field is copied in its own Try, so a field that cannot be read is
        ' left unset on the slip and the remaining fields are still copied.
        Try
            slip.Entity = row.Entity
        Catch ex As Exception

        End Try
        Try
            slip._Class = row._Class
        Catch ex As Exception

        End Try
        Try
            slip.ShipMethod = row.ShipMethod
        Catch ex As Exception

        End Try
        Try
            slip.DueDate = row.DueDate
        Catch ex As Exception

        End Try
        Try
            ' A ShipDateSrc setting of 1 stamps the slip with the current time; any other value
            ' keeps the date from the checked-out transaction.
            Select Case My.Settings.ShipDateSrc
                Case 1
                    slip.DDate = Now
                Case Else
                    slip.DDate = row.DDate
            End Select
        Catch ex As Exception

        End Try
        Try
            slip.Addr1Line1 = row.Addr1Line1
        Catch ex As Exception

        End Try
        Try
            slip.Addr1Line2 = row.Addr1Line2
        Catch ex As Exception

        End Try
        Try
            slip.Addr1Line3 = row.Addr1Line3
        Catch ex As Exception

        End Try
        Try
            slip.Addr1Line4 = row.Addr1Line4
        Catch ex As Exception

        End Try
        Try
            slip.Addr1City = row.Addr1City
        Catch ex As Exception

        End Try
        Try
            slip.Addr1State = row.Addr1State
        Catch ex As Exception

        End Try
        Try
            slip.Addr1Zip = row.Addr1Zip
        Catch ex As Exception

        End Try
        Try
            slip.Addr2Line1 = row.Addr2Line1
        Catch ex As Exception

        End Try
        Try
            slip.Addr2Line2 = row.Addr2Line2
        Catch ex As Exception

        End Try
        Try
            slip.Addr2Line3 = row.Addr2Line3
        Catch ex As Exception

        End Try
        Try
            slip.Addr2Line4 = row.Addr2Line4
        Catch ex As Exception

        End Try
        Try
            slip.Addr2City = row.Addr2City
        Catch ex As Exception

        End Try
        Try
            slip.Addr2State = row.Addr2State
        Catch ex As Exception

        End Try
        Try
            slip.Addr2Zip = row.Addr2Zip
        Catch ex As Exception

        End Try
        Try
            slip.Msg = row.Msg
        Catch ex As Exception

        End Try
        Try
            slip.PON = row.PON
        Catch ex As Exception

        End Try
        qbd.Packslip.AddPackslipRow(slip)
        row = Nothing
        ' Sets whether scans create fresh TxnLine rows (transaction not loaded) or add to existing
        ' rows through AddSiteLineScan.
        If qbd.Transaction.Select("TxnID = '" & txn & "'").Length = 0 Then
            packdata = New QBData.TxnLineDataTable(qbd)
            neweddata = True
        Else
            packdata = qbd.TxnLine
            neweddata = False
        End If
        sr = New IO.StreamReader(file)
        ' Line feeds are removed before splitting, so each CR/LF pair leaves exactly one entry per
        ' record.
        strm = sr.ReadToEnd.Replace(vbLf, "")
        line = strm.Split(vbCrLf)
        Dim finame As String = String.Empty
        Dim st As New SiteInfo
        Dim bn As New SiteInfo
        Dim origsite As String = String.Empty
        Dim origbin As String = String.Empty
        Dim RN As String = String.Empty
        Dim EN As String = String.Empty
        sr.Close()
        Dim report As Integer
        If CreateReport Then BASE.StartReport()
        ' Starts at index 1, so the first record is skipped. finame, st, bn and report persist
        ' across iterations, so each LI record applies to the last DT record processed.
        For i As Integer = 1 To line.Length - 1
            sline = line(i).Split(vbTab)
            Select Case sline(0).ToUpper
                Case "DT"
                    'Scan File
                    'txnlineid
                    Try
                        ' Field 6 is the scanned quantity. Anything that does not parse counts as
                        ' 0, and the record is then skipped.
                        val = CInt(sline(6))
                    Catch ex As Exception
                        val = 0
                    End Try
                    If val <> 0 Then ' this line may have been zero scanned and cleared

                        finame = sline(1)
                        Try
                            ' Serial and lot flags come from fields 7 and 8 when they parse, then
                            ' from the item list, and finally default to False.
                            hasSerial = CBool(sline(7))
                        Catch ex As Exception
                            Try
                                hasSerial = qbd.ItemList.FindByName(finame).HasSerial
                            Catch ex2 As Exception
                                hasSerial = False
                            End Try
                        End Try
                        Try
                            hasLot = CBool(sline(8))
                        Catch ex As Exception
                            Try
                                hasLot = qbd.ItemList.FindByName(finame).HasLot
                            Catch ex2 As Exception
                                hasLot = False
                            End Try
                        End Try
                        st = New SiteInfo
                        Try
                            ' Field 10 is the site, field 11 the unit conversion (default 1) and
                            ' field 13 the bin; site and bin names are looked up afterwards and
                            ' stay empty when not found.
                            st.Site = sline(10)
                        Catch ex As Exception

                        End Try
                        Try
                            conv = CDbl(sline(11))
                        Catch ex As Exception
                            conv = 1
                        End Try

                        bn = New SiteInfo
                        Try
                            bn.Site = sline(13)
                        Catch ex As Exception

                        End Try
                        Try
                            st.Name = qbd.Sites.SiteName(st.Site)
                        Catch ex As Exception

                        End Try
                        Try
                            bn.Name = qbd.Sites.SiteName(bn.Site)
                        Catch ex As Exception

                        End Try
                        ' Looks for a checked-out line with the exact site and bin first, then for
                        ' one with neither. A scan with no matching line is dropped.
                        remline = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, finame, st.Site, bn.Site)
                        If remline Is Nothing Then
                            remline = DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, finame, String.Empty, String.Empty)
                        End If
                        If remline Is Nothing Then Continue For
                        With remline
                            qbd.PackSlipLines.Add(finame, .LineQty, .PrevQty, .Description, val, .Unit)
                            uom = .Unit
                        End With
                        If neweddata Then
                            With remline
                                ' For a new table, RemQty is derived as LineQty - PrevQty -
                                ' scanned. For example, 10 ordered, 3 previously done and 4
                                ' scanned gives RemQty 3.
                                packdata.AddTxnLineRow(txn, finame, sline(3), Nothing, Nothing, Nothing, 0, False, _
                                    sline(4), sline(2), True, .LineQty, .PrevQty, val, .LineQty - .PrevQty - val, _
                                    hasSerial, hasLot, .Unit, .Conversion, QBData.GetSName(finame), .Site, .SiteName, .Bin, .BinName)
                                origsite = .Site
                                origbin = .Bin
                            End With
                        Else
                            ' For a loaded transaction, the item's total row is also adjusted when
                            ' TestSite passes for the scanned site. The per-line split is then
                            ' left to AddSiteLineScan.
                            If BASE.TestSite(st.Site) Then
                                tstline = qbd.TxnLineTotal.FindRow(txn, finame)
                                If tstline IsNot Nothing Then
                                    tstline.ScanQty += val
                                    With tstline
                                        .RemQty -= val
                                    End With
                                End If
                            End If
                            origsite = AddSiteLineScan(txn, finame, st, bn, conv, val)
                        End If
                        ' Brings the item list's serial and lot flags into line with what this
                        ' scan reported.
                        Dim ItemRow As QBData.ItemListRow = qbd.ItemList.FindByName(finame)
                        If ItemRow IsNot Nothing Then
                            With ItemRow
                                If .HasSerial <> hasSerial Then .HasSerial = hasSerial
                                If .HasLot <> hasLot Then .HasLot = hasLot
                            End With
                        End If
                        If CreateReport Then
                            ' The report line index is kept in report so that later LI records can
                            ' attach their lot or serial values to it.
                            BASE.GetTxnEntRef(qbd, DsDeviceData.CheckedOut.FindByTxnID(txn), txn, RN, EN)
                            report = BASE.AddReportLine(qbd, RN, finame, val, EN, txn, Me.m_user, uom, _
                                conv, st, origsite, qbd.ItemList.ItemType(finame), bn, origbin)
                        End If
                    Else
                        ' this is a line that has been assigned to a device but has been cleared to zero , we dont add it to the record
                    End If
                Case "LI"
                    ' LI records are ignored unless LIMode is serial or lot. Field 1 is the lot or
                    ' serial value, and field 2 is its quantity (default 1).
                    If BASE.LIMode.IsSerial OrElse BASE.LIMode.IsLot Then
                        'LIDetail Scan
                        lot = sline(1)
                        Try
                            val = CInt(sline(2))
                        Catch
                            val = 1
                        End Try

                        qbd.PackSlipLIDetail.AddPackSlipLIDetailRow(finame, lot, val)
                        ' Quantities for the same item, transaction, value, site and bin
                        ' accumulate on one detail row. Otherwise a new row is added, with header
                        ' fields left empty if the CheckedOut lookup fails.
                        If qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(finame, txn, lot, st.Site, bn.Site) IsNot Nothing Then
                            With qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(finame, txn, lot, st.Site, bn.Site)
                                .Qty += val
                            End With
                        Else
                            Try
                                With DsDeviceData.CheckedOut.FindByTxnID(txn)
                                    qbd.LineDetailData.AddLineDetailDataRow(finame, val, Now, txn, lot, .RefN, .Entity, ._Class, False, st.Site, st.Name, 0, bn.Site, bn.Name)
                                End With
                            Catch
                                qbd.LineDetailData.AddLineDetailDataRow(finame, val, Now, txn, lot, Nothing, Nothing, Nothing, False, st.Site, st.Name, 0, bn.Site, bn.Name)
                            End Try
                        End If
                        If CreateReport Then
                            BASE.AddReportLineData(qbd, report, finame, lot, val)
                        End If
                    End If
            End Select
        Next
        Return packdata
    End Function
    ''' <summary>
    ''' Converts the scanned quantity to base units with conv and applies it to the matching lines.
    ''' Returns the site of the line that took the scan, or empty when no site-specific line was
    ''' used.
    ''' </summary>
    Private Function AddSiteLineScan(ByVal Tid As String, ByVal iname As String, ByVal site As SiteInfo, _
                                     ByVal bin As SiteInfo, ByVal conv As Double, ByVal qty As Double) As String
        Dim i As Integer
        Dim Value As String = String.Empty
        qty = qty * conv
        Dim num As Double
        '' Warning!!! need to gen item remQty and scanQty updated to GuiltyItemSiteBin quantities in CalcPackSlipAvaillability
        If site.HasSite Then
            Dim txnlines() As QBData.TxnLineRow = qbd.TxnLine.FindRows(Tid, iname)
            If txnlines.Length > 0 Then
                ' Every line except the last absorbs up to its outstanding quantity, (RemQty -
                ' ScanQty) * Conversion. The last line takes whatever remains, even beyond its
                ' outstanding amount. For example, outstanding 5 and 8 with a scan of 7 gives 5 to
                ' the first line and 2 to the second.
                For i = 0 To txnlines.Length - 2
                    num = (txnlines(i).RemQty - txnlines(i).ScanQty) * txnlines(i).Conversion
                    If (num <> 0) Then
                        ' make sure we only fill up an expected negative issue from a negative expected issue
                        ' make sure we only fill up an expected positive return from a positive expected return
                        If ((txnlines(i).LineQty >= 0) AndAlso (num >= qty)) OrElse ((txnlines(i).LineQty <= 0) AndAlso (num <= qty)) Then
                            txnlines(i).ScanQty += qty / txnlines(i).Conversion
                            BASE.SetLineStatus(txnlines(i))
                            qty = 0
                            Exit For
                        Else
                            txnlines(i).ScanQty += num / txnlines(i).Conversion
                            qty = qty - num
                            BASE.SetLineStatus(txnlines(i))
                        End If
                    End If
                Next
                ' If the loop ran to the end, i equals the last index. If it exited early, i is
                ' the line that was filled and qty is already 0, so the extra addition is
                ' harmless.
                Value = txnlines(i).Site
                txnlines(i).ScanQty += qty / txnlines(i).Conversion
                BASE.SetLineStatus(txnlines(i))

            End If
        Else
            ' llin is the line for the exact site and bin, and line2 is the line with no site or
            ' bin. line2 is cleared when both lookups return the same row, so one row is never
            ' counted twice.
            Dim llin As QBData.TxnLineRow = qbd.TxnLine.FindRow(Tid, iname, site.Site, bin.Site)
            Dim line2 As QBData.TxnLineRow = Nothing


            line2 = qbd.TxnLine.FindRow(Tid, iname, String.Empty, String.Empty)
            If llin Is line2 Then line2 = Nothing

            Dim noSite As Boolean = llin Is Nothing
            ' With no exact site and bin line, the whole scan goes to the siteless line if there
            ' is one, and an empty site is returned.
            If noSite Then
                If line2 IsNot Nothing Then
                    line2.ScanQty += qty / line2.Conversion
                    BASE.SetLineStatus(line2)
                End If
                Value = String.Empty
                Return Value ' we ignore the scan as there is no site set
                ' this code moved up below the code which put the scan onto a bin code also
                ' as we need this scan on the bin code so that it appears in the send scanfile 
                ' on comming back to quickbooks
            End If
            ' With a siteless line present, llin is filled up to its outstanding amount and the
            ' overflow goes to line2. Example: outstanding 4 and scan 6 gives llin 4 and line2 2.
            ' Without a siteless line, llin takes the full scan.
            num = (llin.RemQty - llin.ScanQty) * llin.Conversion
            Value = llin.Site
            If line2 IsNot Nothing Then
                If ((llin.LineQty >= 0) AndAlso (num >= qty)) OrElse ((llin.LineQty <= 0) AndAlso (num <= qty)) Then
                    llin.ScanQty += qty / llin.Conversion
                Else
                    llin.ScanQty += num / llin.Conversion
                    qty = qty - num

                    line2.ScanQty += qty / line2.Conversion
                    BASE.SetLineStatus(line2)
                End If
            Else
                llin.ScanQty += qty / llin.Conversion
            End If
            BASE.SetLineStatus(llin)
        End If
        Return Value
    End Function
#End Region

    ''' <summary>
    ''' Each call does one step of a ten-step cycle. Counts 0, 2, 4, 6 and 8 each run one task, and
    ''' the odd counts only yield. The counter wraps above 9, and exceptions from each task are
    ''' swallowed so the cycle keeps going.
    ''' </summary>
    Private Sub SyncDoUpdate()
        If BWPause Then Exit Sub
        If updatecount > 9 Then updatecount = 0
        Select Case updatecount
            Case 0
                Try
                    connected = m_devices.IsConnected
                Catch ex As Exception
                    connected = False
                End Try
            Case 2
                Try
                    m_curdevice.CheckUpdates()
                Catch ex As Exception

                End Try
            Case 4
                Try
                    UpdateHHTxnStatus()
                Catch ex As Exception

                End Try
            Case 6
                Try
                    m_devices.AddNewItems()
                Catch ex As Exception

                End Try
            Case 8
                Try
                    RepairUncheckedOutFiles()
                Catch ex As Exception

                End Try
            Case Else
                System.Threading.Thread.Sleep(0)
        End Select
        updatecount += 1
    End Sub
    Private Delegate Sub DoUpdateDel()
    ''' <summary>
    ''' Work started from the background worker is passed to the UI thread with Invoke, which blocks
    ''' the worker until that step finishes.
    ''' </summary>
    Private Sub DoUpdate()
        If Me.InvokeRequired Then
            Me.Invoke(m_del)
        Else

            SyncDoUpdate()
        End If

    End Sub
    ''' <summary>
    ''' Polls until cancellation is requested, skipping updates while BWPause is set.
    ''' Thread.Sleep(0) yields the time slice between passes.
    ''' </summary>
    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        While Not DirectCast(sender, System.ComponentModel.BackgroundWorker).CancellationPending

            If BWPause = False Then
                DoUpdate()
            End If

            System.Threading.Thread.Sleep(0)
        End While
        e.Cancel = True
    End Sub

    Private Sub BtName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtName.Click
        ' Renaming needs a connected device. A blank entry, which is also what InputBox returns on
        ' cancel, leaves the name unchanged.
        If m_curdevice Is Nothing OrElse m_curdevice.Connected = False Then Exit Sub
        Dim s As String = InputBox("Enter New Name", "Rename Device", m_curdevice.Name).Trim
        If String.IsNullOrEmpty(s) = False Then
            m_curdevice.Name = s
        End If
    End Sub
    Private Sub BtReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtReg.Click
        If m_curdevice Is Nothing OrElse m_curdevice.Connected = False Then Exit Sub
        ' Passes the major version number of the running assembly to the registration form.
        Dim frm As New FrmDeviceRegInfo(m_curdevice, m_owner, m_copycode, "Mobile " & BASE.MobileKey2, System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
        frm.ShowDialog(Me)
    End Sub
    Private Sub BtPrintSetupSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrintSetupSheet.Click
        Dim frm As New FrmPrintDeviceSheet()
        frm.ShowDialog(Me)
        frm.Dispose()
        frm = Nothing
    End Sub
    ''' <summary>
    ''' Matching ignores case because names are upper-cased. The three standard files are added
    ''' whenever the list holds fewer than three entries. BinarySearch relies on AddIgnore keeping
    ''' the list sorted.
    ''' </summary>
    Private ReadOnly Property IsIgnore(ByVal f As String) As Boolean
        Get
            If m_ignorefiles.Count < 3 Then
                AddIgnore("SETTINGS.TXT")
                AddIgnore("SITES.TXT")
                AddIgnore("VERSION.TXT")
            End If
            Return m_ignorefiles.BinarySearch(f.ToUpper) >= 0
        End Get
    End Property
    Public Sub AddIgnore(ByVal f As String)
        f = f.ToUpper
        Dim index As Integer = m_ignorefiles.BinarySearch(f)
        If index < 0 Then
            ' BinarySearch returns the bitwise complement of the insertion point when the name is
            ' absent. Xor -1 recovers that point (-3 becomes 2), which keeps the list sorted.
            ' Names already present are not added again.
            m_ignorefiles.Insert(index Xor -1, f)
        End If
    End Sub

    ''' <summary>
    ''' Checks the Pro directory and then the Ex directory, stopping at the first file that prompted
    ''' the user, so each call asks at most one question. The Finally block ensures doEndUpdate
    ''' always pairs with doBeginUpdate.
    ''' </summary>
    Private Sub RepairUncheckedOutFiles()
        m_devices.doBeginUpdate()
        Try
            For Each a As String In m_devices.DoListFiles(m_curdevice.ProDirectory)
                If CheckFile(Ftp.PathCombine(m_curdevice.ProDirectory, a)) Then Exit Sub
            Next
            For Each a As String In m_devices.DoListFiles(m_curdevice.ExDirectory)
                If CheckFile(Ftp.PathCombine(m_curdevice.ExDirectory, a)) Then Exit Sub
            Next
        Finally
            m_devices.doEndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the user was asked about the file. Files the user chooses to keep are
    ''' added to the ignore list so they are not raised again. Files checked out to this device
    ''' return False.
    ''' </summary>
    Private Function CheckFile(ByVal file As String) As Boolean
        Dim filename As String = IO.Path.GetFileName(file)

        If IsIgnore(filename) = False Then

            Select Case GetCheckoutStatus(file, m_curdevice.Serial)
                Case CheckoutStatus.OtherDevice
                    If MsgBox("The Following Transaction Is Checked Out to A Different Device:" & vbNewLine & filename & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = vbYes Then
                        m_devices.doFtpDeleteFile(file)
                    Else
                        AddIgnore(filename)
                    End If
                    Return True
                Case CheckoutStatus.NotChecked
                    If MsgBox("The Following Transaction Is Not Checked Out:" & vbNewLine & filename & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = vbYes Then
                        m_devices.doFtpDeleteFile(file)
                    Else
                        AddIgnore(filename)
                    End If
                    Return True
            End Select
        End If
        Return False
    End Function
    Private Enum CheckoutStatus
        ToDevice
        OtherDevice
        NotChecked
    End Enum
    ''' <summary>
    ''' The transaction ID is taken from the file name without its extension. No CheckedOut row
    ''' gives NotChecked, and a row whose DeviceID differs from this device's serial gives
    ''' OtherDevice.
    ''' </summary>
    Private Function GetCheckoutStatus(ByVal file As String, ByVal device As String) As CheckoutStatus
        Dim existing As DeviceData.CheckedOutRow = DsDeviceData.CheckedOut.FindByTxnID(FrmTransfers.GetTxnFromFileName(IO.Path.GetFileNameWithoutExtension(file)))
        If existing Is Nothing Then
            Return CheckoutStatus.NotChecked
        End If
        If existing.DeviceID <> device Then
            Return CheckoutStatus.OtherDevice
        End If
        Return CheckoutStatus.ToDevice
    End Function
End Class
