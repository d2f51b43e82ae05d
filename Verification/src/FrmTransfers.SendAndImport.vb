' Moves transactions between the PC and a handheld device through objRapi, and tracks progress in
' PBar and TxtAction. SendTxn builds a tab-separated file from a transaction's header and open
' lines, saves it under the application's Exports folder, copies it into the device's Imports
' folder and checks the transaction out. SendSites and SendSettings push text files into that same
' device folder. Import_Click runs GetTxn for each selected LVTxnsOut row; GetTxn acts on the
' device status shown in the row and passes a completed file to ReportAndRecordScans, which
' records the scans, saves them to the database and checks the transaction in. Both directions
' build the file name by replacing "*" in Pattern with the row's first column, "_" and its second
' column, so the PC and device paths always match.
Imports System.Data.OleDb
Imports System.Threading

Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Builds the export file in memory first, so no file is written when the transaction has no
    ''' open lines or a row lookup fails.
    ''' </summary>
    Private Sub SendTxn(ByVal lvi As ListViewItem)
        Dim OpenLoc As String
        Dim newLoc As String
        ' Cleared by any open line, including lines later skipped by the site filter, so a
        ' transaction whose open lines are all filtered still exports a header-only file.
        Dim ExportEmpty As Boolean = True
        'Set Export File Path
        OpenLoc = Globals.AppPath & "\Exports\" & Pattern.Replace("*", lvi.SubItems(0).Text & "_" & lvi.SubItems(1).Text.Trim("*"c))
        'Create Export File
        Dim sbTxt As System.Text.StringBuilder
        Dim sw As System.IO.StreamWriter
        Try
            sbTxt = New System.Text.StringBuilder
            'Append Header Line
            sbTxt.Append("HD")
            sbTxt.Append(vbTab)
            ' Takes the first row whose TxnID matches; if there is none, indexing (0) throws and
            ' the outer Catch reports it. Header layout is HD, TxnID, RefN, Name, DDate, "Open",
            ' LIMode as a byte, ScnPat; a null field leaves an empty column so the positions stay
            ' fixed.
            Dim trowHd As Verification.QBData.TransactionRow = CType(qbd.Transaction.Select("TxnID = '" & lvi.SubItems(0).Text & "'")(0), Verification.QBData.TransactionRow)
            sbTxt.Append(trowHd.TxnID)
            sbTxt.Append(vbTab)
            sbTxt.Append(trowHd.RefN)
            sbTxt.Append(vbTab)
            If Not trowHd.IsNameNull Then
                sbTxt.Append(trowHd.Name)
            End If
            sbTxt.Append(vbTab)
            If Not trowHd.IsDDateNull Then
                sbTxt.Append(trowHd.DDate)
            End If
            sbTxt.Append(vbTab)
            sbTxt.Append("Open")
            sbTxt.Append(vbTab)
            sbTxt.Append(CByte(Me.base.LIMode))
            sbTxt.Append(vbTab)
            sbTxt.Append(ScnPat)
            sbTxt.Append(vbCrLf)
            trowHd = Nothing
            'Write Open Lines
            Dim trowLn As Verification.QBData.TxnLineRow
            ' Selects only lines that are not closed, have RemQty above zero and are not Complete;
            ' for example, a line with RemQty 0 or IsClosed 1 is never exported.
            For Each rowLn As DataRow In qbd.TxnLine.Select("TxnID = '" & lvi.SubItems(0).Text & "' And IsClosed = 0 And RemQty > 0 And Status <> " & QBData.TxnStatus.Complete)
                'Write Detail Line
                trowLn = CType(rowLn, Verification.QBData.TxnLineRow)
                ExportEmpty = False
                ' Skips detail lines whose Site is in the SiteFilter setting.
                If TestIsSiteFilter(trowLn) = False Then
                    sbTxt.Append("DT")
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsNameNull Then
                        sbTxt.Append(trowLn.Name)
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsBarcodeNull Then
                        sbTxt.Append(trowLn.Barcode)
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsDescriptionNull Then
                        ' Carriage returns, line feeds and tabs become spaces, and the text is cut
                        ' to 160 characters, so a description cannot split a row or shift its
                        ' columns.
                        sbTxt.Append(Strings.Left(trowLn.Description.Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " "), 160))
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsLocationNull Then
                        sbTxt.Append(trowLn.Location)
                    End If
                    sbTxt.Append(vbTab)
                    ' Remaining quantity column; a null or non-positive value is written as 0. The
                    ' same value is written again as a later column, and the column after this one
                    ' is always 0.
                    If Not trowLn.IsRemQtyNull AndAlso trowLn.RemQty > 0 Then
                        sbTxt.Append(trowLn.RemQty)
                    Else : sbTxt.Append(0)
                    End If
                    sbTxt.Append(vbTab)
                    sbTxt.Append(0)
                    sbTxt.Append(vbTab)
                    ' Null flags default to False, a null Unit to "ea" and a null Conversion to 1,
                    ' so each detail row always has the same number of columns.
                    If Not trowLn.IsHasSerialNull Then
                        sbTxt.Append(trowLn.HasSerial)
                    Else : sbTxt.Append(False)
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsHasLotNull Then
                        sbTxt.Append(trowLn.HasLot)
                    Else : sbTxt.Append(False)
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsUnitNull Then
                        sbTxt.Append(trowLn.Unit)
                    Else : sbTxt.Append("ea")
                    End If
                    sbTxt.Append(vbTab)
                    ' Site and Bin are read inside Try because a strongly typed row throws when
                    ' the value is DBNull; the column is then left empty.
                    Try : sbTxt.Append(trowLn.Site)
                    Catch ex As Exception
                    End Try
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsConversionNull Then
                        sbTxt.Append(trowLn.Conversion)
                    Else : sbTxt.Append(1)
                    End If
                    sbTxt.Append(vbTab)
                    If Not trowLn.IsRemQtyNull AndAlso trowLn.RemQty > 0 Then
                        sbTxt.Append(trowLn.RemQty)
                    Else : sbTxt.Append(0)
                    End If
                    sbTxt.Append(vbTab)
                    Try : sbTxt.Append(trowLn.Bin)
                    Catch ex As Exception
                    End Try
                    sbTxt.Append(vbCrLf)
                End If
            Next
            ' Nothing is written to disk and nothing is sent to the device.
            If ExportEmpty Then
                MsgBox("Cannot Transfer Transaction With No Unfilled Lines", MsgBoxStyle.Critical, "Error")
                Return
            End If
            ' False overwrites any earlier export of the same transaction.
            sw = New System.IO.StreamWriter(OpenLoc, False)
            'Write What Is In String Builder
            sw.Write(sbTxt.ToString)
            'Close File
            sw.Close()
        Catch ex As Exception
            ' Any failure while building or writing the file is reported and ends the send
            ' without a device transfer.
            MsgBox("Export " & ex.Message, MsgBoxStyle.Critical, "Error")
            Return
        End Try
        'Send New File To Device
        PBar.Maximum = CInt(FileLen(OpenLoc))
        With TxtAction
            If .Text <> "" Then .Text &= vbCrLf

            .Text &= "Sending " & Globals.base.TxnShort & " # " & lvi.SubItems(1).Text & " to Device: " & Me.DeviceName & " . "

            objRapi.MkDir(Me.MobilePath & "\Imports")
            ' An empty return means the copy succeeded, and any other text is shown as the error.
            ' The device file gets the same name as the PC file.
            newLoc = objRapi.CopyPCFileToCE(OpenLoc, Me.MobilePath & "\Imports\" & Pattern.Replace("*", lvi.SubItems(0).Text & "_" & lvi.SubItems(1).Text.Trim("*"c)), True, True)
            PBar.Value = PBar.Maximum

            If newLoc <> "" Then
                .Text &= newLoc
                MsgBox("Export " & newLoc, MsgBoxStyle.Critical, "Error")
            Else
                .Text &= "Done"
                ' The transaction is checked out only after a successful copy.
                CheckOutTxn(lvi.SubItems(0).Text)
            End If
            Thread.Sleep(10)
            PBar.Value = 0
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the SiteFilter setting contains the row's Site; any exception, such as a
    ''' DBNull Site, gives False so the line is still exported.
    ''' </summary>
    Private Function TestIsSiteFilter(ByVal row As QBData.TxnLineRow) As Boolean
        Try
            Return My.Settings.SiteFilter.Contains(row.Site)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the site list only when SITES.txt is missing on the device, so an existing list is
    ''' never replaced here.
    ''' </summary>
    Private Sub SendSites()
        Dim fileName As String = Me.MobilePath & "\Imports\SITES.txt"
        If Not (objRapi.FileExists(fileName)) Then
            PBar.Maximum = m_sitelist.Length
            With TxtAction
                If .Text <> "" Then .Text &= vbCrLf

                .Text &= "Sending Site List to Device: " & Me.DeviceName & " . "

                objRapi.MkDir(Me.MobilePath & "\Imports")
                Dim ret As String = objRapi.WriteToCEFile(m_sitelist, fileName, True, True)
                PBar.Value = PBar.Maximum

                If ret <> "" Then
                    .Text &= ret
                    MsgBox("Export " & ret, MsgBoxStyle.Critical, "Error")
                Else
                    .Text &= "Done"
                End If
                Thread.Sleep(10)
                PBar.Value = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendSites, writes SETTINGS.txt on every call without checking whether it already
    ''' exists.
    ''' </summary>
    Private Sub SendSettings()
        Dim fileName As String = Me.MobilePath & "\Imports\SETTINGS.txt"
        PBar.Maximum = m_settings.Length
        With TxtAction
            If .Text <> "" Then .Text &= vbCrLf

            .Text &= "Sending Settings to Device: " & Me.DeviceName & " . "

            objRapi.MkDir(Me.MobilePath & "\Imports")
            Dim ret As String = objRapi.WriteToCEFile(m_settings, fileName, True, True)
            PBar.Value = PBar.Maximum

            If ret <> "" Then
                .Text &= ret
                MsgBox("Export " & ret, MsgBoxStyle.Critical, "Error")
            Else
                .Text &= "Done"
            End If
            Thread.Sleep(10)
            PBar.Value = 0
        End With
    End Sub

    ''' <summary>
    ''' Handles both the Import button and item activation in the list. DisplayTimer is stopped
    ''' while the device is busy, and ActionTimer is switched on afterwards even if it was off
    ''' before.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Import.Click, LVTxnsOut.ItemActivate
        Me.DisplayTimer.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        For Each lvi As ListViewItem In Me.LVTxnsOut.SelectedItems
            GetTxn(lvi)
        Next
        Cursor.Current = Cursors.Default
        Me.ActionTimer.Enabled = True
        Me.DisplayTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Chooses an action from the lower-cased third column, the device's status for the
    ''' transaction.
    ''' </summary>
    Private Sub GetTxn(ByVal lvi As ListViewItem)
        'Set Pattern
        Dim fileMiddle As String = Pattern.Replace("*", lvi.SubItems(0).Text & "_" & lvi.SubItems(1).Text.Trim("*"c))
        'Display Current Working on
        With TxtAction
            If .Text <> "" Then .Text &= vbCrLf

            .Text &= "Getting " & Globals.base.TxnShort & " # " & lvi.SubItems(1).Text & " From Device: " & Me.DeviceName & " . "

            'Check Status
            Dim lvStatus As String = lvi.SubItems(2).Text.ToLower

            If lvStatus = "to be loaded" Then
                ' "to be loaded" means the file is still in the device's Imports folder; deleting
                ' it withdraws the send and checks the transaction back in without recording
                ' scans.
                If objRapi.DeleteFile(Me.MobilePath & "\Imports\" & fileMiddle) Then
                    CheckInTxn(lvi.SubItems(0).Text)
                    .Text &= " Done"
                    PBar.Value = PBar.Maximum
                Else
                    .Text &= " Failed"
                    PBar.Value = PBar.Maximum
                    MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Could not remove from Imports.", MsgBoxStyle.Critical, "Error")
                End If
            ElseIf lvStatus = "open" Then
                'Transactions Open on Export
                If objRapi.DeleteFile(Me.MobilePath & "\Exports\" & fileMiddle) Then
                    ' For an open transaction the file sits in the device's Exports folder; it is
                    ' deleted and the transaction checked in, discarding any scans made on the
                    ' device.
                    CheckInTxn(lvi.SubItems(0).Text)
                    .Text &= " Done"
                    PBar.Value = PBar.Maximum
                Else
                    .Text &= " Failed"
                    PBar.Value = PBar.Maximum
                    MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Could not remove from Exports.", MsgBoxStyle.Critical, "Error")
                End If
            ElseIf lvStatus = "unknown" Then
                'Status Unknown
                PBar.Value = PBar.Maximum
                .Text &= " Failed"
                ' Unknown and in-process statuses fail without changing anything on the device.
                MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Status unknown.", MsgBoxStyle.Critical, "Error")
            ElseIf lvStatus = "in process" Then
                'Transaction In Process
                PBar.Value = PBar.Maximum
                .Text &= " Failed"
                MsgBox("Import Failed" & vbCrLf & "Handheld must be on Send Transactions screen" & vbCrLf & "to import transactions" & vbCrLf & vbCrLf & "Please select Send Transactions on the handheld" & vbCrLf & "and try again", MsgBoxStyle.Critical, "Error")
            Else : 'Transaction Still in Exports 
                ' Any other status is treated as a finished transaction waiting in the device's
                ' Exports folder.
                If objRapi.FileExists(Me.MobilePath & "\Exports\" & fileMiddle) Then
                    'Copy file to PC
                    PBar.Maximum = objRapi.FileLen(Me.MobilePath & "\Exports\" & fileMiddle)
                    If objRapi.CopyCEFileToPC(Me.MobilePath & "\Exports\" & fileMiddle, Globals.AppPath & "\Imports\" & fileMiddle, True, True) Then
                        PBar.Value = PBar.Maximum
                        ' The device copy is deleted only after the PC copy succeeds, so a failed
                        ' copy leaves the data on the device.
                        If objRapi.DeleteFile(Me.MobilePath & "\Exports\" & fileMiddle) Then
                            'Record To DB
                            Try
                                ' If recording throws, the Catch copies the PC file back into the
                                ' device's Exports folder so the transaction can be imported
                                ' again.
                                ReportAndRecordScans(lvi, Globals.AppPath & "\Imports\" & fileMiddle)
                                .Text &= " Done"
                            Catch ex As Exception
                                .Text &= " Failed"
                                Globals.LogError(ex, False)
                                MsgBox("Import Failed Could Not Be Recorded Correctly:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
                                If TxtAction.Text <> "" Then TxtAction.Text &= vbCrLf
                                TxtAction.Text &= "Restoring " & Globals.base.TxnShort & " # " & lvi.SubItems(1).Text & " to Device: " & Me.DeviceName & " . "

                                PBar.Maximum = CInt(FileLen(Globals.AppPath & "\Imports\" & fileMiddle))
                                ' fileMiddle is reused to hold the copy result; an empty string
                                ' means the restore worked.
                                fileMiddle = objRapi.CopyPCFileToCE(Globals.AppPath & "\Imports\" & fileMiddle, Me.MobilePath & "\Exports\" & fileMiddle, True, True)
                                PBar.Value = PBar.Maximum
                                If fileMiddle = "" Then
                                    TxtAction.Text &= " Done"
                                Else : TxtAction.Text &= fileMiddle
                                End If
                            End Try
                        Else
                            .Text &= " Failed"
                            MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Could not remove from Exports.", MsgBoxStyle.Critical, "Error")
                        End If
                    Else
                        .Text &= " Failed"
                        PBar.Value = PBar.Maximum
                        MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Could not copy Transaction.", MsgBoxStyle.Critical, "Error")
                    End If
                Else
                    .Text &= " Failed"
                    PBar.Value = PBar.Maximum
                    MsgBox("Import Failed Could Not Remove From HandHeld:" & vbCrLf & "Transaction not found.", MsgBoxStyle.Critical, "Error")
                End If
            End If
            Thread.Sleep(10)
            PBar.Value = 0
        End With
    End Sub

    ''' <summary>
    ''' Records the scans from the imported file, can print a packing slip, saves the changed tables
    ''' and checks the transaction in; any database error is thrown back to GetTxn.
    ''' </summary>
    Private Sub ReportAndRecordScans(ByVal lvi As ListViewItem, ByVal file As String)
        ' The returned line table is later passed to SaveScanData along with the transaction ID.
        Dim tli As QBData.TxnLineDataTable = RecordScans(lvi.SubItems(0).Text, file, My.Settings.UpdateOn)
        ' The base form is shown with a caption while the report is prepared and hidden before the
        ' print dialog opens; when AutoPack is off, the report is built and disposed without being
        ' shown.
        If Me.base.HasPackingSlip Then
            Me.base.Show()
            Me.base.Text = "Preparing Report"
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Me.base.GetReport(Me.qbd, "Packing Slip")
            If My.Settings.AutoPack Then
                Cursor.Current = Cursors.WaitCursor
                Dim frmPrint As New FrmPrint(rpt)
                Me.base.Hide()
                Cursor.Current = Cursors.Default
                frmPrint.ShowDialog(Me)
                frmPrint.Dispose()
            Else
                Me.base.Hide()
            End If
            rpt.Dispose()
        End If
        ' The packing slip data is cleared before the scan data is saved.
        Me.base.ClearPackSlip(qbd)
        Me.base.SaveScanData(lvi.SubItems(0).Text, tli, qbd)

        If My.Settings.UpdateOn AndAlso My.Settings.AutoUpdate Then
            Me.base.ReportUpdate(qbd)
        End If
        ' When none of the four tables has pending changes, the connection is never opened, and
        ' only AcceptChanges and check-in run.
        If qbd.Update.GetChanges Is Nothing AndAlso qbd.UpdateLI.GetChanges Is Nothing AndAlso qbd.LineDetailData.GetChanges Is Nothing AndAlso qbd.ItemList.GetChanges Is Nothing Then GoTo fin
        Try
            Globals.DbConn.Open()
            If qbd.ItemList.GetChanges IsNot Nothing Then
                ' UpdateTxnItems runs before the adapter saves ItemList.
                qbd.ItemList.UpdateTxnItems()
                DAItemList.Update(qbd.ItemList)
            End If
            ' Update is saved before UpdateLI, and ClearUp runs in between, so the later UpdateLI
            ' check sees only what ClearUp leaves.
            If qbd.Update.GetChanges IsNot Nothing Then
                DAUpdates.Update(qbd.Update)
                qbd.UpdateLI.ClearUp()
            End If
            If qbd.UpdateLI.GetChanges IsNot Nothing Then DAUpdateLI.Update(qbd.UpdateLI)
            If qbd.LineDetailData.GetChanges IsNot Nothing Then DALIDetail.Update(qbd.LineDetailData)
        Catch ex As Exception
            ' The error is logged and rethrown, and Finally closes the connection in both cases;
            ' on failure, AcceptChanges and check-in are skipped.
            LogError(ex, "ReportAndRecordScans")
            Throw
        Finally
            Globals.DbConn.Close()
        End Try
fin:
        ' Marks every row unchanged so the next import's GetChanges checks start from nothing
        ' pending.
        qbd.AcceptChanges()
        CheckInTxn(lvi.SubItems(0).Text)
    End Sub

End Class
