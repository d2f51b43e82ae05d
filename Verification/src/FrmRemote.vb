' Builds a form whose constructor fills captions and filter buttons from its arguments and from
' Globals.base, and points every OleDb command at the shared DbConn connection. It then prepares
' the transaction view and the file-name and scan patterns from My.Settings, and binds the loaded
' device list to the device combo box. Order matters: InitializeComponent must run before any
' control is touched, and qbd must be set before the site, view and filter setup that reads it.
' Dispose releases the designer's components container.
Imports CrystalDecisions.Shared
'
Partial Public Class FrmRemote
    Inherits System.Windows.Forms.Form

    Private m_user As String
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on this form receive events raised by the shared
    ''' Globals.base object assigned in the constructor.
    ''' </summary>
    Private WithEvents base As AccountBaseClass
    '
    Private qbd As QBData
    Private ftp As Ftp
    '
    Friend WithEvents BSDevice As System.Windows.Forms.BindingSource
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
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
    Private WithEvents DACheckedOutLines As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtShort As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtFilled As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtOver As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtClosed As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtReg As System.Windows.Forms.ToolStripButton
    Friend WithEvents SS As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblCon As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDis As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtName As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmbDevice As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ChShipDateFilter As System.Windows.Forms.CheckBox
    Friend WithEvents DPShip As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDCon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDDis As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDUnReg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDReg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDDemo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents comGetIDValue As System.Data.OleDb.OleDbCommand
    Friend WithEvents PnMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LVCHHTxnID As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCHHTxnN As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCHHStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCTxnID As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCTxnNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    '
    Private components As System.ComponentModel.IContainer
    Private m_connected As Boolean = True
    Private m_busy As Boolean = False
    Private m_br As Boolean
    Private m_bwpc As Integer = 0
    Private Shared m_copycode As Integer
    Private Shared m_owner As String
    '
    Private m_devices As RemoteDeviceList
    Private m_dc As Boolean = False
    Private m_dr As Integer = 1
    Private m_shipdateon As Boolean = False
    '
    Private Pattern As String
    Private ScnPat As String
    Private TxnFilter As String
    '
    Private m_sitelist As String
    Private m_settings As String
    '  
    Private m_loading As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so this delegate to SyncDoUpdate already
    ''' exists while the form is being built.
    ''' </summary>
    Private m_del As New DoUpdateDel(AddressOf SyncDoUpdate)
    Private updatecount As Integer
    Private m_ignorefiles As New List(Of String)

    Public Sub New(ByRef DsQB As QBData, ByVal Open As Boolean, ByVal [Short] As Boolean, ByVal Over As Boolean, ByVal Completed As Boolean, ByVal Closed As Boolean, ByVal User As String, ByVal showshipdate As Boolean, ByVal shipdate As DateTime)
        ' Set before anything else, so the flag is already True while InitializeComponent and the
        ' Checked, Value and SelectedIndex assignments below raise their change events.
        m_loading = True
        '
        base = Globals.base
        '
        m_user = User
        '
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        '
        LblPath.Text = My.Settings.OFtpUser & "@" & My.Settings.FTPPath & ":" & My.Settings.OFtpPort.ToString
        ' The list is created with the demo flag and Globals.Major, then loaded here, because it
        ' must hold its items before BSDevice binds to it further down.
        m_devices = New RemoteDeviceList(GetIsDemo, Globals.Major)
        m_devices.Load()
        '
        Import.Text = Import.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        Export.Text = Export.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        Label5.Text = Label5.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        Label6.Text = Label6.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCHHStatus.Text = LVCHHStatus.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCHHTxnN.Text = LVCHHTxnN.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCStatus.Text = LVCStatus.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCTxnNum.Text = LVCTxnNum.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        '
        BtClosed.Text = BtClosed.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        ' The Closed button can be hidden, but its Checked state is still taken from the Closed
        ' argument either way.
        BtClosed.Visible = Globals.base.ShowClosed
        BtClosed.Checked = Closed
        'Short
        BtShort.Text = BtShort.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtShort.Checked = [Short]
        '
        BtOver.Text = BtOver.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtOver.Checked = Over
        '
        BtOpen.Text = BtOpen.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtOpen.Checked = Open
        '
        BtFilled.Text = BtFilled.Text.Replace("#TxnShort#", Globals.base.TxnShort).Replace("#Completed#", Globals.base.Completed)
        BtFilled.Checked = Completed
        '
        ChShipDateFilter.Text = ChShipDateFilter.Text.Replace("#TxnShort#", Globals.base.TxnShort).Replace("#DATE#", Globals.base.Date)
        ChShipDateFilter.Checked = showshipdate
        DPShip.Value = shipdate
        '
        OleDbDeleteCommand1.Connection = DbConn
        OleDbInsertCommand1.Connection = DbConn
        OleDbSelectCommand1.Connection = DbConn
        OleDbUpdateCommand1.Connection = DbConn
        OleDbDeleteCommand2.Connection = DbConn
        OleDbInsertCommand2.Connection = DbConn
        OleDbSelectCommand2.Connection = DbConn
        OleDbUpdateCommand2.Connection = DbConn
        OleDbDeleteCommand3.Connection = DbConn
        OleDbInsertCommand3.Connection = DbConn
        OleDbSelectCommand3.Connection = DbConn
        OleDbUpdateCommand3.Connection = DbConn
        OleDbDeleteCommand4.Connection = DbConn
        OleDbInsertCommand4.Connection = DbConn
        OleDbSelectCommand4.Connection = DbConn
        OleDbUpdateCommand4.Connection = DbConn
        OleDbDeleteCommand5.Connection = DbConn
        OleDbInsertCommand5.Connection = DbConn
        OleDbSelectCommand5.Connection = DbConn
        OleDbUpdateCommand5.Connection = DbConn
        OleDbCommand1.Connection = DbConn
        OleDbCommand2.Connection = DbConn
        OleDbCommand3.Connection = DbConn
        OleDbCommand4.Connection = DbConn
        OleDbCommand5.Connection = DbConn
        OleDbCommand6.Connection = DbConn
        OleDbCommand7.Connection = DbConn
        OleDbCommand8.Connection = DbConn
        comGetIDValue.Connection = DbConn
        '
        qbd = DsQB
        LoadSites()
        base.SetShowAllSites(qbd, False)
        LoadSettings()
        DVTxns.Table = qbd.Transaction
        ' Only rows with Status below 5 stay visible, ordered by Status and then RefN within each
        ' status.
        DVTxns.RowFilter = "Status < 5"
        DVTxns.Sort = "Status, RefN"
        ' The pattern is the first letter of TxnShort plus "*.txt", so "SO" gives "S*.txt".
        ' Substring(0, 1) throws if TxnShort is empty.
        Pattern = (Globals.base.TxnShort.Substring(0, 1) & "*.txt")
        ' ScnPat is built only when quantity barcodes are on, so prefix "Q" and suffix "#" give
        ' "Q*#". Otherwise it stays Nothing.
        If My.Settings.QtyBarcode Then ScnPat = My.Settings.QtyPrefix & "*" & My.Settings.QtySuffix
        ' When ShipVia is off, TxnFilter stays Nothing, and VB treats Nothing <> "" as False, so
        ' no leading " AND " is added on the next lines.
        If My.Settings.ShipVia Then TxnFilter = "(Not ShipMethod Is Null)"
        If My.Settings.TBPrint Then
            If TxnFilter <> "" Then TxnFilter &= " AND "
            ' With both settings on, the filter reads "(Not ShipMethod Is Null) AND IsToBePrinted
            ' = " followed by the TBPrintDir value as text.
            TxnFilter &= "IsToBePrinted = " & My.Settings.TBPrintDir
        End If
        ShipDateOn = My.Settings.ShowFilterShipDate
        '
        BSDevice.DataSource = m_devices
        ' Devices are ordered by the Registered column first and then by their Display text.
        BSDevice.Sort = "Registered, Display"
        CmbDevice.DisplayMember = "Display"
        ' The selection is cleared first, so the lookup below starts from no selected device.
        CmbDevice.SelectedIndex = -1
        Try
            ' If the last used device is not found, the negative index falls back to the first
            ' entry. With an empty list, setting index 0 throws, and the empty Catch leaves the
            ' combo with no selection.
            Dim index As Integer = GetDeviceIndex(My.MySettings.Default.LastRemoteDevice)
            If index < 0 Then index = 0
            CmbDevice.SelectedIndex = index
        Catch ex As Exception
        End Try
        TopMost = False
    End Sub

    'Form 개체의 Dispose 메서드는 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, while the base form's
        ' Dispose runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
