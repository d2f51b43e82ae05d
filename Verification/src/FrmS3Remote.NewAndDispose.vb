' Builds the remote-device form and releases its components on disposal. The constructor works in
' a fixed order: InitializeComponent must run before any control is touched, and qbd must be
' assigned before LoadSites, SetShowAllSites and the transaction view use it. It loads the cloud
' device list from the S3 service and sets the placeholders in the captions. It restores the
' filter toggles from its arguments and points every OleDb command at the shared connection. It
' then builds the filter strings from settings, binds the device combo and starts the timer last.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports BaseLib
Imports BaseLib.Globals

Partial Public Class FrmS3Remote
    Inherits System.Windows.Forms.Form

    Private m_user As String
    ''' <summary>
    ''' Created when the instance is made, before the constructor body runs, so LblPath and the
    ''' device list can read its bucket, root and validity.
    ''' </summary>
    Private m_s3 As LocalS3Service = New LocalS3Service
    Friend WithEvents BSDevice As System.Windows.Forms.BindingSource
    Friend WithEvents BtPrintSetupSheet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents DALIDetail As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Private WithEvents DAUpdates As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BtRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimerS3Refresh As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Private components As System.ComponentModel.IContainer
    Private m_connected As Boolean = True
    Private m_busy As Boolean = False
    Private m_br As boolean
    Private m_bwpc As integer = 0
    Private m_dc As Boolean = False
    Private m_dr As Integer = 1
    Private m_shipdateon As Boolean = False
    Private ScnPat As String
    Private m_loading As Boolean = False
    ''' <summary>
    ''' Delegate to SyncDoUpdate, kept in a field so the same update routine can be handed on as a
    ''' callback.
    ''' </summary>
    Private m_del As DoUpdateDel = AddressOf SyncDoUpdate
    Private updatecount As Integer
    Private m_ignorefiles As New List(Of String)

    Sub New(ByRef DsQB As QBData, ByVal Open As Boolean, ByVal [Short] As Boolean, _
            ByVal Over As Boolean, ByVal Completed As Boolean, ByVal Closed As Boolean, _
            ByVal User As String, ByVal showshipdate As Boolean, ByVal shipdate As Date)

        m_loading = True
        base = Globals.base
        ' This call is required by the Windows Form Designer.
        m_user = User
        InitializeComponent()
        ' Shows the bucket and root joined by a colon, e.g. bucket "b" and root "r" give "b:r".
        LblPath.Text = m_s3.Bucket & ":" & m_s3.Root
        m_devices = New CloudDeviceList(m_s3, GetIsDemo, Globals.Major)
        m_devices.Load()
        ' Registration stays disabled in demo mode or when the S3 service reports itself invalid;
        ' "And" evaluates both sides.
        connected = m_s3.IsValid
        BtReg.Enabled = Not (GetIsDemo()) And connected
        ' Each caption carries a #TxnShort# placeholder that is swapped for the short transaction
        ' name; a caption without it is left unchanged.
        Import.Text = Import.Text.Replace("#TxnShort#", base.TxnShort)
        Export.Text = Export.Text.Replace("#TxnShort#", base.TxnShort)
        Label5.Text = Label5.Text.Replace("#TxnShort#", base.TxnShort)
        Label6.Text = Label6.Text.Replace("#TxnShort#", base.TxnShort)
        LVCHHStatus.Text = LVCHHStatus.Text.Replace("#TxnShort#", base.TxnShort)
        LVCHHTxnN.Text = LVCHHTxnN.Text.Replace("#TxnShort#", base.TxnShort)
        LVCStatus.Text = LVCStatus.Text.Replace("#TxnShort#", base.TxnShort)
        LVCTxnNum.Text = LVCTxnNum.Text.Replace("#TxnShort#", base.TxnShort)

        BtClosed.Text = BtClosed.Text.Replace("#TxnShort#", base.TxnShort)
        ' The Closed toggle is hidden unless base.ShowClosed is set, but its checked state is
        ' still restored from the argument.
        BtClosed.Visible = base.ShowClosed
        BtClosed.Checked = Closed
        BtShort.Text = BtShort.Text.Replace("#TxnShort#", base.TxnShort)
        BtShort.Checked = [Short]
        BtOver.Text = BtOver.Text.Replace("#TxnShort#", base.TxnShort)
        BtOver.Checked = Over
        BtOpen.Text = BtOpen.Text.Replace("#TxnShort#", base.TxnShort)
        BtOpen.Checked = Open
        BtFilled.Text = BtFilled.Text.Replace("#TxnShort#", base.TxnShort).Replace("#Completed#", base.Completed) 


        BtFilled.Checked = Completed

        ChShipDateFilter.Text = ChShipDateFilter.Text.Replace("#TxnShort#", base.TxnShort).replace("#DATE#", base.date)

        ChShipDateFilter.Checked = showshipdate
        DPShip.Value = shipdate

        ' Designer-created commands have no connection until this point, so every adapter command
        ' and the standalone commands are bound to DBConn before any query runs.
        OleDbDeleteCommand1.Connection = DBConn
        OleDbInsertCommand1.Connection = DBConn
        OleDbSelectCommand1.Connection = DBConn
        OleDbUpdateCommand1.Connection = DBConn
        OleDbDeleteCommand2.Connection = DBConn
        OleDbInsertCommand2.Connection = DBConn
        OleDbSelectCommand2.Connection = DBConn
        OleDbUpdateCommand2.Connection = DBConn
        OleDbDeleteCommand3.Connection = DBConn
        OleDbInsertCommand3.Connection = DBConn
        OleDbSelectCommand3.Connection = DBConn
        OleDbUpdateCommand3.Connection = DBConn
        OleDbDeleteCommand4.Connection = DBConn
        OleDbInsertCommand4.Connection = DBConn
        OleDbSelectCommand4.Connection = DBConn
        OleDbUpdateCommand4.Connection = DBConn
        OleDbDeleteCommand5.Connection = DBConn
        OleDbInsertCommand5.Connection = DBConn
        OleDbSelectCommand5.Connection = DBConn
        OleDbUpdateCommand5.Connection = DBConn

        OleDbCommand1.Connection = DBConn
        OleDbCommand2.Connection = DBConn
        OleDbCommand3.Connection = DBConn
        OleDbCommand4.Connection = DBConn
        OleDbCommand5.Connection = DBConn
        OleDbCommand6.Connection = DBConn
        OleDbCommand7.Connection = DBConn
        OleDbCommand8.Connection = DBConn
        comGetIDValue.Connection = DBConn

        qbd = dsqb
        LoadSites()
        base.SetShowAllSites(qbd, False)
        LoadSettings()
        DVTxns.Table = qbd.Transaction
        ' The view shows only rows with Status below 5, ordered by status and then RefN.
        DVTxns.RowFilter = "Status < 5"
        DVTxns.Sort = "Status, RefN"

        ' The file pattern is the first letter of the short transaction name plus "*.txt", e.g.
        ' "Order" gives "O*.txt".
        Pattern = Globals.base.TxnShort.Substring(0, 1) & "*.txt"
        ' ScnPat is set only when quantity barcodes are enabled; otherwise it keeps its default.
        If My.Settings.QtyBarcode Then ScnPat = My.Settings.QtyPrefix & "*" & My.Settings.QtySuffix
        If My.Settings.ShipVia Then TxnFilter = "(Not ShipMethod Is Null)"
        If My.Settings.TBPrint Then
            ' " AND " is added only when a clause already exists, so with both settings on the
            ' filter reads "(Not ShipMethod Is Null) AND IsToBePrinted = " followed by TBPrintDir.
            If TxnFilter <> "" Then TxnFilter += " AND "
            TxnFilter += "IsToBePrinted = " & My.Settings.TBPrintDir
        End If
        ShipDateOn = My.Settings.ShowFilterShipDate
        BSDevice.DataSource = m_devices
        ' Asks for devices grouped by registration state, then by display name. The device list
        ' cannot sort, which .NET ignores and Mono's BindingSource refuses, so it is asked only of
        ' a list that can.
        If BSDevice.SupportsSorting Then BSDevice.Sort = "Registered, Display"
        CmbDevice.DisplayMember = "Display"
        ' The selection is cleared first so that the one chosen below is applied as a new
        ' selection.
        CmbDevice.SelectedIndex = -1
        Try
            Dim i As Integer = GetDeviceIndex(My.Settings.LastRemoteDevice)
            ' An unknown last-used device (negative index) falls back to the first entry; if
            ' setting the index fails, e.g. with an empty list, the exception is swallowed and the
            ' combo stays unselected.
            If (i < 0) Then i = 0
            CmbDevice.SelectedIndex = i
        Catch ex As Exception
        End Try
        TopMost = False

        ' The timer is started only after the data and device bindings exist, because refreshes
        ' rely on them.
        InitTimer()


    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit dispose and only if they were
        ' created; the base form is always disposed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
