' Moves transactions between the local QBData dataset and the current remote device in both
' directions. Export turns each selected transaction into a tab-delimited file with one HD header
' line and DT lines for its open lines. It then sends the sites and settings files, and records
' the transaction as checked out in DsDeviceData and the database. Import reads each selected
' checked-out item's status text and then either deletes the pending device file and checks the
' transaction in, or pulls the returned file into the Imports folder. A pulled file's scans are
' recorded, an optional packing slip is printed, pending updates are saved, and the transaction is
' checked in. All paths share qbd, DsDeviceData, m_curdevice, base, the database connection, PBar
' and Busy.
Imports System.Data.OleDb
Imports Verification.clsUtil
Imports System.IO
Imports System.Text
Imports System.Threading
Imports SmartScanApplicationUpdater
Imports Rendato
Imports System.Drawing.Color
Imports System.Environment
Imports System.Runtime.InteropServices


Partial Public Class FrmRemote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the local checkout record: header fields go into a CheckedOut row tagged with the
    ''' current device serial, the transaction is marked CheckedOut, its qualifying lines go into
    ''' CheckedOutLines, and both tables are written to the database in one connection.
    ''' </summary>
    Private Sub CheckOutTxn(ByVal TxnID As String)
        Dim CheckedOutRow As DeviceData.CheckedOutRow
        Dim TxnRow As QBData.TransactionRow = Nothing
        CheckedOutRow = Nothing
        ' Select returns an empty array when no row matches, so (0) throws. The exception is
        ' swallowed and TxnRow stays Nothing, which skips the header block, but the line loop
        ' below still runs.
        Try
            TxnRow = qbd.Transaction.Select("TxnID = '" & TxnID & "'")(0)
        Catch ex As Exception
        End Try
        If Not TxnRow Is Nothing Then
            CheckedOutRow = DsDeviceData.CheckedOut.NewCheckedOutRow
            CheckedOutRow.TxnID = TxnID
            CheckedOutRow.RefN = TxnRow.RefN
            CheckedOutRow.DeviceID = m_curdevice.Serial
            ' Each optional column is copied in its own Try because a typed-dataset getter throws
            ' on a null value. A null field is then left unset on the new row without stopping the
            ' remaining copies.
            Try
                CheckedOutRow.Entity = TxnRow.Name
            Catch ex As Exception
            End Try
            CheckedOutRow.OldStatus = TxnRow.Status
            ' _Class is handled with a null test instead, so a missing class is stored as an empty
            ' string rather than left unset.
            If TxnRow.Is_ClassNull Then
                CheckedOutRow._Class = ""
            Else
                CheckedOutRow._Class = TxnRow._Class
            End If
            Try
                CheckedOutRow.Addr1City = TxnRow.Addr1City
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1Line1 = TxnRow.Addr1Line1
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1Line2 = TxnRow.Addr1Line2
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1Line3 = TxnRow.Addr1Line3
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1Line4 = TxnRow.Addr1Line4
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1Zip = TxnRow.Addr1Zip
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr1State = TxnRow.Addr1State
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2City = TxnRow.Addr2City
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2Line1 = TxnRow.Addr2Line1
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2Line2 = TxnRow.Addr2Line2
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2Line3 = TxnRow.Addr2Line3
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2Line4 = TxnRow.Addr2Line4
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2Zip = TxnRow.Addr2Zip
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Addr2State = TxnRow.Addr2State
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.DueDate = TxnRow.DueDate
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.DDate = TxnRow.DDate
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.ShipMethod = TxnRow.ShipMethod
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.Msg = TxnRow.Msg
            Catch ex As Exception
            End Try
            Try
                CheckedOutRow.PON = TxnRow.PON
            Catch ex As Exception
            End Try
            DsDeviceData.CheckedOut.AddCheckedOutRow(CheckedOutRow)
            base.CheckOutTxn(CheckedOutRow)
            TxnRow.Status = QBData.TxnStatus.CheckedOut
            ' AcceptChanges marks every row in qbd unchanged, including the checked-out status and any
            ' other pending edits. Nothing here writes them to the database.
            qbd.AcceptChanges()
        End If
        Dim TxnLineRow As QBData.TxnLineRow
        Dim Description As String
        ' Only lines that are not closed, whose status is not 6 and that have a Name become
        ' CheckedOutLines rows. Unnamed lines are skipped silently.
        For Each dr As DataRow In qbd.TxnLine.Select("TxnID = '" & TxnID & "' And IsClosed = 0 And Status <> 6")
            TxnLineRow = dr
            If Not TxnLineRow.IsNameNull Then
                Try
                    Description = TxnLineRow.Description
                Catch ex As Exception
                    Description = ""
                End Try
                ' Descriptions are cut to at most 255 characters before the row is added. A
                ' 300-character description keeps its first 255 characters.
                If Description.Length > 255 Then
                    Description = Description.Substring(0, 255)
                End If
                DsDeviceData.CheckedOutLines.AddCheckedOutLinesRow(TxnID, TxnLineRow.Name, TxnLineRow.Site, TxnLineRow.LineQty, TxnLineRow.PrevQty, _
                                              Description, TxnLineRow.Unit, TxnLineRow.Conversion, TxnLineRow.SiteName, _
                                              TxnLineRow.Bin, TxnLineRow.BinName)
            End If
        Next
        ' The database write happens only when something is pending. CheckedOut is saved before
        ' CheckedOutLines, and the connection is closed in Finally even if an Update throws. In
        ' that case the exception propagates and AcceptChanges is not reached.
        With DsDeviceData
            If .HasChanges Then
                Globals.DbConn.Open()
                Try
                    DACheckedOut.Update(.CheckedOut)
                    DACheckedOutLines.Update(.CheckedOutLines)
                Finally
                    Globals.DbConn.Close()
                End Try
            End If
            .AcceptChanges()
        End With
    End Sub

    ''' <summary>
    ''' Runs for both the button and activation of a list item. The maximum is the selection count
    ''' plus two for the sites and settings steps: three selected transactions give a maximum of 5,
    ''' reached by five increments. SendTxn handles its own errors, so one failed transaction does
    ''' not stop the rest.
    ''' </summary>
    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click, LVTxns.ItemActivate
        PBar.Value = 0
        PBar.Maximum = LVTxns.SelectedItems.Count + 2
        Busy = True
        For Each lvi As ListViewItem In LVTxns.SelectedItems
            SendTxn(lvi)
            PBar.Value += 1
        Next
        SendSites()
        PBar.Value += 1
        SendSettings()
        PBar.Value += 1
        Busy = False
    End Sub

    ''' <summary>
    ''' The file name is Pattern with "*" replaced by the TxnID, an underscore and the second column
    ''' with asterisks trimmed. For example, "*.txt" with TxnID "A1" and "*123*" becomes
    ''' "A1_123.txt".
    ''' </summary>
    Private Sub SendTxn(ByVal lvi As ListViewItem)
        Dim filename As String
        Dim TxnEmpty As Boolean = True
        filename = Pattern.Replace("*", lvi.SubItems.Item(0).Text & "_" & lvi.SubItems.Item(1).Text.Trim("*"c))
        Try
            Dim sb As New StringBuilder
            ' Header fields are HD, TxnID, RefN, Name, DDate, the literal "Open", LIMode as a
            ' byte, and ScnPat. Null Name or DDate leaves an empty field, but the tab is still
            ' written so every column keeps its position.
            sb.Append("HD")
            sb.Append(ControlChars.Tab)
            Dim TxnRow As QBData.TransactionRow
            TxnRow = qbd.Transaction.Select("TxnID = '" & lvi.SubItems.Item(0).Text & "'")(0)
            sb.Append(TxnRow.TxnID)
            sb.Append(ControlChars.Tab)
            sb.Append(TxnRow.RefN)
            sb.Append(ControlChars.Tab)
            If (Not TxnRow.IsNameNull) Then
                sb.Append(TxnRow.Name)
            End If
            sb.Append(ControlChars.Tab)
            If Not TxnRow.IsDDateNull Then
                sb.Append(TxnRow.DDate)
            End If
            sb.Append(ControlChars.Tab)
            sb.Append("Open")
            sb.Append(ControlChars.Tab)
            sb.Append(CByte(base.LIMode))
            sb.Append(ControlChars.Tab)
            sb.Append(ScnPat)
            sb.Append(ControlChars.CrLf)
            Dim TxnLineRow As QBData.TxnLineRow
            ' Only open lines with RemQty above zero and a status other than Complete are sent.
            For Each dr As DataRow In qbd.TxnLine.Select("TxnID = '" & lvi.SubItems.Item(0).Text & "' And IsClosed = 0 And RemQty > 0 And Status <> " & QBData.TxnStatus.Complete)
                TxnLineRow = dr
                ' TxnEmpty is cleared for every matching line, including lines removed by the site
                ' filter. A transaction whose lines are all filtered out is therefore still
                ' exported as a header-only file.
                TxnEmpty = False
                ' DT fields in order are Name, Barcode, Description, Location, RemQty, a fixed
                ' "0", HasSerial, HasLot, Unit, Site, Conversion, RemQty again, and Bin.
                If Not TestIsSiteFilter(TxnLineRow) Then
                    sb.Append("DT")
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsNameNull Then
                        sb.Append(TxnLineRow.Name)
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsBarcodeNull Then
                        sb.Append(TxnLineRow.Barcode)
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsDescriptionNull Then
                        ' CR, LF and tab are replaced with spaces so a description cannot split
                        ' the line or shift fields, and the text is then cut to 160 characters.
                        sb.Append(Strings.Left(TxnLineRow.Description.Replace(ControlChars.Cr, " ").Replace(ControlChars.Lf, " ").Replace(ControlChars.Tab, " "), 160))
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsLocationNull Then
                        sb.Append(TxnLineRow.Location)
                    End If
                    sb.Append(ControlChars.Tab)
                    ' CInt rounds to the nearest whole number, with halves going to the even
                    ' value. A RemQty of 0.4 passes the query filter but rounds to 0, so "0" is
                    ' written, while 2.5 becomes 2 and 3.5 becomes 4.
                    If Not TxnLineRow.IsRemQtyNull AndAlso CInt(TxnLineRow.RemQty) > 0 Then
                        sb.Append(CInt(TxnLineRow.RemQty))
                    Else
                        sb.Append("0")
                    End If
                    sb.Append(ControlChars.Tab)
                    sb.Append("0")
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsHasSerialNull Then
                        sb.Append(TxnLineRow.HasSerial)
                    Else
                        ' Null defaults are False for HasSerial and HasLot, "ea" for Unit and "1"
                        ' for Conversion. Site and Bin are left empty through the swallowed getter
                        ' exception.
                        sb.Append(False)
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsHasLotNull Then
                        sb.Append(TxnLineRow.HasLot)
                    Else
                        sb.Append(False)
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsUnitNull Then
                        sb.Append(TxnLineRow.Unit)
                    Else
                        sb.Append("ea")
                    End If
                    sb.Append(ControlChars.Tab)
                    Try
                        sb.Append(TxnLineRow.Site)
                    Catch ex As Exception
                    End Try
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsConversionNull Then
                        sb.Append(TxnLineRow.Conversion)
                    Else
                        sb.Append("1")
                    End If
                    sb.Append(ControlChars.Tab)
                    If Not TxnLineRow.IsRemQtyNull AndAlso CInt(TxnLineRow.RemQty) > 0 Then
                        sb.Append(CInt(TxnLineRow.RemQty))
                    Else
                        sb.Append("0")
                    End If
                    sb.Append(ControlChars.Tab)
                    Try
                        sb.Append(TxnLineRow.Bin)
                    Catch ex As Exception
                    End Try
                    sb.Append(ControlChars.CrLf)
                End If
            Next
            ' Set only when the query matched no line at all. The message is shown and the method
            ' returns before any file is written or any checkout is recorded.
            If TxnEmpty Then
                MsgBox("Cannot Transfer Transaction With No Unfilled Lines", MsgBoxStyle.Critical, "Error")
                Exit Sub
            Else
                ' The file is exported before the checkout is recorded. If ExportFile throws, the
                ' outer Catch reports it and the transaction stays unchecked-out.
                m_curdevice.ExportFile(filename, sb.ToString)
                CheckOutTxn(lvi.SubItems.Item(0).Text)
            End If
        Catch ex As Exception
            ' Any failure while building, exporting or checking out is logged and shown, and
            ' control returns to the export loop for the next item.
            LogError(ex, False)
            MsgBox("Export Failed:" & ControlChars.NewLine & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the line's Site appears in the SiteFilter setting, which keeps that line
    ''' out of the DT output. Any exception, such as reading a null Site, yields False, so the line
    ''' is sent.
    ''' </summary>
    Private Function TestIsSiteFilter(ByVal row As QBData.TxnLineRow) As Boolean
        Try
            Return My.Settings.SiteFilter.Contains(row.Site)
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Called once after every export batch with cached m_sitelist content under a fixed name,
    ''' whether or not the individual transactions succeeded.
    ''' </summary>
    Private Sub SendSites()
        m_curdevice.ExportFile("SITES.txt", m_sitelist)
    End Sub

    ''' <summary>
    ''' Like SendSites, this sends the cached m_settings content under a fixed name on every export.
    ''' </summary>
    Private Sub SendSettings()
        m_curdevice.ExportFile("SETTINGS.txt", m_settings)
    End Sub

    ''' <summary>
    ''' One progress step per selected checked-out item. GetTxn reports its own failures, so the
    ''' loop always reaches every item.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click, LVTxnsOut.ItemActivate
        PBar.Value = 0
        PBar.Maximum = LVTxnsOut.SelectedItems.Count
        Busy = True
        For Each lvi As ListViewItem In LVTxnsOut.SelectedItems
            GetTxn(lvi)
            PBar.Value += 1
        Next
        Busy = False
    End Sub

    ''' <summary>
    ''' Chooses its action from the third column's status text, compared in lower case. The file
    ''' name is built the same way as in SendTxn, so it matches the exported file.
    ''' </summary>
    Private Sub GetTxn(ByVal lvi As ListViewItem)
        Dim filename As String
        filename = Pattern.Replace("*", lvi.SubItems.Item(0).Text & "_" & _
                             lvi.SubItems.Item(1).Text.Trim("*"c))
        Select Case lvi.SubItems.Item(2).Text.ToLower
            Case "to be loaded"
                ' The transaction is checked in only after DeleteExFile reports success. On
                ' failure it stays checked out and a message is shown.
                If (m_curdevice.DeleteExFile(filename)) Then
                    CheckInTxn(lvi.SubItems.Item(0).Text)
                Else
                    MsgBox("Import Failed:" & ControlChars.NewLine & "Could not remove from to export files.", MsgBoxStyle.Critical, "Error")
                End If
            Case "open"
                ' Here the file is removed with DeleteInFile and the transaction is checked in
                ' without recording any scans from it.
                If Not m_curdevice.DeleteInFile(filename) Then
                    MsgBox("Import Failed:" & ControlChars.NewLine & "Could not remove from to import files.", MsgBoxStyle.Critical, "Error")
                Else
                    CheckInTxn(lvi.SubItems.Item(0).Text)
                End If
            Case "unknown"
                MsgBox("Import Failed:" & ControlChars.NewLine & "Status unknown.", MsgBoxStyle.Critical, "Error")
            Case "in process"
                ' Default button is No, so pressing Enter leaves the transaction checked out.
                If MsgBox("The selected transaction is still on the remote device. If you check it in now you will not be able get the changes when the remote device sends it back. Do you wish to check it in anyway?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CheckInTxn(lvi.SubItems.Item(0).Text)
                End If
            Case Else
                ' Any other status is treated as a returned file. It is copied to AppPath\Imports,
                ' then deleted from the device and recorded.
                If m_curdevice.InfileExists(filename) Then
                    Dim destpathfile As String
                    destpathfile = AppPath & "\Imports\" & filename
                    ' AndAlso means the device copy is deleted only after a successful copy. If
                    ' the copy succeeds but the delete fails, the message is shown while the local
                    ' copy stays in Imports.
                    If m_curdevice.GetInFile(filename, destpathfile) AndAlso m_curdevice.DeleteInFile(filename) Then
                        Try
                            ReportAndRecordScans(lvi, destpathfile)
                        Catch ex As Exception
                            LogError(ex, False)
                            MsgBox("Import Failed Could Not Be Recorded Correctly:" & ControlChars.NewLine & ex.Message, MsgBoxStyle.Critical, "Error")
                            ' ReportAndRecordScans throws before its final CheckInTxn, so the
                            ' transaction stays checked out. PutOutFile is then called with the
                            ' saved local copy.
                            m_curdevice.PutOutFile(filename, destpathfile)
                        End Try
                    Else
                        MsgBox("Import Failed:" & ControlChars.NewLine & "Could not move Transaction.", MsgBoxStyle.Critical, "Error")
                    End If
                Else
                    MsgBox("Import Failed:" & ControlChars.NewLine & "Transaction not found.", MsgBoxStyle.Critical, "Error")
                End If
        End Select
        Thread.Sleep(10)
    End Sub

    ''' <summary>
    ''' Parses the returned file through RecordScans and optionally shows a packing slip. It then
    ''' clears the slip data, saves the scans and optionally reports updates, before writing pending
    ''' qbd tables and checking the transaction in.
    ''' </summary>
    Private Sub ReportAndRecordScans(ByVal lvi As ListViewItem, ByVal file As String)
        Dim datatable As QBData.TxnLineDataTable
        datatable = RecordScans(lvi.SubItems.Item(0).Text, file, My.Settings.UpdateOn)
        ' The base form is shown with "Preparing Report" while the report is built and hidden
        ' before any print dialog opens. The report is disposed on both paths.
        If base.HasPackingSlip Then
            base.Show()
            base.Text = "Preparing Report"
            Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument
            report = base.GetReport(qbd, "Packing Slip")
            If (My.Settings.AutoPack) Then
                Dim PrintForm As FrmPrint
                Cursor.Current = Cursors.WaitCursor
                PrintForm = New FrmPrint(report)
                base.Hide()
                Cursor.Current = Cursors.Default
                PrintForm.ShowDialog(Me)
                PrintForm.Dispose()
            Else
                base.Hide()
            End If
            report.Dispose()
        End If
        base.ClearPackSlip(qbd)
        base.SaveScanData(lvi.SubItems.Item(0).Text, datatable, qbd)
        If My.Settings.UpdateOn AndAlso My.Settings.AutoUpdate Then base.ReportUpdate(qbd)
        ' The connection is opened only when at least one of the four tables has pending changes.
        If qbd.Update.GetChanges IsNot Nothing OrElse _
           qbd.UpdateLI.GetChanges IsNot Nothing OrElse _
           qbd.LineDetailData.GetChanges IsNot Nothing OrElse _
           qbd.ItemList.GetChanges IsNot Nothing Then
            DbConn.Open()
            Try
                ' ItemList is saved first after UpdateTxnItems. UpdateLI.ClearUp runs after the
                ' Update table is written and before UpdateLI's own change check, so the UpdateLI
                ' state after that call is what gets written.
                If qbd.ItemList.GetChanges IsNot Nothing Then
                    qbd.ItemList.UpdateTxnItems()
                    DAItemList.Update(qbd.ItemList)
                End If
                If qbd.Update.GetChanges IsNot Nothing Then
                    DAUpdates.Update(qbd.Update)
                    qbd.UpdateLI.ClearUp()
                End If
                If qbd.UpdateLI.GetChanges IsNot Nothing Then DAUpdateLI.Update(qbd.UpdateLI)
                If qbd.LineDetailData.GetChanges IsNot Nothing Then DALIDetail.Update(qbd.LineDetailData)
            Finally
                DbConn.Close()
            End Try
        End If
        ' Reached only when every write succeeded. An exception from an Update leaves the Finally
        ' block, skips AcceptChanges and CheckInTxn, and is handled by GetTxn.
        qbd.AcceptChanges()
        CheckInTxn(lvi.SubItems.Item(0).Text)
    End Sub
End Class
