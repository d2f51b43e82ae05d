' Keeps the desktop's record of transactions checked out to a handheld in step with the device,
' which it reaches through objRapi. CheckOutTxn copies a transaction's header and open lines into
' the CheckedOut and CheckedOutLines tables, and CheckInTxn removes them again. Both save through
' the data adapters, opening Globals.DbConn only around the Update calls. CheckHHTxnStatus
' compares the LVTxnsOut list with the import files and the status file on the device, and it can
' offer to check in transactions the device no longer holds. The install handlers push CAB files
' and watch each one until the device consumes it, while the toolbar filter buttons rebuild the
' row filter on DVTxns.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports Verification.StandardFunctions

Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every row's third column to "Unknown", then raises it from two sources: a pending
    ''' import file sets "To Be Loaded", and the status file sets whatever status the device
    ''' reports. If the status file is missing or cannot be copied, rows still "Unknown" become "In
    ''' Process" instead of being offered for check-in. BeginUpdate and EndUpdate hold back
    ''' repainting until all rows are settled.
    ''' </summary>
    Private Sub CheckHHTxnStatus()
        Dim i As Integer
        Dim CurFile As String
        Dim LStat As String
        Dim strStreamIn As StreamReader
        Dim strs() As String

        LVTxnsOut.BeginUpdate()

        ' The reset clears statuses left from the previous pass, so a transaction that has left
        ' the device shows up as "Unknown" below.
        For i = 0 To LVTxnsOut.Items.Count - 1
            LVTxnsOut.Items(i).SubItems(2).Text = "Unknown"
            System.Threading.Thread.Sleep(0)
        Next

        For Each CurFile In objRapi.GetFiles(MobilePath & "\Imports", Pattern)
            ' These two files are not transactions, so they are not matched against the list.
            If (GetFileName(CurFile).ToUpper <> "SITES.TXT") AndAlso _
               (GetFileName(CurFile).ToUpper <> "SETTINGS.TXT") Then
                Try
                    ' If FindTxn gives no usable index, the indexer throws and the file is treated
                    ' as invalid, so the user may delete it.
                    LVTxnsOut.Items(FindTxn(LVTxnsOut, GetTxnFromFileName(CurFile), 0)).SubItems(2).Text = "To Be Loaded"
                Catch ex As Exception
                    If MsgBox("The Following Import File Appears Invaild:" + vbCrLf + CurFile + _
                              vbCrLf + "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                        objRapi.DeleteFile(MobilePath + "\Imports\" + CurFile)
                    End If
                End Try
                System.Threading.Thread.Sleep(0)
            End If

        Next

        If objRapi.FileExists(MobilePath & "\Exports\LStat.txt") AndAlso _
           objRapi.CopyCEFileToPC(MobilePath & "\Exports\LStat.txt", Globals.AppPath + "\Temp\LStat.txt", True, False) Then

            strStreamIn = New StreamReader(Globals.AppPath + "\Temp\LStat.txt")
            LStat = strStreamIn.ReadToEnd
            ' The file holds tab-separated pairs of TxnID and status, for example
            ' "A1<tab>Open<tab>B2<tab>Done" splits into four items.
            strs = LStat.Split(New [Char]() {Chr(9)})
            strStreamIn.Close()

            ' The bound Length - 2 keeps i + 1 in range, and an unpaired trailing item is ignored:
            ' with 5 items, i takes 0 and 2 only.
            For i = 0 To strs.GetLength(0) - 2 Step 2
                Try
                    LVTxnsOut.Items(FindTxn(LVTxnsOut, strs(i), 0)).SubItems(2).Text = strs(i + 1)
                Catch ex As Exception
                    Try
                        ' A TxnID missing from the list is matched to its export file by turning
                        ' the pattern's "*" into "<TxnID>_*". When no file matches, (0) throws and
                        ' the inner Catch drops the prompt.
                        CurFile = objRapi.GetFiles(MobilePath & "\Exports\", Pattern.Replace("*", strs(i) + "_*"))(0)
                        If MsgBox("The Following Transaction Is Not Checked Out:" + vbCrLf + CurFile + _
                                  vbCrLf + "Would You Like To Remove It?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                            objRapi.DeleteFile(MobilePath + "\Exports\" + CurFile)
                        End If
                    Catch ex2 As Exception
                    End Try
                End Try
                System.Threading.Thread.Sleep(0)
            Next

            ' The loop runs from the end, so if a check-in removes list items, the items not yet
            ' visited keep their indexes.
            For i = LVTxnsOut.Items.Count - 1 To 0 Step -1
                Try
                    If LVTxnsOut.Items(i).SubItems(2).Text = "Unknown" Then
                        If MsgBox("The Following Transaction Is Not On The HandHeld:" + vbCrLf + LVTxnsOut.Items(i).SubItems(1).Text + _
                                  vbCrLf + "Would You Like To Check It In?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                            CheckInTxn(LVTxnsOut.Items(i).SubItems(0).Text)
                        End If
                    End If
                Catch ex As Exception
                    MsgBox("Check In Failed:" + vbCrLf + ex.Message, MsgBoxStyle.Critical, "Error")
                End Try
                System.Threading.Thread.Sleep(0)
            Next
        Else
            For i = 0 To LVTxnsOut.Items.Count - 1
                If LVTxnsOut.Items(i).SubItems(2).Text = "Unknown" Then
                    LVTxnsOut.Items(i).SubItems(2).Text = "In Process"
                End If
                System.Threading.Thread.Sleep(0)
            Next
        End If

        LVTxnsOut.EndUpdate()
        LVTxnsOut.Refresh()
    End Sub


    ''' <summary>
    ''' Drops the first character and returns the text before the first underscore, so "X123_4.txt"
    ''' gives "123". An empty or Nothing filename throws inside the Try and yields String.Empty.
    ''' </summary>
    Shared Function GetTxnFromFileName(ByVal filename As String) As String
        'Begin Mobile Verification
        Try
            Return filename.Substring(1).Split(New [Char]() {"_"c})(0)
        Catch ex As Exception
            Return String.Empty
        End Try
        'End Mobile Verification

    End Function

    ''' <summary>
    ''' Marks the desktop transaction checked in when it exists, then deletes its CheckedOut row and
    ''' its lines and saves both tables. If TxnID has no CheckedOut row, HStatus is Nothing and the
    ''' Delete call throws, which CheckHHTxnStatus reports as "Check In Failed".
    ''' </summary>
    Private Sub CheckInTxn(ByVal TxnID As String)
        Dim HStatus As DeviceData.CheckedOutRow
        Dim txn As QBData.TransactionRow
        Dim row As DataRow

        txn = Nothing
        HStatus = DsDeviceData.CheckedOut.FindByTxnID(TxnID)

        Try
            ' A Select with no match returns an empty array, so (0) throws and txn stays Nothing.
            txn = CType(qbd.Transaction.Select("TxnID = '" + TxnID + "'")(0), QBData.TransactionRow)
        Catch ex As Exception
        End Try

        If Not txn Is Nothing Then
            txn.Status = QBData.TxnStatus.CheckedIn
            base.SetTxnStatus(txn, qbd)
            ' AcceptChanges clears the pending change state on qbd after the status has been
            ' passed to base.SetTxnStatus.
            qbd.AcceptChanges()
        End If

        HStatus.Delete()
        base.CheckInTxn(TxnID)

        ' The line rows are deleted here but leave the dataset only at AcceptChanges, after the
        ' adapters have sent the deletes.
        For Each row In DsDeviceData.CheckedOutLines.Select("TxnID = '" + TxnID + "'")
            row.Delete()
        Next

        With DsDeviceData
            ' The connection is opened once for both adapters, and Finally closes it even when an
            ' Update throws. AcceptChanges runs only after both updates have succeeded.
            If .HasChanges Then
                Globals.DbConn.Open()
                Try
                    DACheckedOut.Update((.CheckedOut))
                    DACheckedOutLines.Update((.CheckedOutLines))
                Finally
                    Globals.DbConn.Close()
                End Try
            End If

            .AcceptChanges()
        End With
    End Sub

    ''' <summary>
    ''' Builds a CheckedOut row from the transaction header only when the transaction is found. It
    ''' still adds CheckedOutLines rows for the matching lines even when the header is not found.
    ''' The desktop status becomes CheckedOut, and the previous status is kept in OldStatus.
    ''' </summary>
    Private Sub CheckOutTxn(ByVal TxnID As String)
        Dim hhtxn As DeviceData.CheckedOutRow
        Dim txn As QBData.TransactionRow

        Dim lines() As DataRow
        Dim linerow As DataRow
        Dim line As QBData.TxnLineRow

        Dim Descr As String

        txn = Nothing
        hhtxn = Nothing
        Try
            txn = CType(qbd.Transaction.Select("TxnID = '" + TxnID + "'")(0), QBData.TransactionRow)
        Catch ex As Exception
        End Try

        If Not txn Is Nothing Then
            hhtxn = DsDeviceData.CheckedOut.NewCheckedOutRow
            hhtxn.TxnID = TxnID
            hhtxn.RefN = txn.RefN
            hhtxn.DeviceID = DeviceID

            ' Each optional field is copied inside its own Try, so a null source column leaves
            ' only that field unset and the rest are still copied.
            Try : hhtxn.Entity = txn.Name : Catch : End Try
            hhtxn.OldStatus = txn.Status
            If txn.Is_ClassNull Then
                hhtxn._Class = ""
            Else
                hhtxn._Class = txn._Class
            End If
            Try : hhtxn.Addr1City = txn.Addr1City : Catch : End Try
            Try : hhtxn.Addr1Line1 = txn.Addr1Line1 : Catch : End Try
            Try : hhtxn.Addr1Line2 = txn.Addr1Line2 : Catch : End Try
            Try : hhtxn.Addr1Line3 = txn.Addr1Line3 : Catch : End Try
            Try : hhtxn.Addr1Line4 = txn.Addr1Line4 : Catch : End Try
            Try : hhtxn.Addr1Zip = txn.Addr1Zip : Catch : End Try
            Try : hhtxn.Addr1State = txn.Addr1State : Catch : End Try

            Try : hhtxn.Addr2City = txn.Addr2City : Catch : End Try
            Try : hhtxn.Addr2Line1 = txn.Addr2Line1 : Catch : End Try
            Try : hhtxn.Addr2Line2 = txn.Addr2Line2 : Catch : End Try
            Try : hhtxn.Addr2Line3 = txn.Addr2Line3 : Catch : End Try
            Try : hhtxn.Addr2Line4 = txn.Addr2Line4 : Catch : End Try
            Try : hhtxn.Addr2Zip = txn.Addr2Zip : Catch : End Try
            Try : hhtxn.Addr2State = txn.Addr2State : Catch : End Try

            Try : hhtxn.DueDate = txn.DueDate : Catch : End Try
            Try : hhtxn.DDate = txn.DDate : Catch : End Try
            Try : hhtxn.ShipMethod = txn.ShipMethod : Catch : End Try
            Try : hhtxn.Msg = txn.Msg : Catch : End Try
            Try : hhtxn.PON = txn.PON : Catch : End Try

            DsDeviceData.CheckedOut.AddCheckedOutRow(hhtxn)
            base.CheckOutTxn(hhtxn)
            txn.Status = QBData.TxnStatus.CheckedOut
            qbd.AcceptChanges()
        End If

        ' Only lines of this transaction with IsClosed = 0 and a Status other than 6 are sent.
        lines = qbd.TxnLine.Select("TxnID = '" + TxnID + "' And IsClosed = 0 And Status <> 6")

        For Each linerow In lines
            line = CType(linerow, QBData.TxnLineRow)
            ' Lines with a null Name are skipped entirely.
            If Not line.IsNameNull Then
                Try
                    Descr = line.Description
                Catch ex As Exception
                    Descr = "" ' If description is NULL it thows an exception for no reason
                End Try
                ' A 300-character description keeps its first 255 characters.
                If Descr.Length > 255 Then Descr = Descr.Substring(0, 255) 'To Prevent From Throwing Exceptions

                DsDeviceData.CheckedOutLines.AddCheckedOutLinesRow( _
                    TxnID, line.Name, line.Site, line.LineQty, line.PrevQty, Descr, _
                     line.Unit, line.Conversion, line.SiteName, line.Bin, line.BinName)
            End If
        Next

        ' Same save sequence as CheckInTxn, which writes the parent CheckedOut table before
        ' CheckedOutLines.
        With DsDeviceData
            If .HasChanges Then
                Globals.DbConn.Open()
                Try
                    DACheckedOut.Update((.CheckedOut))
                    DACheckedOutLines.Update((.CheckedOutLines))
                Finally
                    Globals.DbConn.Close()
                End Try
            End If

            .AcceptChanges()
        End With

    End Sub

    ''' <summary>
    ''' With no connection, the device handle is closed and the Install and Run buttons lose any
    ''' highlight colour.
    ''' </summary>
    Public Sub RefreshDisplay()
        If objRapi.IsConnected Then
            CheckHHTxnStatus()
            TestIsLoaded()
        Else
            objRapi.Close()
            BtInstall.BackColor = System.Drawing.SystemColors.Control
            BtRun.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' frmNewName edits DsDeviceData directly, so after OK only DeviceList needs writing back, and
    ''' then DisplayDevice redraws.
    ''' </summary>
    Private Sub MuRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtName.Click
        Dim newform As frmNewName
        Dim SourceDevice As String

        SourceDevice = DeviceID

        newform = New frmNewName(SourceDevice, DsDeviceData, False)
        If newform.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Try
                With DsDeviceData
                    If .HasChanges Then
                        Globals.DbConn.Open()
                        Try
                            DADeviceList.Update((.DeviceList))
                        Finally
                            Globals.DbConn.Close()
                        End Try
                    End If
                    .AcceptChanges()
                End With
            Catch ex As Exception
                Throw ex
            End Try
            DisplayDevice()
        End If
        newform.Dispose()
        newform = Nothing
    End Sub

#Region "Console Commands"
    ''' <summary>
    ''' DisplayTimer is switched off so refresh polling does not run during the install. The
    ''' framework CAB goes first, then the device-specific CABs listed in DeviceInstalls, then
    ''' Mobile Verification, which is forced even if already present. Connect_Click runs at the end.
    ''' </summary>
    Private Sub MuInstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtInstall.Click
        Dim rows() As DeviceData.DeviceInstallsRow

        ActionTimer_Tick(sender, e)
        DisplayTimer.Enabled = False

        InstallCab("\Windows\GAC_System.Net.IrDA_v3_5_0_0_cneutral_1.dll", "NETCFv35.*.+.cab", ".Net Compact Framework 3.5")
        If m_CurDevice Is Nothing Then

            MsgBox("Unknown Device: No Scanner Support", MsgBoxStyle.Critical, "Transfers")

        Else

            ' An empty result means the device has no install entries, and the user is told there
            ' is no scanner support.
            rows = CType(DsDeviceData.DeviceInstalls.Select("ID = " & CurDevice.ID), DeviceData.DeviceInstallsRow())
            If rows.Length > 0 Then
                For Each drow As DeviceData.DeviceInstallsRow In rows
                    InstallCab(drow.Detect, drow.Cab, drow.Display)
                Next
            Else
                MsgBox(CurDevice.Name & ": No Scanner Support", MsgBoxStyle.Critical, "Transfers")
            End If

        End If

        InstallCab(MobileName, "M*V.CAB", "Installing Mobile Verification", True)

        Connect_Click(sender, e)


    End Sub

    ''' <summary>
    ''' Skips the install when the detect file already exists on the device, unless force is set.
    ''' Otherwise it copies the first matching CAB to the device root, starts wceload, and waits for
    ''' the CAB file to disappear or the connection to drop. It throws if the CAB is missing or the
    ''' connection is lost, which stops the caller's remaining installs.
    ''' </summary>
    Private Sub InstallCab(ByVal File As String, ByVal cab As String, ByVal disp As String, Optional ByVal force As Boolean = False)
        Dim files() As String
        Dim filename As String
        Dim msg As String
        Dim Pos As Integer
        Dim i As Integer
        Dim osVer As Integer

        If Not force AndAlso objRapi.FileExists(File) Then Exit Sub

        osVer = objRapi.GetCeOsVerMajor
        ' "+" in the pattern becomes "ArmV4" for OS major versions below 5, or below 6 on devices
        ' that both IsHHP checks accept. In every other case it becomes "ArmV4i", and the wceload
        ' options differ to match.
        If osVer < 5 OrElse (osVer < 6 AndAlso objRapi.IsHHP(True) AndAlso objRapi.IsHHP7600(True)) Then
            files = Directory.GetFiles(Globals.AppPath & "\Mobile", cab.Replace("+", "ArmV4"))
            msg = "/noaskdest /delete 2"
        Else
            files = Directory.GetFiles(Globals.AppPath & "\Mobile", cab.Replace("+", "ArmV4i"))
            msg = "/silent /delete 2"
        End If
        If files.Length = 0 Then
            MsgBox("Error: " & disp & " Install File Not Found")
            Throw New Exception(disp & " not found from " & cab)
        End If
        cab = files(0)

        If TxtAction.Text <> "" Then TxtAction.Text &= vbCrLf

        filename = "\" & GetFileName(cab)
        TxtAction.Text &= "Installing - " & disp & " . "
        ' The bar's maximum is the CAB size plus one, and progress is that maximum minus the bytes
        ' still on the device. For a 1000-byte CAB the maximum is 1001, and with 400 bytes left
        ' Pos is 601. A Pos above the maximum is clamped.
        PBar.Maximum = FileLen(cab) + 1
        objRapi.CopyPCFileToCE(cab, filename, True, True)
        PBar.Value = PBar.Maximum
        TxtAction.Text &= vbCrLf & "Follow Instructions on The Handheld . "
        objRapi.Shell("\Windows\wceload.exe", msg & " """ & filename & """")

        PBar.Value = 0
        Do
            Pos = PBar.Maximum - objRapi.FileLen(filename)
            If Pos > PBar.Maximum Then
                PBar.Value = PBar.Maximum
            Else
                PBar.Value = Pos
            End If
            ' DoEvents keeps the form responsive during the 200 ms polling.
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)

        Loop While objRapi.FileExists(filename) AndAlso objRapi.IsConnected
        PBar.Value = 0
        PBar.Maximum = 100
        ' After the file is gone, the bar runs 101 steps of 100 ms, about ten seconds, before the
        ' connection is checked.
        For i = PBar.Minimum To PBar.Maximum
            PBar.Value = i
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
        Next

        PBar.Value = PBar.Maximum
        System.Threading.Thread.Sleep(200)

        If Not (objRapi.IsConnected) Then
            TxtAction.Text &= "Lost Connection"
            Throw New Exception("Lost Connecttion")
        Else
            TxtAction.Text &= "Done"
            PBar.Value = 0
        End If

    End Sub

    Private Sub MuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtRefresh.Click
        ' The refresh runs only while DisplayTimer is enabled, so it is ignored during installs
        ' and exports.
        If DisplayTimer.Enabled Then DisplayTimer_Tick(sender, e)
    End Sub

    Private Sub MuRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtRun.Click
        objRapi.Shell(MobileName, MobileName)
        TestIsLoaded()
    End Sub

#End Region

    Private Sub MuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub TxtAction_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAction.TextChanged
        ' When the text changes off the UI thread, Action is marshalled through Invoke, and
        ' otherwise it is called directly.
        If Me.InvokeRequired Then
            Me.Invoke(New adel(AddressOf Action))
        Else
            Action()
        End If
    End Sub
    Private Sub TxtAction_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAction.GotFocus
        ' Passes focus on to Export, so the log box never keeps it.
        Export.Focus()
    End Sub

    Private Sub DVTxns_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVTxns.ListChanged
        ' Redraws are held back until IsLoaded is set.
        If IsLoaded Then DrawTxns()
    End Sub

    Private Sub DVHH_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVHH.ListChanged
        If IsLoaded Then DrawHHTxns()
    End Sub

    ''' <summary>
    ''' Toggling Checked raises CheckedChanged, which swaps the image and rebuilds the filter in
    ''' MuFilter_CheckChanged.
    ''' </summary>
    Private Sub MuFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOpen.Click, BtShort.Click, BtFilled.Click, BtOver.Click, BtClosed.Click
        Dim button As ToolStripButton

        If Not sender Is Nothing Then
            button = CType(sender, ToolStripButton)
            button.Checked = Not button.Checked
            button = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Each unchecked button excludes its status, and "Status &lt; CheckedOut" is always appended,
    ''' so checked-out transactions never show. For example, with only BtOpen unchecked and no other
    ''' filter, the result is "Status &lt;&gt; &lt;Open&gt; AND Status &lt; &lt;CheckedOut&gt;".
    ''' </summary>
    Private Sub MuFilter_CheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOpen.CheckedChanged, BtShort.CheckedChanged, BtFilled.CheckedChanged, BtOver.CheckedChanged, BtClosed.CheckedChanged, DPShip.ValueChanged, ChShipDateFilter.CheckedChanged
        Dim button As ToolStripButton
        Dim str As StringBuilder

        If Not sender Is Nothing AndAlso TypeOf (sender) Is ToolStripButton Then
            button = CType(sender, ToolStripButton)
            If button.Checked Then
                button.Image = My.Resources.CHECKMRK
            Else
                button.Image = My.Resources.Blank
            End If
            button = Nothing
        End If

        If IsLoaded Then
            str = New StringBuilder

            If Not BtOpen.Checked Then
                str.Append("Status <> ")
                str.Append(CByte(Status.Open))
                str.Append(" AND ")
            End If
            If Not BtShort.Checked Then
                str.Append("Status <> ")
                str.Append(CByte(Status.Short))
                str.Append(" AND ")
            End If
            If Not BtFilled.Checked Then
                str.Append("Status <> ")
                str.Append(CByte(Status.Completed))
                str.Append(" AND ")
            End If
            If Not BtOver.Checked Then
                str.Append("Status <> ")
                str.Append(CByte(Status.Over))
                str.Append(" AND ")
            End If
            If Not BtClosed.Checked Then
                str.Append("Status <> ")
                str.Append(CByte(Status.Closed))
                str.Append(" AND ")
            End If

            str.Append("Status < ")
            str.Append(CByte(Status.CheckedOut))

            If TxnFilter <> "" Then
                str.Append(" AND ")
                str.Append(TxnFilter)
            End If

            If ShipDateOn AndAlso ChShipDateFilter.Checked Then
                str.Append(" AND DDate >= #")
                ' Dates use InvariantCulture MM/dd/yyyy inside # delimiters. The range runs from
                ' that date up to but not including the next day, so any time on the chosen day
                ' matches.
                str.Append(DPShip.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                str.Append("# AND DDate < #")
                str.Append(DPShip.Value.Date.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                str.Append("#")
            End If

            ' The filter is assigned only when it differs, which avoids a ListChanged event and a
            ' needless redraw.
            If str.ToString <> DVTxns.RowFilter Then DVTxns.RowFilter = str.ToString
        End If
    End Sub

    Private Sub LVTxns_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVTxns.SelectedIndexChanged, LVTxns.VisibleChanged
        ' sender is used late-bound, so either ListView event enables Export only when items are
        ' selected and the list is visible.
        Export.Enabled = sender.SelectedItems.Count > 0 AndAlso sender.Visible
    End Sub
    Private Sub LVTxnsOut_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVTxnsOut.SelectedIndexChanged, LVTxnsOut.VisibleChanged
        Import.Enabled = sender.SelectedItems.Count > 0 AndAlso sender.Visible
    End Sub


    ''' <summary>
    ''' DisplayTimer is stopped while transactions are sent, and sites and settings go after all
    ''' selected transactions. Both timers are enabled again when sending finishes.
    ''' </summary>
    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click, LVTxns.ItemActivate
        DisplayTimer.Enabled = False
        Cursor.Current = Cursors.WaitCursor

        For Each item As ListViewItem In LVTxns.SelectedItems
            SendTxn(item)
        Next

        SendSites()
        SendSettings()

        Cursor.Current = Cursors.Default
        ActionTimer.Enabled = True
        DisplayTimer.Enabled = True
    End Sub

End Class
