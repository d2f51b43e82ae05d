' Sets up the main form once at startup and makes sure the report engine can run. LoadCrystal
' builds and renders a throwaway report, and the application exits if that fails. LoadOnceSettings
' first relabels controls with the terms held in Globals.base and restores saved checkbox states.
' It then prunes old report files and old database rows, and fills the shared DsQbData dataset
' from the adapters while Globals.DbConn is open. Last, it builds the print menus and shows the
' transfer menu.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.IO

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Binds a report to real header data and renders it in an off-screen viewer, then disposes
    ''' both. A missing or broken Crystal installation fails here and not at first print.
    ''' </summary>
    Private Sub LoadCrystal()
        Try
            Dim rpt As New ReportHeader
            rpt.PrintOptions.PaperOrientation = PaperOrientation.DefaultPaperOrientation
            rpt.PrintOptions.PaperSize = PaperSize.DefaultPaperSize
            rpt.PrintOptions.PaperSource = PaperSource.Upper
            rpt.PrintOptions.PrinterDuplex = PrinterDuplex.Default

            ' The data comes from Globals.base.GetReportData, so a fault in that data source also
            ' lands in the Catch below.
            rpt.SetDataSource(Globals.base.GetReportData.ReportHeader)
            With New CrystalDecisions.Windows.Forms.CrystalReportViewer
                .ReportSource = rpt
                .RefreshReport()
                .Dispose()
            End With
            rpt.Dispose()
        Catch ex As Exception
            LogError(ex, "LoadCrystal")
            MsgBox("Error Loading Crystal Reports" & vbCrLf & _
            "Please make sure Crystal Reports is installed." & vbCrLf & vbCrLf & _
            "More detailed errors are written to the log file at" & vbCrLf & _
            Globals.AppPath & "\VerBaseErrorLog.txt")
            ' The error is logged before exiting, so the log file named in the message holds the
            ' details.
            Application.Exit()
        End Try
    End Sub

    Private Sub LoadOnceSettings()
        ' Stays True unless SaveFreq matches none of the cases below; it then skips the record
        ' deletes.
        Dim delrec As Boolean = True
        Me.Text = Globals.base.ProgramName
        Me.TabPageDetail.Text = " " & Globals.base.TxnLong & " Detail  "
        Me.TabPageList.Text = " " & Globals.base.TxnLong & " List  "
        ' The designer text holds a #TxnLong# placeholder. Once replaced it is gone, so running
        ' this again would not change the label.
        Me.ChReportSelectCurrent.Text = Me.ChReportSelectCurrent.Text.Replace("#TxnLong#", Globals.base.TxnLong)
        Me.ChReportShowCurrent.Text = Me.ChReportShowCurrent.Text.Replace("#TxnLong#", Globals.base.TxnLong)
        BtGetTxns.Text = "&Get " & Globals.base.TxnLong & "s"
        ' Only the exact value "Invoice" gets "Qty Invoiced"; every other transaction name gets
        ' "Qty Ordered".
        If Globals.base.TxnLong <> "Invoice" Then
            DGCDetailLineQty.HeaderText = "Qty Ordered"
        Else
            DGCDetailLineQty.HeaderText = "Qty Invoiced"
        End If
        LblRefNumLab.Text = Globals.base.TxnShort & " Number:"
        DGCListRefN.HeaderText = Globals.base.TxnShort & " #"
        DGCUpdate1RefN.HeaderText = Globals.base.TxnShort & " #"
        DGCUpdate2RefN.HeaderText = Globals.base.TxnShort & " #"
        MuGetTxns.Text = "&Get " & Globals.base.TxnShort & "s"
        Me.ChShowShipDate.Text = Me.ChShowShipDate.Text.Replace("#DATE#", Globals.base.Date)
        LblDateLab.Text = Globals.base.Date & ":"
        DGCListDDate.HeaderText = Globals.base.Date
        DGCListOther.HeaderText = Globals.base.OtherColumnName
        LblNameLab.Text = Globals.base.Entity & "'s Name:"
        DGCListName.HeaderText = Globals.base.Entity & "'s Name"
        DGCUpdate1Entity.HeaderText = Globals.base.Entity & "'s Name"
        DGCUpdate2Entity.HeaderText = Globals.base.Entity & "'s Name"
        DGCListMsg.HeaderText = Globals.base.Entity & "'s Msg"
        LblAddrLab1.Text = Globals.base.Address1 & " Address:"
        DGCListA1L1.HeaderText = Globals.base.Address1 & " Addr 1"
        DGCListA1L2.HeaderText = Globals.base.Address1 & " Addr 2"
        DGCListA1L3.HeaderText = Globals.base.Address1 & " Addr 3"
        DGCListA1L4.HeaderText = Globals.base.Address1 & " Addr 4"
        DGCListA1City.HeaderText = Globals.base.Address1 & " City"
        DGCListA1State.HeaderText = Globals.base.Address1 & " State"
        DGCListA1Zip.HeaderText = Globals.base.Address1 & " Zip"
        LblAddrLab2.Text = Globals.base.Address2 & " Address:"
        DGCListA2L1.HeaderText = Globals.base.Address2 & " Addr 1"
        DGCListA2L2.HeaderText = Globals.base.Address2 & " Addr 2"
        DGCListA2L3.HeaderText = Globals.base.Address2 & " Addr 3"
        DGCListA2L4.HeaderText = Globals.base.Address2 & " Addr 4"
        DGCListA2City.HeaderText = Globals.base.Address2 & " City"
        DGCListA2State.HeaderText = Globals.base.Address2 & " State"
        DGCListA2Zip.HeaderText = Globals.base.Address2 & " Zip"

        ChShowFilled.Text = "Show " & Globals.base.CompletedInFull
        ' The help string and the tooltip both carry a ## placeholder that takes the same
        ' CompletedInFull term as the caption.
        HelpProvider.SetHelpString(ChShowFilled, HelpProvider.GetHelpString(ChShowFilled).Replace("##", Globals.base.CompletedInFull))
        ToolTip.SetToolTip(ChShowFilled, ToolTip.GetToolTip(ChShowFilled).Replace("##", Globals.base.CompletedInFull))
        DGCDetailPrevQty.HeaderText = Globals.base.Completed & " Qty"
        DGCDetailRemQty.HeaderText = "To be " & Globals.base.Completed

        ChShowClosed.Visible = Globals.base.ShowClosed

        ' Only these seven boxes are restored while loading is True; the four below are set after
        ' it is cleared.
        loading = True
        Me.ChCheckedOut.Checked = My.Settings.ShowCheckOut
        Me.ChShowClosed.Checked = My.Settings.ShowClosed
        Me.ChShowFilled.Checked = My.Settings.ShowFilled
        Me.ChShowOpen.Checked = My.Settings.ShowOpen
        Me.ChShowShipDate.Checked = My.Settings.ShowShipDate
        Me.ChShowOver.Checked = My.Settings.ShowOver
        Me.ChShowShort.Checked = My.Settings.ShowShort
        loading = False
        Me.ChDetailShowOnlyCleared.Checked = My.Settings.HideClearedErrors
        Me.ChLIShowOnlyCleared.Checked = My.Settings.HideSLClearErrors
        Me.ChReportShowCurrent.Checked = My.Settings.RepShowCurrent
        ' Both report checkboxes read the same RepShowCurrent setting.
        Me.ChReportSelectCurrent.Checked = My.Settings.RepShowCurrent

        LoadSettings()

        'Delete old report files
        Dim strArray() As String, intDel As Long
        Try
            ' The cutoff is the time SaveRep days ago, written as twelve digits in year, month,
            ' day, hour, minute, second order, so numeric order matches time order. A file is
            ' deleted when the last underscore-separated part of its name is a smaller number.
            intDel = CLng(Now.AddDays(-My.Settings.SaveRep).ToString("yyMMddHHmmss"))
            Dim File As String
            ' If the Reports folder is missing, GetFiles throws and the outer Catch skips pruning.
            For Each File In Directory.GetFiles(Globals.AppPath & "\Reports")
                Try
                    ' A name whose last part is not numeric makes CLng throw; the inner Catch
                    ' skips that file and goes on.
                    strArray = (System.IO.Path.GetFileNameWithoutExtension(File)).Split("_".ToCharArray)
                    If intDel > CLng(strArray(strArray.Length - 1)) Then
                        System.IO.File.Delete(File)
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

        'Delete old files
        Select Case My.Settings.SaveFreq
            ' SaveFreq picks the unit for SavePeriod: 1 years, 2 months, 3 weeks, 4 days. For
            ' example, SaveFreq 3 with SavePeriod 2 sets the cutoff 14 days back.
            Case 1
                ' Parameter 0 holds the cutoff for both DELETE statements below; only CommandText
                ' changes between them.
                Me.ComDelete.Parameters.Item(0).Value = Now.AddYears(-My.Settings.SavePeriod)
            Case 2
                Me.ComDelete.Parameters.Item(0).Value = Now.AddMonths(-My.Settings.SavePeriod)
            Case 3
                Me.ComDelete.Parameters.Item(0).Value = Now.AddDays(-7 * My.Settings.SavePeriod)
            Case 4
                Me.ComDelete.Parameters.Item(0).Value = Now.AddDays(-My.Settings.SavePeriod)
            Case Else
                delrec = False
        End Select

        With Globals.DbConn
            Try ' Open connection
                .Open()
                ' The tables are made first: a new database has none to delete from.
                UpdateDBTables() 'Update tables
                If delrec Then 'Delete records here
                    ComDelete.CommandText = "Delete FROM ScanData WHERE TStamp < ?"
                    ComDelete.ExecuteNonQuery()
                    ComDelete.CommandText = "Delete FROM LineDetailData WHERE TStamp < ?"
                    ComDelete.ExecuteNonQuery()
                End If
                ' Each Fill adds to DsQbData; any failure jumps to the Catch, so the tables after
                ' it stay unfilled.
                DACustomFields.Fill(DsQbData) 'Fill Custom Field table
                DAItemList.Fill(DsQbData) 'Fill the item list

                DAUpdates.Fill(DsQbData)
                DAUpdateLI.Fill(DsQbData)
                DALIDetail.Fill(DsQbData)
                DAUom.Fill(DsQbData) 'Fill UOM table
                DASite.Fill(DsQbData)

                ' The added row has an empty value. AcceptChanges then marks it and all filled
                ' rows as unchanged, so none look like pending edits.
                DsQbData.Selector.AddSelectorRow("")
                DsQbData.AcceptChanges()
            Catch ex As Exception
                ' The error is only shown; startup goes on with whatever was loaded.
                MsgBox(ex.Message)
            End Try

            Try ' close connection
                ' Close errors are ignored, for example when Open itself failed.
                .Close()
            Catch
            End Try

            'Report Parameters
            SetListFilter()

            ' Both menus get the same print entries but different click handlers.
            [base].SetUpPrintMenus(MuPrint, AddressOf MuPrint_Click)
            [base].SetUpPrintMenus(MuPrev, AddressOf MuPrev_Click)

            ' The transfer menu is shown when either device-sync component check returns True.
            MuTransfers.Visible = If(IsRapiInstalled() OrElse IsWindowsMobileDeviceCenterInstalled(), True, False)

        End With
    End Sub

    Private WithEvents MuGetTxns As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ChShowOver As System.Windows.Forms.CheckBox
    Private WithEvents ChShowShort As System.Windows.Forms.CheckBox
    Private WithEvents ChShowFilled As System.Windows.Forms.CheckBox
    Private WithEvents ChShowClosed As System.Windows.Forms.CheckBox

End Class
