#Region "Main Form"

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanTxnStatus = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LblClassLab = New System.Windows.Forms.Label
        Me.LblStatus = New System.Windows.Forms.Label
        Me.LblStatusLab = New System.Windows.Forms.Label
        Me.LblRefNum = New System.Windows.Forms.Label
        Me.LblRefNumLab = New System.Windows.Forms.Label
        Me.LblDate = New System.Windows.Forms.Label
        Me.LblDateLab = New System.Windows.Forms.Label
        Me.LblName = New System.Windows.Forms.Label
        Me.LblNameLab = New System.Windows.Forms.Label
        Me.LblClass = New System.Windows.Forms.Label
        Me.LblAddrLab1 = New System.Windows.Forms.Label
        Me.LblAddrLab2 = New System.Windows.Forms.Label
        Me.LblAddr1 = New System.Windows.Forms.Label
        Me.LblAddr2 = New System.Windows.Forms.Label
        Me.LblAddr3 = New System.Windows.Forms.Label
        Me.LblAddr4 = New System.Windows.Forms.Label
        Me.LblAddr5 = New System.Windows.Forms.Label
        Me.LblAddr6 = New System.Windows.Forms.Label
        Me.LblAddr7 = New System.Windows.Forms.Label
        Me.LblAddr8 = New System.Windows.Forms.Label
        Me.LblAddr9 = New System.Windows.Forms.Label
        Me.LblAddr10 = New System.Windows.Forms.Label
        Me.MuNewCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.MuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.MuGetTxns = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.MuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.MuPrev = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.MuLogOff = New System.Windows.Forms.ToolStripMenuItem
        Me.MuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MuView = New System.Windows.Forms.ToolStripMenuItem
        Me.MuViewItemList = New System.Windows.Forms.ToolStripMenuItem
        Me.MuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.MuTransfers = New System.Windows.Forms.ToolStripMenuItem
        Me.MuRemoteScanTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.MuCloudTransfers = New System.Windows.Forms.ToolStripMenuItem
        Me.MuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.MuProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.MuReportHeader = New System.Windows.Forms.ToolStripMenuItem
        Me.MuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MuHelpHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.MuContactUs = New System.Windows.Forms.ToolStripMenuItem
        Me.MuContactInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.MuSendEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.MuRegInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.MuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.DACustomFields = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DAItemList = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.ComDelete = New System.Data.OleDb.OleDbCommand
        Me.DVScanChanges = New System.Data.DataView
        Me.DVScanErrors = New System.Data.DataView
        Me.DetailScanTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DAUpdates = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DALIDetail = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.comGetIDValue = New System.Data.OleDb.OleDbCommand
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.Tabs = New Verification.TabControlEx
        Me.TabPageList = New Verification.TabPageEx
        Me.CmbBin = New System.Windows.Forms.ComboBox
        Me.BSBin = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsQbData = New Verification.QBData
        Me.DPShip = New System.Windows.Forms.DateTimePicker
        Me.ChShowShipDate = New System.Windows.Forms.CheckBox
        Me.LblBin = New System.Windows.Forms.Label
        Me.CmbSite = New System.Windows.Forms.ComboBox
        Me.LblSite = New System.Windows.Forms.Label
        Me.LblToDate = New System.Windows.Forms.Label
        Me.LblFromDate = New System.Windows.Forms.Label
        Me.LblToDateLab = New System.Windows.Forms.Label
        Me.LblFromDateLab = New System.Windows.Forms.Label
        Me.BtGetTxns = New System.Windows.Forms.Button
        Me.ChShowOpen = New System.Windows.Forms.CheckBox
        Me.ChShowClosed = New System.Windows.Forms.CheckBox
        Me.ChShowFilled = New System.Windows.Forms.CheckBox
        Me.ChCheckedOut = New System.Windows.Forms.CheckBox
        Me.ChShowOver = New System.Windows.Forms.CheckBox
        Me.ChShowShort = New System.Windows.Forms.CheckBox
        Me.GridList = New System.Windows.Forms.DataGridView
        Me.DGCListPON = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListRefN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListClass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListModify = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListDDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1L1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1L2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1L3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1L4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1City = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1State = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA1Zip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2L1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2L2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2L3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2L4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2City = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2State = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListA2Zip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListDueDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListMemo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListMsg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListItemCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListTotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCListStatus = New Verification.DataGridViewStatusTextColumn
        Me.DGCListOther = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVList = New System.Data.DataView
        Me.TabPageDetail = New Verification.TabPageEx
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GridErrors = New System.Windows.Forms.DataGridView
        Me.DGCDetailErrorsItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailErrorsStatus = New Verification.DataGridViewStatusTextColumn
        Me.DGCDetailErrorsDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVDetailErrors = New System.Data.DataView
        Me.GridDetail = New System.Windows.Forms.DataGridView
        Me.DGCDetailName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailOther1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailOther2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailStatus = New Verification.DataGridViewCStatusTextColumn
        Me.DGCDetailLoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailLineQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailPrevQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailScanQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailRemQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCDetailButton = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DVDetail = New System.Data.DataView
        Me.PanScanCode = New System.Windows.Forms.Panel
        Me.TxtScanCode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanDetailQty = New System.Windows.Forms.Panel
        Me.NUDDetail = New System.Windows.Forms.NumericUpDown
        Me.LblScanQty = New System.Windows.Forms.Label
        Me.BtDone = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChDetailShowOnlyCleared = New System.Windows.Forms.CheckBox
        Me.PanAddRem = New System.Windows.Forms.Panel
        Me.RBDetailRemove = New System.Windows.Forms.RadioButton
        Me.RbDetailAdd = New System.Windows.Forms.RadioButton
        Me.LblDetailSiteLbl = New System.Windows.Forms.Label
        Me.LblDetailSite = New System.Windows.Forms.Label
        Me.TabPageLineItems = New Verification.TabPageEx
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.GridLIErrors = New System.Windows.Forms.DataGridView
        Me.DGCLIErrorsStatus = New Verification.DataGridViewStatusTextColumn
        Me.DGCLIErrorsValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCLIErrorsDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVLIErrors = New System.Data.DataView
        Me.LblLITypeFor = New System.Windows.Forms.Label
        Me.LblLIItemName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtLIDelete = New System.Windows.Forms.Button
        Me.LblLIScanValue = New System.Windows.Forms.Label
        Me.TxtLIScan = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChLIShowOnlyCleared = New System.Windows.Forms.CheckBox
        Me.GridLineItem = New System.Windows.Forms.DataGridView
        Me.DGCLIValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCLIQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVLineItem = New System.Data.DataView
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.RBLINone = New System.Windows.Forms.RadioButton
        Me.RBLISerial = New System.Windows.Forms.RadioButton
        Me.RBLILot = New System.Windows.Forms.RadioButton
        Me.RowView = New Verification.TxnItemRowView
        Me.LblLITotal = New System.Windows.Forms.Label
        Me.ChLIDisableAdding = New System.Windows.Forms.CheckBox
        Me.NUDLIQty = New System.Windows.Forms.NumericUpDown
        Me.TabPageReport = New Verification.TabPageEx
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.GridSelectedMessages = New System.Windows.Forms.DataGridView
        Me.DGCUpdate2RefN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2SiteName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2BinName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2Entity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2Item = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2Who = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate2Time = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVReportSelected = New System.Data.DataView
        Me.GridMessages = New System.Windows.Forms.DataGridView
        Me.DGCUpdate1RefN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1SiteName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1BinName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1Entity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1Item = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1Who = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCUpdate1Time = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DVReportMessages = New System.Data.DataView
        Me.Label5 = New System.Windows.Forms.Label
        Me.ChReportSelectCurrent = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.BtReportDelete = New System.Windows.Forms.Button
        Me.BtReportSelectAll = New System.Windows.Forms.Button
        Me.BtReportSelect = New System.Windows.Forms.Button
        Me.BtReportUnselect = New System.Windows.Forms.Button
        Me.BtReportUnselectAll = New System.Windows.Forms.Button
        Me.BtReportSend = New System.Windows.Forms.Button
        Me.ChReportShowCurrent = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.DAUpdateLI = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DAUom = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DASite = New System.Data.OleDb.OleDbDataAdapter
        Me.DVQBFileInfo = New System.Data.DataView
        Me.PanTxnStatus.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DVScanChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVScanErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs.SuspendLayout()
        Me.TabPageList.SuspendLayout()
        CType(Me.BSBin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsQbData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDetail.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.GridErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVDetailErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanScanCode.SuspendLayout()
        Me.PanDetailQty.SuspendLayout()
        CType(Me.NUDDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAddRem.SuspendLayout()
        Me.TabPageLineItems.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.GridLIErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVLIErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVLineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.NUDLIQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageReport.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.GridSelectedMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVReportSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVReportMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        CType(Me.DVQBFileInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanTxnStatus
        Me.PanTxnStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanTxnStatus.BackColor = System.Drawing.SystemColors.Window
        Me.PanTxnStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanTxnStatus.Controls.Add(Me.TableLayoutPanel1)
        Me.PanTxnStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider.SetHelpNavigator(Me.PanTxnStatus, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanTxnStatus, "View Selected Document")
        Me.PanTxnStatus.Location = New System.Drawing.Point(3, 27)
        Me.PanTxnStatus.Name = "PanTxnStatus"
        Me.HelpProvider.SetShowHelp(Me.PanTxnStatus, True)
        Me.PanTxnStatus.Size = New System.Drawing.Size(629, 148)
        Me.PanTxnStatus.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.PanTxnStatus, "View Selected Document")
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblClassLab, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStatus, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStatusLab, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRefNum, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRefNumLab, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDate, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateLab, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNameLab, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblClass, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddrLab1, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddrLab2, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr1, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr2, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr3, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr4, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr5, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr6, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr7, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr8, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr9, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddr10, 3, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(625, 144)
        Me.TableLayoutPanel1.TabIndex = 12
        'LblClassLab
        Me.LblClassLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClassLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblClassLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblClassLab, "View Selected Document")
        Me.LblClassLab.Location = New System.Drawing.Point(3, 32)
        Me.LblClassLab.Name = "LblClassLab"
        Me.HelpProvider.SetShowHelp(Me.LblClassLab, True)
        Me.LblClassLab.Size = New System.Drawing.Size(105, 16)
        Me.LblClassLab.TabIndex = 8
        Me.LblClassLab.Text = "Class:"
        Me.LblClassLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblClassLab, "View Selected Document")
        'LblStatus
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblStatus, 2)
        Me.LblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblStatus, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblStatus, "View Selected Document")
        Me.LblStatus.Location = New System.Drawing.Point(493, 16)
        Me.LblStatus.Name = "LblStatus"
        Me.HelpProvider.SetShowHelp(Me.LblStatus, True)
        Me.LblStatus.Size = New System.Drawing.Size(129, 16)
        Me.LblStatus.TabIndex = 7
        Me.LblStatus.Text = "Label2"
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblStatus, "View Selected Document")
        'LblStatusLab
        Me.LblStatusLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStatusLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblStatusLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblStatusLab, "View Selected Document")
        Me.LblStatusLab.Location = New System.Drawing.Point(437, 16)
        Me.LblStatusLab.Name = "LblStatusLab"
        Me.HelpProvider.SetShowHelp(Me.LblStatusLab, True)
        Me.LblStatusLab.Size = New System.Drawing.Size(50, 16)
        Me.LblStatusLab.TabIndex = 6
        Me.LblStatusLab.Text = "Status:"
        Me.LblStatusLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblStatusLab, "View Selected Document")
        'LblRefNum
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblRefNum, 3)
        Me.LblRefNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRefNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblRefNum, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblRefNum, "View Selected Document")
        Me.LblRefNum.Location = New System.Drawing.Point(114, 16)
        Me.LblRefNum.Name = "LblRefNum"
        Me.HelpProvider.SetShowHelp(Me.LblRefNum, True)
        Me.LblRefNum.Size = New System.Drawing.Size(317, 16)
        Me.LblRefNum.TabIndex = 5
        Me.LblRefNum.Text = "Label1"
        Me.LblRefNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblRefNum, "View Selected Document")
        'LblRefNumLab
        Me.LblRefNumLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRefNumLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblRefNumLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblRefNumLab, "View Selected Document")
        Me.LblRefNumLab.Location = New System.Drawing.Point(3, 16)
        Me.LblRefNumLab.Name = "LblRefNumLab"
        Me.HelpProvider.SetShowHelp(Me.LblRefNumLab, True)
        Me.LblRefNumLab.Size = New System.Drawing.Size(105, 16)
        Me.LblRefNumLab.TabIndex = 4
        Me.LblRefNumLab.Text = "Invoice Number:"
        Me.LblRefNumLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblRefNumLab, "View Selected Document")
        'LblDate
        Me.LblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblDate, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblDate, "View Selected Document")
        Me.LblDate.Location = New System.Drawing.Point(542, 0)
        Me.LblDate.Name = "LblDate"
        Me.HelpProvider.SetShowHelp(Me.LblDate, True)
        Me.LblDate.Size = New System.Drawing.Size(80, 16)
        Me.LblDate.TabIndex = 3
        Me.LblDate.Text = "12/30/2000"
        Me.LblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblDate, "View Selected Document")
        'LblDateLab
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblDateLab, 2)
        Me.LblDateLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDateLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblDateLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblDateLab, "View Selected Document")
        Me.LblDateLab.Location = New System.Drawing.Point(437, 0)
        Me.LblDateLab.Name = "LblDateLab"
        Me.HelpProvider.SetShowHelp(Me.LblDateLab, True)
        Me.LblDateLab.Size = New System.Drawing.Size(99, 16)
        Me.LblDateLab.TabIndex = 2
        Me.LblDateLab.Text = "Date Expected:"
        Me.LblDateLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblDateLab, "View Selected Document")
        'LblName
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblName, 3)
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblName, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblName, "View Selected Document")
        Me.LblName.Location = New System.Drawing.Point(114, 0)
        Me.LblName.Name = "LblName"
        Me.HelpProvider.SetShowHelp(Me.LblName, True)
        Me.LblName.Size = New System.Drawing.Size(317, 16)
        Me.LblName.TabIndex = 1
        Me.LblName.Text = "Label1"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblName, "View Selected Document")
        'LblNameLab
        Me.LblNameLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNameLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblNameLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblNameLab, "View Selected Document")
        Me.LblNameLab.Location = New System.Drawing.Point(3, 0)
        Me.LblNameLab.Name = "LblNameLab"
        Me.HelpProvider.SetShowHelp(Me.LblNameLab, True)
        Me.LblNameLab.Size = New System.Drawing.Size(105, 16)
        Me.LblNameLab.TabIndex = 0
        Me.LblNameLab.Text = "Customer Name:"
        Me.LblNameLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblNameLab, "View Selected Document")
        'LblClass
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblClass, 6)
        Me.LblClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblClass, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblClass, "View Selected Document")
        Me.LblClass.Location = New System.Drawing.Point(114, 32)
        Me.LblClass.Name = "LblClass"
        Me.HelpProvider.SetShowHelp(Me.LblClass, True)
        Me.LblClass.Size = New System.Drawing.Size(508, 16)
        Me.LblClass.TabIndex = 9
        Me.LblClass.Text = "Label1"
        Me.LblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblClass, "View Selected Document")
        'LblAddrLab1
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddrLab1, 3)
        Me.LblAddrLab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddrLab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddrLab1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddrLab1, "View Selected Document")
        Me.LblAddrLab1.Location = New System.Drawing.Point(3, 48)
        Me.LblAddrLab1.Name = "LblAddrLab1"
        Me.HelpProvider.SetShowHelp(Me.LblAddrLab1, True)
        Me.LblAddrLab1.Size = New System.Drawing.Size(299, 16)
        Me.LblAddrLab1.TabIndex = 0
        Me.LblAddrLab1.Text = "Address:"
        Me.LblAddrLab1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddrLab1, "View Selected Document")
        'LblAddrLab2
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddrLab2, 4)
        Me.LblAddrLab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddrLab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddrLab2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddrLab2, "View Selected Document")
        Me.LblAddrLab2.Location = New System.Drawing.Point(308, 48)
        Me.LblAddrLab2.Name = "LblAddrLab2"
        Me.HelpProvider.SetShowHelp(Me.LblAddrLab2, True)
        Me.LblAddrLab2.Size = New System.Drawing.Size(314, 16)
        Me.LblAddrLab2.TabIndex = 0
        Me.LblAddrLab2.Text = "Address:"
        Me.LblAddrLab2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddrLab2, "View Selected Document")
        'LblAddr1
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr1, 3)
        Me.LblAddr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr1, "View Selected Document")
        Me.LblAddr1.Location = New System.Drawing.Point(3, 64)
        Me.LblAddr1.Name = "LblAddr1"
        Me.HelpProvider.SetShowHelp(Me.LblAddr1, True)
        Me.LblAddr1.Size = New System.Drawing.Size(299, 16)
        Me.LblAddr1.TabIndex = 1
        Me.LblAddr1.Text = "Label1"
        Me.LblAddr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr1, "View Selected Document")
        'LblAddr2
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr2, 3)
        Me.LblAddr2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr2, "View Selected Document")
        Me.LblAddr2.Location = New System.Drawing.Point(3, 80)
        Me.LblAddr2.Name = "LblAddr2"
        Me.HelpProvider.SetShowHelp(Me.LblAddr2, True)
        Me.LblAddr2.Size = New System.Drawing.Size(299, 16)
        Me.LblAddr2.TabIndex = 2
        Me.LblAddr2.Text = "Label1"
        Me.LblAddr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr2, "View Selected Document")
        'LblAddr3
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr3, 3)
        Me.LblAddr3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr3, "View Selected Document")
        Me.LblAddr3.Location = New System.Drawing.Point(3, 96)
        Me.LblAddr3.Name = "LblAddr3"
        Me.HelpProvider.SetShowHelp(Me.LblAddr3, True)
        Me.LblAddr3.Size = New System.Drawing.Size(299, 16)
        Me.LblAddr3.TabIndex = 3
        Me.LblAddr3.Text = "Label1"
        Me.LblAddr3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr3, "View Selected Document")
        'LblAddr4
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr4, 3)
        Me.LblAddr4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr4, "View Selected Document")
        Me.LblAddr4.Location = New System.Drawing.Point(3, 112)
        Me.LblAddr4.Name = "LblAddr4"
        Me.HelpProvider.SetShowHelp(Me.LblAddr4, True)
        Me.LblAddr4.Size = New System.Drawing.Size(299, 16)
        Me.LblAddr4.TabIndex = 4
        Me.LblAddr4.Text = "Label1"
        Me.LblAddr4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr4, "View Selected Document")
        'LblAddr5
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr5, 3)
        Me.LblAddr5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr5, "View Selected Document")
        Me.LblAddr5.Location = New System.Drawing.Point(3, 128)
        Me.LblAddr5.Name = "LblAddr5"
        Me.HelpProvider.SetShowHelp(Me.LblAddr5, True)
        Me.LblAddr5.Size = New System.Drawing.Size(299, 16)
        Me.LblAddr5.TabIndex = 5
        Me.LblAddr5.Text = "Label1"
        Me.LblAddr5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr5, "View Selected Document")
        'LblAddr6
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr6, 4)
        Me.LblAddr6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr6, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr6, "View Selected Document")
        Me.LblAddr6.Location = New System.Drawing.Point(308, 64)
        Me.LblAddr6.Name = "LblAddr6"
        Me.HelpProvider.SetShowHelp(Me.LblAddr6, True)
        Me.LblAddr6.Size = New System.Drawing.Size(314, 16)
        Me.LblAddr6.TabIndex = 1
        Me.LblAddr6.Text = "Label1"
        Me.LblAddr6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr6, "View Selected Document")
        'LblAddr7
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr7, 4)
        Me.LblAddr7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr7, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr7, "View Selected Document")
        Me.LblAddr7.Location = New System.Drawing.Point(308, 80)
        Me.LblAddr7.Name = "LblAddr7"
        Me.HelpProvider.SetShowHelp(Me.LblAddr7, True)
        Me.LblAddr7.Size = New System.Drawing.Size(314, 16)
        Me.LblAddr7.TabIndex = 2
        Me.LblAddr7.Text = "Label1"
        Me.LblAddr7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr7, "View Selected Document")
        'LblAddr8
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr8, 4)
        Me.LblAddr8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr8, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr8, "View Selected Document")
        Me.LblAddr8.Location = New System.Drawing.Point(308, 96)
        Me.LblAddr8.Name = "LblAddr8"
        Me.HelpProvider.SetShowHelp(Me.LblAddr8, True)
        Me.LblAddr8.Size = New System.Drawing.Size(314, 16)
        Me.LblAddr8.TabIndex = 3
        Me.LblAddr8.Text = "Label1"
        Me.LblAddr8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr8, "View Selected Document")
        'LblAddr9
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr9, 4)
        Me.LblAddr9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr9, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr9, "View Selected Document")
        Me.LblAddr9.Location = New System.Drawing.Point(308, 112)
        Me.LblAddr9.Name = "LblAddr9"
        Me.HelpProvider.SetShowHelp(Me.LblAddr9, True)
        Me.LblAddr9.Size = New System.Drawing.Size(314, 16)
        Me.LblAddr9.TabIndex = 4
        Me.LblAddr9.Text = "Label1"
        Me.LblAddr9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr9, "View Selected Document")
        'LblAddr10
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblAddr10, 4)
        Me.LblAddr10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAddr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblAddr10, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblAddr10, "View Selected Document")
        Me.LblAddr10.Location = New System.Drawing.Point(308, 128)
        Me.LblAddr10.Name = "LblAddr10"
        Me.HelpProvider.SetShowHelp(Me.LblAddr10, True)
        Me.LblAddr10.Size = New System.Drawing.Size(314, 16)
        Me.LblAddr10.TabIndex = 5
        Me.LblAddr10.Text = "Label1"
        Me.LblAddr10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblAddr10, "View Selected Document")
        'MuNewCompany
        Me.MuNewCompany.Image = Global.Verification.My.Resources.Resources.OPEN
        Me.MuNewCompany.ImageTransparentColor = System.Drawing.Color.Silver
        Me.MuNewCompany.Name = "MuNewCompany"
        Me.MuNewCompany.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MuNewCompany.Size = New System.Drawing.Size(261, 22)
        Me.MuNewCompany.Text = "Open New Company File ..."
        'MuFile
        Me.MuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuNewCompany, Me.MenuItem2, Me.MuGetTxns, Me.MenuItem1, Me.MuPrint, Me.MuPrev, Me.MenuItem4, Me.MuLogOff, Me.MuExit})
        Me.MuFile.Name = "MuFile"
        Me.MuFile.Size = New System.Drawing.Size(37, 20)
        Me.MuFile.Text = "&File"
        'MenuItem2
        Me.MenuItem2.Name = "MenuItem2"
        Me.MenuItem2.Size = New System.Drawing.Size(258, 6)
        'MuGetTxns
        Me.MuGetTxns.Name = "MuGetTxns"
        Me.MuGetTxns.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.MuGetTxns.Size = New System.Drawing.Size(261, 22)
        Me.MuGetTxns.Text = "&Get Txns ..."
        'MenuItem1
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Size = New System.Drawing.Size(258, 6)
        'MuPrint
        Me.MuPrint.Image = Global.Verification.My.Resources.Resources.Printer
        Me.MuPrint.Name = "MuPrint"
        Me.MuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MuPrint.Size = New System.Drawing.Size(261, 22)
        Me.MuPrint.Text = "&Print / Export ..."
        'MuPrev
        Me.MuPrev.Image = Global.Verification.My.Resources.Resources.PREVIEW
        Me.MuPrev.ImageTransparentColor = System.Drawing.Color.Silver
        Me.MuPrev.Name = "MuPrev"
        Me.MuPrev.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MuPrev.Size = New System.Drawing.Size(261, 22)
        Me.MuPrev.Text = "Previe&w ..."
        'MenuItem4
        Me.MenuItem4.Name = "MenuItem4"
        Me.MenuItem4.Size = New System.Drawing.Size(258, 6)
        'MuLogOff
        Me.MuLogOff.Image = Global.Verification.My.Resources.Resources.CHECKMRK
        Me.MuLogOff.Name = "MuLogOff"
        Me.MuLogOff.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MuLogOff.Size = New System.Drawing.Size(261, 22)
        Me.MuLogOff.Text = "&Log Off ..."
        'MuExit
        Me.MuExit.Image = Global.Verification.My.Resources.Resources.TRFFC14
        Me.MuExit.Name = "MuExit"
        Me.MuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.MuExit.Size = New System.Drawing.Size(261, 22)
        Me.MuExit.Text = "&Exit"
        'MuView
        Me.MuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuViewItemList, Me.MuSearch, Me.MenuItem3, Me.MuTransfers, Me.MuRemoteScanTerminal, Me.MuCloudTransfers})
        Me.MuView.Name = "MuView"
        Me.MuView.Size = New System.Drawing.Size(44, 20)
        Me.MuView.Text = "&View"
        'MuViewItemList
        Me.MuViewItemList.Image = Global.Verification.My.Resources.Resources.InvoiceTracker
        Me.MuViewItemList.Name = "MuViewItemList"
        Me.MuViewItemList.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.MuViewItemList.Size = New System.Drawing.Size(280, 22)
        Me.MuViewItemList.Text = "&Item List ..."
        'MuSearch
        Me.MuSearch.Image = Global.Verification.My.Resources.Resources.FIND
        Me.MuSearch.ImageTransparentColor = System.Drawing.Color.Silver
        Me.MuSearch.Name = "MuSearch"
        Me.MuSearch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MuSearch.Size = New System.Drawing.Size(280, 22)
        Me.MuSearch.Text = "S&earch Serial && Lot Numbers  ..."
        'MenuItem3
        Me.MenuItem3.Name = "MenuItem3"
        Me.MenuItem3.Size = New System.Drawing.Size(277, 6)
        'MuTransfers
        Me.MuTransfers.Image = Global.Verification.My.Resources.Resources.NET04
        Me.MuTransfers.Name = "MuTransfers"
        Me.MuTransfers.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.MuTransfers.Size = New System.Drawing.Size(280, 22)
        Me.MuTransfers.Text = "Local &Mobile Device ..."
        'MuRemoteScanTerminal
        Me.MuRemoteScanTerminal.Image = Global.Verification.My.Resources.Resources.NET01
        Me.MuRemoteScanTerminal.Name = "MuRemoteScanTerminal"
        Me.MuRemoteScanTerminal.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MuRemoteScanTerminal.Size = New System.Drawing.Size(280, 22)
        Me.MuRemoteScanTerminal.Text = "Remo&te Mobile Device ..."
        Me.MuRemoteScanTerminal.Visible = False
        'MuCloudTransfers
        Me.MuCloudTransfers.Image = Global.Verification.My.Resources.Resources.CLOUD
        Me.MuCloudTransfers.Name = "MuCloudTransfers"
        Me.MuCloudTransfers.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MuCloudTransfers.Size = New System.Drawing.Size(280, 22)
        Me.MuCloudTransfers.Text = "&Cloud Connected Device ..."
        'MuSettings
        Me.MuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuProperties, Me.MuReportHeader})
        Me.MuSettings.Name = "MuSettings"
        Me.MuSettings.Size = New System.Drawing.Size(61, 20)
        Me.MuSettings.Text = "&Settings"
        'MuProperties
        Me.MuProperties.Image = Global.Verification.My.Resources.Resources.WRENCH
        Me.MuProperties.Name = "MuProperties"
        Me.MuProperties.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.MuProperties.Size = New System.Drawing.Size(203, 22)
        Me.MuProperties.Text = "&Properties ..."
        'MuReportHeader
        Me.MuReportHeader.Image = Global.Verification.My.Resources.Resources.NOTE14
        Me.MuReportHeader.Name = "MuReportHeader"
        Me.MuReportHeader.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.MuReportHeader.Size = New System.Drawing.Size(203, 22)
        Me.MuReportHeader.Text = "&Report Header ..."
        'MuHelp
        Me.MuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuHelpHelp, Me.MenuItem5, Me.MuContactUs, Me.MuRegInfo, Me.MenuItem7, Me.MuAbout})
        Me.MuHelp.Name = "MuHelp"
        Me.MuHelp.Size = New System.Drawing.Size(44, 20)
        Me.MuHelp.Text = "&Help"
        'MuHelpHelp
        Me.MuHelpHelp.Image = Global.Verification.My.Resources.Resources.HELP
        Me.MuHelpHelp.ImageTransparentColor = System.Drawing.Color.Silver
        Me.MuHelpHelp.Name = "MuHelpHelp"
        Me.MuHelpHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MuHelpHelp.Size = New System.Drawing.Size(173, 22)
        Me.MuHelpHelp.Text = "&Help ..."
        'MenuItem5
        Me.MenuItem5.Name = "MenuItem5"
        Me.MenuItem5.Size = New System.Drawing.Size(170, 6)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

#End Region

End Class
#End Region
