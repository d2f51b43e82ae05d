' Turns a device's tab-delimited scan file into packing-slip rows, transaction-line scan
' quantities, serial/lot detail rows and optional report lines for one checked-out transaction.
' RecordScans reads the file and hands each scanned quantity to AddSiteLineScan, which spreads it
' over the transaction's site and bin lines. A BackgroundWorker loop calls DoUpdate, which
' marshals to the UI thread to run one step of a ten-count cycle: connection check, device
' updates, handheld status, new items, or repair of stray files. Stray in/out files are matched
' against the CheckedOut table, then either deleted or added to a sorted ignore list. A
' settings-driven timer reloads the S3 file system and retrieves transactions whose status is
' "Returned".
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.IO.Directory
Imports System.IO.File
Imports System.ComponentModel

Partial Public Class FrmS3Remote
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the CheckedOut header for txn into one Packslip row, then walks the scan file. "DT"
    ''' records add pack-slip lines and either build new TxnLine rows (when qbd.Transaction has no
    ''' row for txn) or add scans to existing lines. "LI" records attach serial/lot values to the
    ''' item of the last accepted DT record. Returns the new table, or qbd.TxnLine when the
    ''' transaction was already in progress.
    ''' </summary>
    Private Function RecordScans(ByVal txn As String, ByVal file As String, ByVal CreateReport As Boolean) As QBData.TxnLineDataTable

        ' Holds the report line returned for the latest DT record, so the LI records after it
        ' attach their details to that line through AddReportLineData.
        Dim ln1 As Integer

        'Clear The Packslip Related Tables
        Me.base.ClearPackSlip(qbd)

        '********
        '********Fill Packslip Table with Basic Info
        '********
        Dim bRow As DeviceData.CheckedOutRow = Me.DsDeviceData.CheckedOut.FindByTxnID(txn)
        Dim NewRow As QBData.PackslipRow
        NewRow = Me.qbd.Packslip.NewPackslipRow
        ' RefN is copied outside any Try, so a CheckedOut row for txn is a precondition of this
        ' method.
        NewRow.RefN = bRow.RefN

        ' Each optional field is copied in its own Try because a typed row property throws when
        ' its column is DBNull; a missing value then leaves only that field unset and the other
        ' fields are still copied.
        Try
            NewRow.Entity = bRow.Entity
        Catch ex As Exception
        End Try
        Try
            NewRow._Class = bRow._Class
        Catch ex As Exception
        End Try
        Try
            NewRow.ShipMethod = bRow.ShipMethod
        Catch ex As Exception
        End Try


        Try
            NewRow.DueDate = bRow.DueDate
        Catch ex As Exception
        End Try
        Try
            ' ShipDateSrc 1 stamps the slip with the current time; any other value keeps the
            ' transaction's own date.
            Select Case My.Settings.ShipDateSrc
                Case 1
                    NewRow.DDate = Now
                Case Else
                    NewRow.DDate = bRow.DDate
            End Select
        Catch ex As Exception
        End Try


        Try
            NewRow.Addr1Line1 = bRow.Addr1Line1
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1Line2 = bRow.Addr1Line2
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1Line3 = bRow.Addr1Line3
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1Line4 = bRow.Addr1Line4
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1City = bRow.Addr1City
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1State = bRow.Addr1State
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr1Zip = bRow.Addr1Zip
        Catch ex As Exception
        End Try

        Try
            NewRow.Addr2Line1 = bRow.Addr2Line1
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2Line2 = bRow.Addr2Line2
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2Line3 = bRow.Addr2Line3
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2Line4 = bRow.Addr2Line4
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2City = bRow.Addr2City
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2State = bRow.Addr2State
        Catch ex As Exception
        End Try
        Try
            NewRow.Addr2Zip = bRow.Addr2Zip
        Catch ex As Exception
        End Try

        Try
            NewRow.Msg = bRow.Msg
        Catch ex As Exception
        End Try

        Try
            NewRow.PON = bRow.PON
        Catch ex As Exception
        End Try
        qbd.Packslip.AddPackslipRow(NewRow)
        bRow = Nothing
        '********
        '********
        '********


        'Create the TxnLine Table
        Dim TxnLineData As QBData.TxnLineDataTable
        Dim CreateTxn As Boolean

        ' An existing Transaction row means the scans continue a transaction already loaded, so
        ' its TxnLine rows are updated in place instead of building a fresh table.
        If qbd.Transaction.Select("TxnID = '" & txn & "'").Length = 0 Then
            TxnLineData = New QBData.TxnLineDataTable(qbd)
            CreateTxn = True
        Else
            TxnLineData = Me.qbd.TxnLine
            CreateTxn = False
        End If

        'Open the File
        Dim str As System.IO.StreamReader
        str = New System.IO.StreamReader(file)

        'Get the File in a big String
        Dim stext As String = str.ReadToEnd
        ' Line feeds are removed and the text is split on carriage returns, so CRLF and CR files
        ' both give one entry per line; a file using only LF would become a single entry.
        stext = stext.Replace(vbLf, "")

        'Split the File Contents
        Dim delm() As Char = {vbCr}
        Dim dta() As String = stext.Split(delm)
        Dim ldta() As String

        'Declare needed Vars
        Dim item As String = String.Empty
        Dim site As New SiteInfo
        Dim bin As New SiteInfo
        Dim sOrigSite As String = String.Empty
        Dim sOrigBin As String = String.Empty
        Dim sEntRef As String = String.Empty
        Dim sDeviceNum As String = String.Empty

        Dim conv As Double
        Dim fIsSerial As Boolean
        Dim fIsLot As Boolean

        str.Close()

        'Initialize The Report
        If CreateReport Then
            Me.base.StartReport()
        End If

        'Iterate Through the Data
        Dim lnno As Integer
        ' Starts at index 1, so the first line of the file is never processed. A trailing empty
        ' entry yields record "" and falls to Case Else.
        For lnno = 1 To dta.Length - 1
            Dim ln As String = dta(lnno)

            'Break the Line into Fields
            delm = New Char() {vbTab}
            ldta = ln.Split(delm)

            ' Columns as read below. DT: 1 item, 2/3/4 copied into TxnLine, 6 quantity, 7 serial
            ' flag, 8 lot flag, 10 site, 11 conversion, 13 bin. LI: 1 value, 2 quantity.
            Dim record As String = ldta(0).ToUpper

            Dim iname As String
            Dim qty As Double
            Select Case record
                Case "DT"
                    Try
                        ' A missing or non-numeric quantity becomes 0 and the whole DT record is
                        ' skipped; item, site and bin then keep the previous record's values, so
                        ' the LI lines that follow attach to the earlier item.
                        qty = CDbl(ldta(6))
                    Catch
                        qty = 0
                    End Try

                    If Not qty = 0 Then

                        'GetBasicLineItemInfo
                        item = ldta(1)

                        ' Serial flag precedence: the file's column, then the item list's
                        ' HasSerial, then False (FindByName returning Nothing throws and lands in
                        ' the inner Catch). The lot flag follows the same order.
                        Try
                            fIsSerial = CBool(ldta(7))
                        Catch
                            Try
                                fIsSerial = qbd.ItemList.FindByName(item).HasSerial
                            Catch
                                fIsSerial = False
                            End Try
                        End Try
                        Try
                            fIsLot = CBool(ldta(8))
                        Catch
                            Try
                                fIsLot = qbd.ItemList.FindByName(item).HasLot
                            Catch
                                fIsLot = False
                            End Try
                        End Try


                        ' New SiteInfo objects per accepted DT record keep a missing site or bin
                        ' column from inheriting the previous record's value.
                        site = New SiteInfo
                        Try
                            site.Site = ldta(10)
                        Catch

                        End Try
                        Try
                            ' Conversion defaults to 1, so the scanned quantity reaches
                            ' AddSiteLineScan unscaled.
                            conv = CDbl(ldta(11))
                        Catch
                            conv = 1
                        End Try

                        bin = New SiteInfo
                        Try
                            bin.Site = ldta(13)
                        Catch

                        End Try

                        'Get Site/Bin Names
                        Try
                            site.Name = qbd.Sites.SiteName(site.Site)
                        Catch

                        End Try
                        Try
                            bin.Name = qbd.Sites.SiteName(bin.Site)
                        Catch

                        End Try

                        ' Prefers a checked-out line with the exact site and bin, then one stored
                        ' with empty site and bin; when neither exists the record is dropped with
                        ' no pack-slip line, TxnLine change or report line.
                        Dim CoLine As DeviceData.CheckedOutLinesRow = Me.DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, item, site.Site, bin.Site)
                        If CoLine Is Nothing Then
                            CoLine = Me.DsDeviceData.CheckedOutLines.FindByTxnID_ItemSiteBin(txn, item, String.Empty, String.Empty)
                        End If
                        If CoLine Is Nothing Then Continue For

                        With CoLine
                            qbd.PackSlipLines.Add(item, .LineQty, .PrevQty, .Description, qty, .Unit)
                            ' iname carries the line's unit into AddReportLine below; in LI
                            ' records the same variable holds the serial/lot value.
                            iname = .Unit
                        End With

                        If CreateTxn Then
                            With CoLine
                                ' Remaining quantity is LineQty - PrevQty - scanned; e.g. LineQty
                                ' 10, PrevQty 3 and a scan of 4 gives 3. Site and bin come from
                                ' the checked-out line, not from the file.
                                TxnLineData.AddTxnLineRow(txn, item, ldta(3), Nothing, Nothing, Nothing, 0, False, ldta(4), ldta(2), True, .LineQty, .PrevQty, qty, .LineQty - .PrevQty - qty, fIsSerial, fIsLot, .Unit, .Conversion, QBData.GetSName(item), .Site, .SiteName, .Bin, .BinName)
                                sOrigSite = .Site
                                sOrigBin = .Bin
                            End With
                        Else
                            'Properly Continue To Work With Transactions Already in Progress
                            If Me.base.TestSite(site.Site) Then
                                Dim nTxnLine = qbd.TxnLineTotal.FindRow(txn, item)
                                If Not nTxnLine Is Nothing Then
                                    nTxnLine.ScanQty += qty
                                    nTxnLine.RemQty = nTxnLine.RemQty - qty
                                End If
                            End If

                            sOrigSite = AddSiteLineScan(txn, item, site, bin, conv, qty)
                        End If

                        ' Flags read from the file overwrite the item list when they differ, so
                        ' later scans lacking those columns fall back to the updated values.
                        Dim ItemRow As QBData.ItemListRow = qbd.ItemList.FindByName(item)
                        If ItemRow IsNot Nothing AndAlso Not ItemRow.HasSerial = fIsSerial Then
                            ItemRow.HasSerial = fIsSerial
                        End If
                        If ItemRow IsNot Nothing AndAlso Not ItemRow.HasLot = fIsLot Then
                            ItemRow.HasLot = fIsLot
                        End If
                        ItemRow = Nothing

                        If CreateReport Then
                            Me.base.GetTxnEntRef(qbd, Me.DsDeviceData.CheckedOut.FindByTxnID(txn), txn, sEntRef, sDeviceNum)
                            ln1 = Me.base.AddReportLine(qbd, sEntRef, item, qty, sDeviceNum, txn, m_user, iname, conv, site, sOrigSite, qbd.ItemList.ItemType(item), bin, sOrigBin)
                        End If
                    End If
                Case "LI"
                    '****************Add the LineItem Details

                    If Not (Me.base.LIMode.IsSerial OrElse Me.base.LIMode.IsLot) Then Continue For

                    iname = ldta(1)
                    Try
                        qty = CDbl(ldta(2))
                    Catch
                        ' A missing quantity counts as one unit for the value.
                        qty = 1
                    End Try

                    ' item, site and bin come from the last accepted DT record; an LI record
                    ' before any DT record uses an empty item name.
                    qbd.PackSlipLIDetail.AddPackSlipLIDetailRow(item, iname, qty)

                    ' A value repeated for the same item, txn, site and bin adds to the existing
                    ' row's Qty instead of creating a duplicate row.
                    If qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(item, txn, iname, site.Site, bin.Site) IsNot Nothing Then
                        Dim linedataRow As QBData.LineDetailDataRow = qbd.LineDetailData.FindBy_ItemTxnIDValueSiteBin(item, txn, iname, site.Site, bin.Site)
                        linedataRow.Qty += qty
                    Else
                        'Insert the LineData Row
                        Try
                            Dim aRow As DeviceData.CheckedOutRow
                            aRow = Me.DsDeviceData.CheckedOut.FindByTxnID(txn)

                            ' The header fields come from CheckedOut; if that lookup or a null
                            ' column throws, the row is added without RefN, entity and class.
                            qbd.LineDetailData.AddLineDetailDataRow(item, _
                            qty, Now, txn, iname, aRow.RefN, aRow.Entity, aRow._Class, _
                            False, site.Site, site.Name, 0, bin.Site, bin.Name)
                            aRow = Nothing
                        Catch

                            qbd.LineDetailData.AddLineDetailDataRow(item, _
                            qty, Now, txn, iname, Nothing, Nothing, Nothing, False, _
                            site.Site, site.Name, 0, bin.Site, bin.Name)
                        End Try
                    End If

                    If CreateReport Then
                        Me.base.AddReportLineData(qbd, ln1, item, iname, qty)
                    End If
                Case Else
            End Select


        Next
        RecordScans = TxnLineData

    End Function
  
    ''' <summary>
    ''' Converts qty into base units with conv and adds it to the ScanQty of the item's TxnLine
    ''' rows, updating each touched line's status. With a site, lines are filled in order and the
    ''' last one takes any remainder; without one, the exact site/bin line is filled first and the
    ''' empty-site line takes the overflow. Returns the site of the line that took the final
    ''' portion, or empty.
    ''' </summary>
    Private Function AddSiteLineScan(ByVal Tid As String, ByVal iname As String, ByVal site As SiteInfo, ByVal bin As SiteInfo, ByVal conv As Double, ByVal qty As Double) As String
        Dim sOrigSite As String = String.Empty

        Dim dBinQty As Double
        ' E.g. 2 scanned with conv 12 gives 24. Each line's room, (RemQty - ScanQty) * Conversion,
        ' is in the same units, and amounts added to ScanQty are divided back by that line's
        ' Conversion.
        qty *= conv

        Dim i As Integer

        'If site object has site

        If site.HasSite Then
            'Get All Transaction Lines for Tid and iname

            Dim TxnLines() As QBData.TxnLineRow = qbd.TxnLine.FindRows(Tid, iname)
            'Iterate through all except the last to see if there are any line items where remaining minus scanned > scanQty
            If TxnLines.Length > 0 Then
                Dim found As Boolean = False
                ' Only lines before the last are tried here. After Exit For, i is the line that
                ' absorbed the scan; after a full loop VB leaves i at Length - 1; with one line
                ' the loop never runs and i is 0.
                For i = 0 To TxnLines.Length - 2
                    dBinQty = (TxnLines(i).RemQty - TxnLines(i).ScanQty) * TxnLines(i).Conversion

                    ' Lines with no room left are skipped without changing qty.
                    If Not dBinQty = 0 Then
                        'if If I've scanned a positive amount for a positive quantity line
                        If (TxnLines(i).LineQty >= 0 AndAlso dBinQty >= qty) Then

                            With TxnLines(i)
                                .ScanQty += (qty / TxnLines(i).Conversion)
                                Me.base.SetLineStatus(TxnLines(i))
                                found = True
                                Exit For
                            End With

                        ElseIf (TxnLines(i).LineQty <= 0 AndAlso dBinQty <= qty) Then

                            'if If I've scanned a negative amount for a negative quantity line
                            With TxnLines(i)
                                .ScanQty += (qty / TxnLines(i).Conversion)
                                Me.base.SetLineStatus(TxnLines(i))
                                found = True
                                Exit For
                            End With

                        Else
                            With TxnLines(i)
                                .ScanQty += dBinQty / TxnLines(i).Conversion
                                qty -= (dBinQty)
                                Me.base.SetLineStatus(TxnLines(i))

                            End With

                        End If
                    End If
                Next
                'If I didn't find a line to act on use all remaining scanned to the last bin.
                sOrigSite = TxnLines(i).Site
                If Not found Then
                    With TxnLines(i)
                        .ScanQty += (qty / TxnLines(i).Conversion)
                        Me.base.SetLineStatus(TxnLines(i))
                    End With
                End If
            End If
        Else

            ' The line with empty site and bin acts as the overflow line for scans beyond the
            ' exact site/bin line's room.
            Dim OrigSiteTxnLine As QBData.TxnLineRow = qbd.TxnLine.FindRow(Tid, iname, site.Site, bin.Site)
            Dim ReceiptsLine As QBData.TxnLineRow = Nothing
            ReceiptsLine = qbd.TxnLine.FindRow(Tid, iname, String.Empty, String.Empty)

            '**************************************
            'To Avoid AdjRows and PhRows with No SiteInfo Problems
            If OrigSiteTxnLine Is ReceiptsLine Then ReceiptsLine = Nothing

            '************************************
            'If there is no Orig Site  Line
            If OrigSiteTxnLine Is Nothing Then
                ' With no exact line, the whole scan goes to the empty-site line; if that is also
                ' missing, the scan is not recorded in TxnLine at all.
                If Not ReceiptsLine Is Nothing Then
                    With ReceiptsLine
                        .ScanQty += qty / ReceiptsLine.Conversion
                        Me.base.SetLineStatus(ReceiptsLine)
                    End With

                End If
                sOrigSite = String.Empty
            Else
                'IF There is Site Line'
                dBinQty = (OrigSiteTxnLine.RemQty - OrigSiteTxnLine.ScanQty) * OrigSiteTxnLine.Conversion
                sOrigSite = OrigSiteTxnLine.Site

                If Not ReceiptsLine Is Nothing Then
                    ' Same room test as above; e.g. room 3, scan 5: the site line takes 3 and the
                    ' empty-site line takes 2.
                    If (OrigSiteTxnLine.LineQty >= 0 AndAlso dBinQty >= qty) OrElse _
                        (OrigSiteTxnLine.LineQty <= 0 AndAlso dBinQty <= qty) Then
                        OrigSiteTxnLine.ScanQty += qty / OrigSiteTxnLine.Conversion
                    Else
                        OrigSiteTxnLine.ScanQty += dBinQty / OrigSiteTxnLine.Conversion
                        qty -= (dBinQty)
                        With ReceiptsLine
                            .ScanQty += (qty / ReceiptsLine.Conversion)
                            Me.base.SetLineStatus(ReceiptsLine)
                        End With
                    End If
                Else
                    ' With no overflow line, the site line takes the full scan even beyond its
                    ' room.
                    OrigSiteTxnLine.ScanQty += qty / OrigSiteTxnLine.Conversion

                End If
                Me.base.SetLineStatus(OrigSiteTxnLine)
            End If
        End If
        AddSiteLineScan = sOrigSite
    End Function

    ''' <summary>
    ''' After each insert, the scalar from comGetIDValue replaces the row's temporary ID.
    ''' UpdateIDRows runs first, while e.Row still holds the old ID, so rows that refer to that ID
    ''' can be moved to the new one.
    ''' </summary>
    Private Sub DAUpdates_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles DAUpdates.RowUpdated
        If e.StatementType = StatementType.Insert Then
            Dim neid As Integer = CInt(Me.comGetIDValue.ExecuteScalar)
            qbd.UpdateLI.UpdateIDRows(CInt(e.Row("ID")), neid)
            e.Row("ID") = neid

        End If
    End Sub

    ''' <summary>
    ''' Each call runs at most one task, chosen by updatecount cycling 0 to 9: 0 checks the
    ''' connection, 2 device updates, 4 handheld status, 6 new items, 8 stray-file repair; odd
    ''' counts only yield. Exceptions are swallowed so the cycle continues, and a failure at step 0
    ''' marks the form as disconnected.
    ''' </summary>
    Private Sub SyncDoUpdate()
        If BWPause Then Return
        If updatecount > 9 Then
            updatecount = 0
        End If
        Select Case updatecount
            Case 0
                Try
                    connected = m_s3.IsValid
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
                Threading.Thread.Sleep(0)
        End Select
        updatecount += 1

    End Sub
    ''' <summary>
    ''' Matches SyncDoUpdate's signature so it can be marshalled to the UI thread through Invoke.
    ''' </summary>
    Private Delegate Sub DoUpdateDel()

    Private Sub DoUpdate()
        If Me.InvokeRequired Then
            ' Invoke blocks the worker until the UI thread has finished the step, so two steps
            ' never overlap.
            Me.Invoke(m_del)

        Else
            SyncDoUpdate()
        End If
    End Sub


    ''' <summary>
    ''' Calls DoUpdate until cancellation is requested. Sleep(0) only yields the time slice, so the
    ''' pace of the loop is set by how long each marshalled step takes. Setting e.Cancel marks the
    ''' work as cancelled for the completion handler.
    ''' </summary>
    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork

        Dim worker As BackgroundWorker = TryCast(sender, BackgroundWorker)

        'Loop until CancellationPending is True
        Do While worker.CancellationPending = False

            If Not BWPause Then
                DoUpdate()
            End If
            Threading.Thread.Sleep(0)
        Loop
        e.Cancel = True

    End Sub


    Private Sub BtName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtName.Click
        If Not m_curdevice Is Nothing Then
            ' InputBox returns an empty string on Cancel, so Cancel and blank input both leave the
            ' name unchanged.
            Dim newName As String = InputBox("Enter New Name", "Rename Device", m_curdevice.Name).Trim
            If Not String.IsNullOrEmpty(newName) Then
                m_curdevice.Name = newName
            End If
        End If
    End Sub

    Private Sub BtReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtReg.Click
        If Not m_curdevice Is Nothing Then
            ' The dialog also receives the major version of the running assembly.
            Dim RegFrm As New FrmDeviceRegInfo(m_curdevice, m_owner, m_copycode, "Mobile " & base.MobileKey2, Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
            RegFrm.ShowDialog(Me)
        End If
    End Sub

    Private Sub BtPrintSetupSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrintSetupSheet.Click
        Dim FrmPrntConfig As New FrmPrintS3DeviceSheet
        FrmPrntConfig.ShowDialog(Me)
        FrmPrntConfig.Dispose()
        FrmPrntConfig = Nothing
    End Sub
    ''' <summary>
    ''' Seeds the three settings-type file names while the list holds fewer than three entries;
    ''' AddIgnore skips duplicates, so reseeding adds nothing twice. Matching ignores case because
    ''' every entry and the probe are upper-cased.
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

    Sub AddIgnore(ByVal f As String)
        f = f.ToUpper
        Dim pos As Integer = m_ignorefiles.BinarySearch(f)
        If pos < 0 Then
            ' For a missing entry BinarySearch returns the complement of the insertion index, and
            ' Xor -1 undoes it, e.g. -3 becomes 2; inserting there keeps the list sorted for later
            ' searches.
            m_ignorefiles.Insert(pos Xor -1, f)
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first file that prompted the user, so one repair step shows at most one
    ''' message; in-files are checked before out-files.
    ''' </summary>
    Private Sub RepairUncheckedOutFiles()
        For Each f As String In m_curdevice.ListInFiles
            If CheckInFile(f) Then Exit Sub
        Next
        For Each f As String In m_curdevice.ListOutFiles
            If CheckOutFile(f) Then Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' Returns True only when the user was asked. Files checked out to this device and ignored
    ''' files return False so the scan moves on. Declining removal adds the file to the ignore list,
    ''' so it is not raised again.
    ''' </summary>
    Private Function CheckOutFile(ByVal file As String) As Boolean
        If IsIgnore(file) Then Return False
        Select Case GetCheckoutStatus(file, m_curdevice.Serial)
            Case CheckoutStatus.OtherDevice
                If MsgBox("The Following Transaction Is Checked Out to A Different Device:" & vbNewLine & file & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                    m_curdevice.DeleteOutFile(file)
                Else
                    AddIgnore(file)
                End If
                Return True
            Case CheckoutStatus.NotChecked
                If MsgBox("The Following Transaction Is Not Checked Out:" & vbNewLine & file & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                    m_curdevice.DeleteOutFile(file)
                Else
                    AddIgnore(file)
                End If
                Return True
        End Select
        Return False
    End Function


    ''' <summary>
    ''' Same checks as CheckOutFile, but for files in the device's in list.
    ''' </summary>
    Private Function CheckInFile(ByVal file As String) As Boolean
        If IsIgnore(file) Then Return False
        Select Case GetCheckoutStatus(file, m_curdevice.Serial)
            Case CheckoutStatus.OtherDevice
                If MsgBox("The Following Transaction Is Checked Out to A Different Device:" & vbNewLine & file & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                    m_curdevice.DeleteInFile(file)
                Else
                    AddIgnore(file)
                End If
                Return True
            Case CheckoutStatus.NotChecked
                If MsgBox("The Following Transaction Is Not Checked Out:" & vbNewLine & file & vbNewLine & "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                    m_curdevice.DeleteInFile(file)
                Else
                    AddIgnore(file)
                End If
                Return True
        End Select

        Return False
    End Function
    ''' <summary>
    ''' ToDevice means checked out to the device being checked; it is the only status that needs no
    ''' action.
    ''' </summary>
    Private Enum CheckoutStatus
        ToDevice
        OtherDevice
        NotChecked
    End Enum
    Private Function GetCheckoutStatus(ByVal file As String, ByVal device As String) As CheckoutStatus
        ' The transaction ID is taken from the file name without its extension and looked up in
        ' CheckedOut.
        Dim row As DeviceData.CheckedOutRow = DsDeviceData.CheckedOut.FindByTxnID(FrmTransfers.GetTxnFromFileName(GetFileNameWithoutExtension(file)))
        If row Is Nothing Then Return CheckoutStatus.NotChecked
        If Not row.DeviceID = device Then Return CheckoutStatus.OtherDevice
        Return CheckoutStatus.ToDevice

    End Function
    
    Private Sub BtRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRefresh.Click
        ' The timer is off during the reload, so a tick cannot start an auto-refresh midway; it is
        ' re-enabled only when the S3Refresh setting is on.
        TimerS3Refresh.Enabled = False
        If m_s3.IsValid Then
            m_s3.ReloadFileSystem()
        Else
            m_s3.Init()
        End If
        TimerS3Refresh.Enabled = My.Settings.S3Refresh

    End Sub

    Private Sub InitTimer()
        If My.Settings.S3Refresh Then
            ' Unrecognised interval text falls back to one hour; e.g. "15 minutes" gives 900000
            ' ms.
            Select Case My.Settings.S3Interval.ToLower
                Case "15 minutes"
                    TimerS3Refresh.Interval = New TimeSpan(0, 15, 0).TotalMilliseconds
                Case "30 minutes"
                    TimerS3Refresh.Interval = New TimeSpan(0, 30, 0).TotalMilliseconds
                Case Else
                    TimerS3Refresh.Interval = New TimeSpan(1, 0, 0).TotalMilliseconds
            End Select
            TimerS3Refresh.Enabled = True
        End If
    End Sub
    
    ''' <summary>
    ''' Reloads S3, then collects every checked-out transaction whose device is known and whose
    ''' status is "Returned". Collecting first means the CheckedOut enumeration finishes before any
    ''' GetTxn call runs. A second reload runs only when something was retrieved, and Busy is
    ''' cleared in Finally even if a step throws.
    ''' </summary>
    Sub AutoRefreshS3()
        BtRefresh_Click(Nothing, Nothing)
        Dim RetrieveList As New List(Of ListViewItem)
        Busy = True
        Try
            For Each row As DeviceData.CheckedOutRow In DsDeviceData.CheckedOut
                Dim device As CloudDevice = m_devices.FindBySerial(row.DeviceID)
                If Not device Is Nothing Then
                    If GetStatus(row.TxnID, row.RefN, device) = "Returned" Then
                        RetrieveList.Add(New ListViewItem(New String() {row.TxnID, row.RefN, "Returned"}) With {.Tag = device})
                    End If


                End If
            Next
            For Each item As ListViewItem In RetrieveList
                GetTxn(item, CType(item.Tag, CloudDevice))
            Next
            If RetrieveList.Count > 0 Then BtRefresh_Click(Nothing, Nothing)

        Finally
            Busy = False
        End Try

    End Sub
    Private Delegate Sub refdel()
    ''' <summary>
    ''' The timer is stopped for the whole refresh so ticks cannot pile up, and Finally turns it
    ''' back on even when the refresh throws.
    ''' </summary>
    Private Sub TimerS3Refresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerS3Refresh.Tick
        TimerS3Refresh.Enabled = False
        Cursor.Current = Cursors.WaitCursor

        Try
            If Me.InvokeRequired Then
                Me.Invoke(New refdel(AddressOf AutoRefreshS3))
            Else
                AutoRefreshS3()
            End If
        Finally
            Cursor.Current = Cursors.Default
            Threading.Thread.Sleep(0)
            TimerS3Refresh.Enabled = True
        End Try

    End Sub
End Class
