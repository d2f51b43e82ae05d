' Sends selected transactions to a remote device as tab-separated text files and brings the
' device's returned files back in. On export, SendTxn builds one HD header line and one DT line
' per unfilled line, hands the text to the current device, then CheckOutTxn records the checkout
' in the device tables and marks the transaction CheckedOut. After the sends, SendSitesAndSettings
' pushes the site list and settings only when they differ from what was last sent. On import,
' GetTxn reads the listed status, fetches the returned file and reads the status field in its
' header line; it then either checks the transaction back in or passes the file to
' ReportAndRecordScans, which records scans, prints, saves to the database and checks in last.
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Xml


Partial Public Class FrmS3Remote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the transaction header into a new CheckedOut row, saves it and the open lines through
    ''' the data adapters, and sets the transaction status to CheckedOut.
    ''' </summary>
    Private Sub CheckOutTxn(ByVal TxnID As String)
        Dim t As QBData.TransactionRow = Nothing
        Dim co As DeviceData.CheckedOutRow = Nothing
        Try
            ' When no row matches, indexing (0) throws and the empty Catch leaves t as Nothing, so
            ' the header block is skipped but the matching lines are still copied below.
            t = qbd.Transaction.Select("TxnID = '" & TxnID & "'")(0)
        Catch ex As Exception
        End Try

        If Not t Is Nothing Then
            'link the transaction to this device
            co = DsDeviceData.CheckedOut.NewCheckedOutRow
            co.TxnID = TxnID
            co.RefN = t.RefN
            co.DeviceID = m_curdevice.Serial
            Try
                co.Entity = t.Name
            Catch ex As Exception
            End Try
            co.OldStatus = t.Status
            If t.Is_ClassNull Then
                co._Class = ""
            Else
                co._Class = t._Class
            End If
            Try
                ' Each field gets its own Try because the typed accessor throws on a null value;
                ' an empty source field leaves that checkout field unset instead of ending the
                ' copy.
                co.Addr1City = t.Addr1City
            Catch ex As Exception
            End Try
            Try
                co.Addr1Line1 = t.Addr1Line1
            Catch ex As Exception
            End Try
            Try
                co.Addr1Line2 = t.Addr1Line2
            Catch ex As Exception
            End Try
            Try
                co.Addr1Line3 = t.Addr1Line3
            Catch ex As Exception
            End Try
            Try
                co.Addr1Line4 = t.Addr1Line4
            Catch ex As Exception
            End Try
            Try
                co.Addr1Zip = t.Addr1Zip
            Catch ex As Exception
            End Try
            Try
                co.Addr1State = t.Addr1State
            Catch ex As Exception
            End Try
            Try
                co.Addr2City = t.Addr2City
            Catch ex As Exception
            End Try
            Try
                co.Addr2Line1 = t.Addr2Line1
            Catch ex As Exception
            End Try
            Try
                co.Addr2Line2 = t.Addr2Line2
            Catch ex As Exception
            End Try
            Try
                co.Addr2Line3 = t.Addr2Line3
            Catch ex As Exception
            End Try
            Try
                co.Addr2Line4 = t.Addr2Line4
            Catch ex As Exception
            End Try
            Try
                co.Addr2Zip = t.Addr2Zip
            Catch ex As Exception
            End Try
            Try
                co.Addr2State = t.Addr2State
            Catch ex As Exception
            End Try
            Try
                co.DueDate = t.DueDate
            Catch ex As Exception
            End Try
            Try
                co.DDate = t.DDate
            Catch ex As Exception
            End Try
            Try
                co.ShipMethod = t.ShipMethod
            Catch ex As Exception
            End Try
            Try
                co.Msg = t.Msg
            Catch ex As Exception
            End Try
            Try
                co.PON = t.PON
            Catch ex As Exception
            End Try

            ' The row is added to the table before base.CheckOutTxn receives it.
            DsDeviceData.CheckedOut.AddCheckedOutRow(co)

            base.CheckOutTxn(co)


            t.Status = QBData.TxnStatus.CheckedOut
            ' AcceptChanges commits every pending change in qbd, so the new status is not reported
            ' by later GetChanges calls on this dataset.
            qbd.AcceptChanges()
        End If

        Dim tl As QBData.TxnLineRow
        For Each r As DataRow In qbd.TxnLine.Select("TxnID = '" & TxnID & "' And IsClosed = 0 And Status <> 6")
            tl = r
            ' Only lines with a Name are copied; an unreadable Description becomes an empty
            ' string.
            If Not tl.IsNameNull Then
                Dim ld As String
                Try
                    ld = tl.Description
                Catch ex As Exception
                    ld = ""
                End Try
                ' Descriptions are cut to 255 characters, e.g. a 300-character description keeps
                ' its first 255.
                If ld.Length > 255 Then
                    ld = ld.Substring(0, 255)
                End If
                DsDeviceData.CheckedOutLines.AddCheckedOutLinesRow(TxnID, tl.Name, tl.Site, tl.LineQty, tl.PrevQty, ld, tl.Unit, tl.Conversion, tl.SiteName, tl.Bin, tl.BinName)
            End If
        Next

        ' Both adapters write over a single open connection, and Finally closes it even when an
        ' update throws; in that case AcceptChanges is not reached and the exception goes on to
        ' SendTxn's handler.
        With DsDeviceData
            If .HasChanges Then
                Globals.DbConn.Open()
                Try
                    Me.DACheckedOut.Update(.CheckedOut)

                    Me.DACheckedOutLines.Update(.CheckedOutLines)
                Finally
                    Globals.DbConn.Close()
                End Try
            End If
            .AcceptChanges()
        End With
    End Sub

    ''' <summary>
    ''' The progress maximum is the selected count plus one, the extra step being the sites and
    ''' settings send; the refresh timer is off while this runs and is restored from the S3Refresh
    ''' setting.
    ''' </summary>
    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click, LVTxns.ItemActivate
        TimerS3Refresh.Enabled = False
        PBar.Value = 0
        PBar.Maximum = LVTxns.SelectedItems.Count + 1
        Busy = True
        For Each lvi As ListViewItem In LVTxns.SelectedItems
            SendTxn(lvi)
            PBar.Value += 1
        Next

        'update sites and settings
        Try
            SendSitesAndSettings()


            PBar.Value += 1
        Finally
            Busy = False
            TimerS3Refresh.Enabled = My.Settings.S3Refresh
        End Try
    End Sub

    Private Sub SendTxn(ByVal lvi As ListViewItem)
        Dim Txname As String
        Dim hasnounfilled As Boolean = True
        ' The file name is Pattern with "*" replaced by TxnID, an underscore and the reference
        ' with asterisks trimmed; if Pattern were "*.txt", TxnID "A1" and reference "*1001*", the
        ' result is "A1_1001.txt".
        Txname = Pattern.Replace("*", lvi.SubItems(0).Text & "_" & lvi.SubItems(1).Text.Trim(New Char() {"*"c}))
        Try
            Dim toex As New StringBuilder
            ' Header fields in order are HD, TxnID, RefN, Name, DDate, "Open", LIMode, ScnPat, so
            ' "Open" lands at split index 5, the field GetTxn reads back as the returned status.
            toex.Append("HD")
            toex.Append(vbTab)

            ' If no transaction has this TxnID, indexing throws and the outer Catch ends the send
            ' and reports the error.
            With DirectCast(qbd.Transaction.Select("TxnID = '" & lvi.SubItems(0).Text & "'")(0), QBData.TransactionRow)
                toex.Append(.TxnID)
                toex.Append(vbTab)
                toex.Append(.RefN)
                toex.Append(vbTab)
                If Not .IsNameNull Then
                    toex.Append(.Name)
                End If
                toex.Append(vbTab)
                If Not .IsDDateNull Then
                    toex.Append(.DDate)
                End If
                toex.Append(vbTab)
                toex.Append("Open")
                toex.Append(vbTab)
                toex.Append(Me.base.LIMode)
                toex.Append(vbTab)
                toex.Append(ScnPat)
                toex.Append(vbNewLine)
            End With

            Dim l As QBData.TxnLineRow
            ' Lines must be open, have RemQty above zero and not be Complete; hasnounfilled is
            ' cleared by any such line, even one the site filter then skips, so a transaction
            ' whose lines are all filtered is still sent with only its header.
            For Each r As DataRow In qbd.TxnLine.Select("TxnID = '" & lvi.SubItems(0).Text & "' And IsClosed = 0 And RemQty > 0 And Status <> " & QBData.TxnStatus.Complete)
                l = r
                hasnounfilled = False
                ' Lines whose site appears in the SiteFilter setting are left out of the file.
                If Not Me.TestIsSiteFilter(l) Then
                    ' Detail fields in order are DT, Name, Barcode, Description, Location, RemQty,
                    ' 0, HasSerial, HasLot, Unit, Site, Conversion, RemQty, Bin; a null field
                    ' still gets its tab so later columns keep their positions.
                    toex.Append("DT")
                    toex.Append(vbTab)

                    If Not l.IsNameNull Then
                        toex.Append(l.Name)
                    End If
                    toex.Append(vbTab)

                    If Not l.IsBarcodeNull Then
                        toex.Append(l.Barcode)
                    End If
                    toex.Append(vbTab)

                    If Not l.IsDescriptionNull Then
                        ' Carriage returns, line feeds and tabs become spaces so a description
                        ' cannot break the line or field layout, then it is capped at 160
                        ' characters.
                        toex.Append(Strings.Left(l.Description.Replace(ControlChars.Cr, " ").Replace(ControlChars.Lf, " ").Replace(ControlChars.Tab, " "), 160))
                    End If
                    toex.Append(vbTab)

                    'append location
                    If Not l.IsLocationNull Then
                        toex.Append(l.Location)
                    End If
                    toex.Append(vbTab)

                    ' CInt rounds, so a remaining quantity of 2.6 is written as 3, while 0.4
                    ' passes the query filter but rounds to 0 and is written as 0.
                    If Not l.IsRemQtyNull AndAlso CInt(l.RemQty) > 0 Then
                        toex.Append(CInt(l.RemQty))
                    Else
                        toex.Append(0)
                    End If
                    toex.Append(vbTab)

                    toex.Append(0)
                    toex.Append(vbTab)

                    If Not l.IsHasSerialNull Then
                        toex.Append(l.HasSerial)
                    Else
                        toex.Append(False)
                    End If
                    toex.Append(vbTab)

                    If Not l.IsHasLotNull Then
                        toex.Append(l.HasLot)
                    Else
                        toex.Append(False)
                    End If
                    toex.Append(vbTab)

                    ' Missing unit and conversion default to "ea" and 1.
                    If Not l.IsUnitNull Then
                        toex.Append(l.Unit)
                    Else
                        toex.Append("ea")
                    End If
                    toex.Append(vbTab)

                    Try
                        toex.Append(l.Site)
                    Catch ex As Exception
                    End Try
                    toex.Append(vbTab)

                    If Not l.IsConversionNull Then
                        toex.Append(l.Conversion)
                    Else
                        toex.Append(1)
                    End If
                    toex.Append(vbTab)

                    If Not l.IsRemQtyNull AndAlso CInt(l.RemQty) > 0 Then
                        toex.Append(CInt(l.RemQty))
                    Else
                        toex.Append(0)
                    End If
                    toex.Append(vbTab)

                    Try
                        toex.Append(l.Bin)
                    Catch ex As Exception
                    End Try
                    toex.Append(vbNewLine)

                End If
            Next
            ' With no unfilled lines nothing is exported or checked out.
            If hasnounfilled Then
                MsgBox("Cannot Transfer Transaction With No Unfilled Lines", MsgBoxStyle.Critical, "Error")
                Return
            End If
            ' The file goes to the device before CheckOutTxn runs, so a failure during checkout is
            ' reported after the file has already been handed over.
            m_curdevice.ExportFile(Txname, toex.ToString)
            CheckOutTxn(lvi.SubItems(0).Text)
        Catch ex As Exception
            Globals.LogError(ex, False)
            MsgBox("Export Failed:" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the SiteFilter setting contains the line's site; any exception, such as
    ''' reading a null Site, yields False, so that line is sent.
    ''' </summary>
    Private Function TestIsSiteFilter(ByVal row As QBData.TxnLineRow) As Boolean
        Try
            Return My.Settings.SiteFilter.Contains(row.Site)
        Catch ex As Exception
        End Try
        Return False
    End Function

    Private Sub SendSitesAndSettings()
        ' Runs only when the current settings or site list differ from the values last sent.
        If My.Settings.LastS3Settings <> m_settings OrElse My.Settings.LastS3Sites <> m_sitelist Then

            ' The document takes the counter's value before it is incremented; the counter wraps
            ' to 1 at Long.MaxValue and is saved immediately, so the next send uses a new number
            ' even if this one fails.
            Dim fxd As New FileXmlDocument(My.Settings.S3UpdateVer)
            'this way each time the documents sent they have a different version number
            If My.Settings.S3UpdateVer = Long.MaxValue Then
                My.Settings.S3UpdateVer = 1
            Else
                My.Settings.S3UpdateVer += 1
            End If
            My.Settings.Save()
            fxd.AddFile("SITES.txt", m_sitelist)
            fxd.AddFile("SETTINGS.txt", m_settings)

            m_s3.AddFile(LocalS3Service.PathCombine(m_s3.Root, "officedata.xml"), fxd.ToDocument())
            ' The last-sent values are stored only after AddFile returns, so if it throws, the
            ' next call sends again.
            My.Settings.LastS3Settings = m_settings
            My.Settings.LastS3Sites = m_sitelist
        End If
    End Sub

    ''' <summary>
    ''' Imports each selected transaction in turn, then refreshes the lists through BtRefresh_Click.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click, LVTxnsOut.ItemActivate
        Dim lvi As ListViewItem
        TimerS3Refresh.Enabled = False
        PBar.Value = 0
        PBar.Maximum = LVTxnsOut.SelectedItems.Count
        Busy = True
        For Each lvi In LVTxnsOut.SelectedItems
            GetTxn(lvi)
            PBar.Value += 1
        Next
        BtRefresh_Click(Nothing, Nothing)
        Busy = False
        TimerS3Refresh.Enabled = My.Settings.S3Refresh
    End Sub

    Private Sub GetTxn(ByVal lvi As ListViewItem, Optional ByVal dev As CloudDevice = Nothing)
        If dev Is Nothing Then
            dev = m_curdevice
        End If
        Dim Tname As String


        Tname = Pattern.Replace("*", lvi.SubItems(0).Text & "_" & lvi.SubItems(1).Text.Trim(New Char() {"*"c}))
        ' The status comes from the third list column, compared in lower case.
        Dim stat As String = lvi.SubItems(2).Text.ToLower
        If stat = "unknown" Then
            MsgBox("Import Failed:" & ControlChars.CrLf & "Status unknown.", MsgBoxStyle.Critical, "Error")
        ElseIf stat = "in process" OrElse stat = "pending" Then
            If MsgBox("The selected transaction is still on the remote device. If you check it in now you will not be able get the changes when the remote device sends it back. Do you wish to check it in anyway?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                dev.DeleteOutFile(Tname)
                CheckInTxn(lvi.SubItems(0).Text)
            End If
        Else
            Dim FStat As String
            If dev.InfileExists(Tname) Then
                Dim destpathfile As String = Globals.AppPath & "\Imports\" & Tname
                ' AndAlso means the device file is deleted only after it was copied to the Imports
                ' folder.
                If dev.GetInFile(Tname, destpathfile) AndAlso dev.DeleteInFile(Tname) Then
                    Try
                        ' Reads split index 5 of the first line, the status field SendTxn writes
                        ' in the header; an empty file or a line with fewer fields throws and
                        ' becomes "unknown".
                        FStat = System.IO.File.ReadAllLines(destpathfile)(0).Split(New Char() {ControlChars.Tab})(5).ToLower
                    Catch ex As Exception
                        FStat = "unknown"
                    End Try
                    Select Case FStat
                        Case "unknown"
                            Try
                                File.Delete(destpathfile)
                            Catch ex As Exception
                            End Try
                            MsgBox("Import Failed:" & ControlChars.CrLf & "Status unknown.", MsgBoxStyle.Critical, "Error")
                        ' "open" means the status field still holds the value it was sent with, so
                        ' the transaction is checked in and the local copy removed.
                        Case "open"
                            CheckInTxn(lvi.SubItems(0).Text)
                            Try
                                File.Delete(destpathfile)
                            Catch ex As Exception
                            End Try
                        ' Any other status is recorded; if recording throws, the error is logged
                        ' and the file is handed back to the device through PutOutFile before the
                        ' local copy is deleted. On success the local copy stays.
                        Case Else
                            Try
                                ReportAndRecordScans(lvi, destpathfile)
                            Catch myex As Exception
                                Globals.LogError(myex, False)
                                MsgBox("Import Failed Could Not Be Recorded Correctly:" & ControlChars.CrLf & myex.Message, MsgBoxStyle.Critical, "Error")
                                dev.PutOutFile(Tname, destpathfile)
                                Try
                                    File.Delete(destpathfile)
                                Catch ex As Exception
                                End Try
                            End Try
                    End Select

                Else
                    MsgBox("Import Failed:" & ControlChars.CrLf & "Could not move Transaction.", MsgBoxStyle.Critical, "Error")
                End If
            Else
                MsgBox("Import Failed:" & ControlChars.CrLf & "Transaction not found.", MsgBoxStyle.Critical, "Error")
            End If

        End If
        ' Sleeps briefly after each transaction.
        System.Threading.Thread.Sleep(10)
    End Sub

    ''' <summary>
    ''' Records the returned scans, optionally prints a packing slip, writes changed tables to the
    ''' database and checks the transaction in last, so CheckInTxn is reached only if every earlier
    ''' step finishes; an exception goes back to GetTxn's handler.
    ''' </summary>
    Private Sub ReportAndRecordScans(ByVal lvi As ListViewItem, ByVal file As String)

        Dim tbl As QBData.TxnLineDataTable = RecordScans(lvi.SubItems(0).Text, file, My.Settings.UpdateOn)
        If base.HasPackingSlip Then
            base.Show()
            base.Text = "Preparing Report"
            Dim pac As CrystalDecisions.CrystalReports.Engine.ReportDocument = base.GetReport(qbd, "Packing Slip")
            ' With AutoPack the packing slip is shown in a print dialog; otherwise the report is
            ' prepared and disposed without being shown.
            If My.Settings.AutoPack Then
                Dim frm As FrmPrint
                Cursor.Current = Cursors.WaitCursor
                frm = New FrmPrint(pac)
                base.Hide()
                Cursor.Current = Cursors.Default
                frm.ShowDialog(Me)
                frm.Dispose()
            Else
                base.Hide()
            End If
            pac.Dispose()
        End If
        base.ClearPackSlip(qbd)
        Me.base.SaveScanData(lvi.SubItems(0).Text, tbl, qbd)

        If My.Settings.UpdateOn AndAlso My.Settings.AutoUpdate Then
            base.ReportUpdate(qbd)
        End If

        ' The connection is opened only when at least one of the four tables has changes.
        If qbd.Update.GetChanges Is Nothing AndAlso qbd.UpdateLI.GetChanges Is Nothing AndAlso qbd.LineDetailData.GetChanges Is Nothing AndAlso qbd.ItemList.GetChanges Is Nothing Then
            'nothing to handle
        Else
            Globals.DbConn.Open()
            Try
                If qbd.ItemList.GetChanges IsNot Nothing Then
                    qbd.ItemList.UpdateTxnItems()
                    Me.DAItemList.Update(qbd.ItemList)
                End If
                ' UpdateLI.ClearUp runs after Update is saved and before the UpdateLI change
                ' check, so that check sees whatever ClearUp left.
                If qbd.Update.GetChanges IsNot Nothing Then
                    Me.DAUpdates.Update(qbd.Update)
                    qbd.UpdateLI.ClearUp()
                End If
                If qbd.UpdateLI.GetChanges IsNot Nothing Then
                    Me.DAUpdateLI.Update(qbd.UpdateLI)
                End If
                If qbd.LineDetailData.GetChanges IsNot Nothing Then
                    Me.DALIDetail.Update(qbd.LineDetailData)
                End If
            Finally
                Globals.DbConn.Close()
            End Try
        End If

        ' Accepting changes after the save keeps the same rows from being written again by a later
        ' import.
        qbd.AcceptChanges()

        CheckInTxn(lvi.SubItems(0).Text)

    End Sub
End Class
