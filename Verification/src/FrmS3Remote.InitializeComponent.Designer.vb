Partial Class FrmS3Remote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmS3Remote))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BtOpen = New System.Windows.Forms.ToolStripButton
        Me.BtShort = New System.Windows.Forms.ToolStripButton
        Me.BtFilled = New System.Windows.Forms.ToolStripButton
        Me.BtOver = New System.Windows.Forms.ToolStripButton
        Me.BtClosed = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BtReg = New System.Windows.Forms.ToolStripButton
        Me.BtName = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.LblDCon = New System.Windows.Forms.ToolStripLabel
        Me.LblDDis = New System.Windows.Forms.ToolStripLabel
        Me.LblDUnReg = New System.Windows.Forms.ToolStripLabel
        Me.LblDReg = New System.Windows.Forms.ToolStripLabel
        Me.LblDDemo = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BtPrintSetupSheet = New System.Windows.Forms.ToolStripButton
        Me.BtRefresh = New System.Windows.Forms.ToolStripButton
        Me.SS = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblPath = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblCon = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblDis = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmbDevice = New System.Windows.Forms.ComboBox
        Me.BSDevice = New System.Windows.Forms.BindingSource(Me.components)
        Me.ChShipDateFilter = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DPShip = New System.Windows.Forms.DateTimePicker
        Me.DAItemList = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DAUpdateLI = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DADeviceList = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DACheckedOut = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DVTxns = New System.Data.DataView
        Me.comGetIDValue = New System.Data.OleDb.OleDbCommand
        Me.PnMain = New System.Windows.Forms.TableLayoutPanel
        Me.PBar = New System.Windows.Forms.ProgressBar
        Me.LVTxnsOut = New System.Windows.Forms.ListView
        Me.LVCHHTxnID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVCHHTxnN = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVCHHStatus = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVTxns = New System.Windows.Forms.ListView
        Me.LVCTxnID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVCTxnNum = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVCStatus = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Export = New System.Windows.Forms.Button
        Me.Import = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtClose = New System.Windows.Forms.Button
        Me.BW = New System.ComponentModel.BackgroundWorker
        Me.DALIDetail = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.DAUpdates = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DACheckedOutLines = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.TimerS3Refresh = New System.Windows.Forms.Timer(Me.components)
        Me.DsDeviceData = New Verification.DeviceData
        Me.DVHH = New System.Data.DataView
        Me.ToolStrip1.SuspendLayout()
        Me.SS.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BSDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVTxns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DsDeviceData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVHH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtOpen, Me.BtShort, Me.BtFilled, Me.BtOver, Me.BtClosed, Me.ToolStripSeparator2, Me.BtReg, Me.BtName, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.LblDCon, Me.LblDDis, Me.LblDUnReg, Me.LblDReg, Me.LblDDemo, Me.ToolStripSeparator3, Me.BtPrintSetupSheet, Me.BtRefresh})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(559, 69)
        Me.ToolStrip1.TabIndex = 25
        '
        'BtOpen
        '
        Me.BtOpen.Image = Global.Verification.My.Resources.Resources.Blank
        Me.BtOpen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtOpen.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(125, 20)
        Me.BtOpen.Text = "Open #TxnShort#s"
        Me.BtOpen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtShort
        '
        Me.BtShort.Image = Global.Verification.My.Resources.Resources.Blank
        Me.BtShort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtShort.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtShort.Name = "BtShort"
        Me.BtShort.Size = New System.Drawing.Size(124, 20)
        Me.BtShort.Text = "Short #TxnShort#s"
        Me.BtShort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtFilled
        '
        Me.BtFilled.Image = Global.Verification.My.Resources.Resources.Blank
        Me.BtFilled.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtFilled.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtFilled.Name = "BtFilled"
        Me.BtFilled.Size = New System.Drawing.Size(169, 20)
        Me.BtFilled.Text = "#Completed# #TxnShort#s"
        Me.BtFilled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtOver
        '
        Me.BtOver.Image = Global.Verification.My.Resources.Resources.Blank
        Me.BtOver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtOver.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtOver.Name = "BtOver"
        Me.BtOver.Size = New System.Drawing.Size(121, 20)
        Me.BtOver.Text = "Over #TxnShort#s"
        Me.BtOver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtClosed
        '
        Me.BtClosed.Image = Global.Verification.My.Resources.Resources.Blank
        Me.BtClosed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtClosed.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtClosed.Name = "BtClosed"
        Me.BtClosed.Size = New System.Drawing.Size(132, 20)
        Me.BtClosed.Text = "Closed #TxnShort#s"
        Me.BtClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'BtReg
        '
        Me.BtReg.Enabled = False
        Me.BtReg.Image = Global.Verification.My.Resources.Resources.Key_16x16
        Me.BtReg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtReg.ImageTransparentColor = System.Drawing.Color.Red
        Me.BtReg.Name = "BtReg"
        Me.BtReg.Size = New System.Drawing.Size(107, 20)
        Me.BtReg.Text = "Register Device"
        Me.BtReg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtName
        '
        Me.BtName.Enabled = False
        Me.BtName.Image = Global.Verification.My.Resources.Resources.ERASE02
        Me.BtName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtName.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtName.Name = "BtName"
        Me.BtName.Size = New System.Drawing.Size(108, 20)
        Me.BtName.Text = "Re&name Device"
        Me.BtName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(95, 14)
        Me.ToolStripLabel1.Text = "Device Status:"
        '
        'LblDCon
        '
        Me.LblDCon.AutoToolTip = True
        Me.LblDCon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDCon.Image = Global.Verification.My.Resources.Resources.connect
        Me.LblDCon.Margin = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.LblDCon.Name = "LblDCon"
        Me.LblDCon.Size = New System.Drawing.Size(16, 16)
        Me.LblDCon.Text = "Device Directory Connected"
        Me.LblDCon.Visible = False
        '
        'LblDDis
        '
        Me.LblDDis.AutoToolTip = True
        Me.LblDDis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDDis.Image = Global.Verification.My.Resources.Resources.disconnect
        Me.LblDDis.Margin = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.LblDDis.Name = "LblDDis"
        Me.LblDDis.Size = New System.Drawing.Size(16, 16)
        Me.LblDDis.Text = "Device Directory Disconnected"
        '
        'LblDUnReg
        '
        Me.LblDUnReg.AutoToolTip = True
        Me.LblDUnReg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDUnReg.Image = Global.Verification.My.Resources.Resources.ProtectFormHS
        Me.LblDUnReg.Margin = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.LblDUnReg.Name = "LblDUnReg"
        Me.LblDUnReg.Size = New System.Drawing.Size(16, 16)
        Me.LblDUnReg.Text = "Device Not Registered"
        Me.LblDUnReg.Visible = False
        '
        'LblDReg
        '
        Me.LblDReg.AutoToolTip = True
        Me.LblDReg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDReg.Image = Global.Verification.My.Resources.Resources.Key_16x16
        Me.LblDReg.Margin = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.LblDReg.Name = "LblDReg"
        Me.LblDReg.Size = New System.Drawing.Size(16, 16)
        Me.LblDReg.Text = "Device Registered"
        Me.LblDReg.Visible = False
        '
        'LblDDemo
        '
        Me.LblDDemo.AutoToolTip = True
        Me.LblDDemo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDDemo.Image = Global.Verification.My.Resources.Resources.clock
        Me.LblDDemo.Margin = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.LblDDemo.Name = "LblDDemo"
        Me.LblDDemo.Size = New System.Drawing.Size(16, 16)
        Me.LblDDemo.Text = "Device Availble for Demo Period"
        Me.LblDDemo.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'BtPrintSetupSheet
        '
        Me.BtPrintSetupSheet.AutoToolTip = False
        Me.BtPrintSetupSheet.Image = Global.Verification.My.Resources.Resources.barpage
        Me.BtPrintSetupSheet.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtPrintSetupSheet.Name = "BtPrintSetupSheet"
        Me.BtPrintSetupSheet.Size = New System.Drawing.Size(117, 20)
        Me.BtPrintSetupSheet.Text = "Print Setup Sheet"
        Me.BtPrintSetupSheet.ToolTipText = "Print Remote Device Setup Sheet"
        '
        'BtRefresh
        '
        Me.BtRefresh.AutoToolTip = False
        Me.BtRefresh.Image = Global.Verification.My.Resources.Resources.Refresh
        Me.BtRefresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtRefresh.Name = "BtRefresh"
        Me.BtRefresh.Size = New System.Drawing.Size(128, 20)
        Me.BtRefresh.Text = "Refresh Cloud Data"
        Me.BtRefresh.ToolTipText = "Print Remote Device Setup Sheet"
        '
        'SS
        '
        Me.SS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.LblPath, Me.LblCon, Me.LblDis})
        Me.SS.Location = New System.Drawing.Point(0, 372)
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(559, 25)
        Me.SS.TabIndex = 26
        Me.SS.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(100, 20)
        Me.ToolStripStatusLabel1.Text = "Remote Location:"
        '
        'LblPath
        '
        Me.LblPath.AutoToolTip = True
        Me.LblPath.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.LblPath.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.LblPath.Name = "LblPath"
        Me.LblPath.Size = New System.Drawing.Size(424, 20)
        Me.LblPath.Spring = True
        Me.LblPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCon
        '
        Me.LblCon.AutoToolTip = True
        Me.LblCon.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.LblCon.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.LblCon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblCon.Image = Global.Verification.My.Resources.Resources.connect
        Me.LblCon.Name = "LblCon"
        Me.LblCon.Size = New System.Drawing.Size(20, 20)
        Me.LblCon.Text = "Remote Directory Connected"
        '
        'LblDis
        '
        Me.LblDis.AutoToolTip = True
        Me.LblDis.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.LblDis.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.LblDis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LblDis.Image = Global.Verification.My.Resources.Resources.disconnect
        Me.LblDis.Name = "LblDis"
        Me.LblDis.Size = New System.Drawing.Size(20, 20)
        Me.LblDis.Text = "Remote Path Disconnected"
        Me.LblDis.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CmbDevice)
        Me.Panel1.Controls.Add(Me.ChShipDateFilter)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DPShip)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(559, 25)
        Me.Panel1.TabIndex = 27
        '
        'CmbDevice
        '
        Me.CmbDevice.DataSource = Me.BSDevice
        Me.CmbDevice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbDevice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDevice.FormattingEnabled = True
        Me.CmbDevice.Location = New System.Drawing.Point(52, 0)
        Me.CmbDevice.Name = "CmbDevice"
        Me.CmbDevice.Size = New System.Drawing.Size(192, 21)
        Me.CmbDevice.TabIndex = 5
        '
        'ChShipDateFilter
        '
        Me.ChShipDateFilter.AutoSize = True
        Me.ChShipDateFilter.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChShipDateFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChShipDateFilter.Location = New System.Drawing.Point(244, 0)
        Me.ChShipDateFilter.Name = "ChShipDateFilter"
        Me.ChShipDateFilter.Size = New System.Drawing.Size(218, 25)
        Me.ChShipDateFilter.TabIndex = 11
        Me.ChShipDateFilter.Text = "Show #TxnShort#s with #DATE#:"
        Me.ChShipDateFilter.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Device:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DPShip
        '
        Me.DPShip.Dock = System.Windows.Forms.DockStyle.Right
        Me.DPShip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DPShip.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DPShip.Location = New System.Drawing.Point(462, 0)
        Me.DPShip.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DPShip.Name = "DPShip"
        Me.DPShip.Size = New System.Drawing.Size(97, 20)
        Me.DPShip.TabIndex = 12
        '
        'DAItemList
        '
        Me.DAItemList.DeleteCommand = Me.OleDbCommand1
        Me.DAItemList.InsertCommand = Me.OleDbCommand2
        Me.DAItemList.SelectCommand = Me.OleDbCommand3
        Me.DAItemList.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ItemList", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Type", "Type"), New System.Data.Common.DataColumnMapping("CF1", "CF1"), New System.Data.Common.DataColumnMapping("CF2", "CF2"), New System.Data.Common.DataColumnMapping("CF3", "CF3"), New System.Data.Common.DataColumnMapping("CF4", "CF4"), New System.Data.Common.DataColumnMapping("CF5", "CF5"), New System.Data.Common.DataColumnMapping("CF6", "CF6"), New System.Data.Common.DataColumnMapping("CF7", "CF7"), New System.Data.Common.DataColumnMapping("CF8", "CF8"), New System.Data.Common.DataColumnMapping("CF9", "CF9"), New System.Data.Common.DataColumnMapping("HasSerial", "HasSerial"), New System.Data.Common.DataColumnMapping("HasLot", "HasLot"), New System.Data.Common.DataColumnMapping("UOM", "UOM"), New System.Data.Common.DataColumnMapping("CF10", "CF10"), New System.Data.Common.DataColumnMapping("CF11", "CF11"), New System.Data.Common.DataColumnMapping("CF12", "CF12"), New System.Data.Common.DataColumnMapping("CF13", "CF13"), New System.Data.Common.DataColumnMapping("CF14", "CF14"), New System.Data.Common.DataColumnMapping("CF15", "CF15"), New System.Data.Common.DataColumnMapping("CF16", "CF16"), New System.Data.Common.DataColumnMapping("CF17", "CF17")})})
        Me.DAItemList.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM ItemList WHERE (Name = ?)"
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 159, "Name"), New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 0, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 0, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 0, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 0, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 0, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 0, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 0, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 0, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 0, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.[Boolean], 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT Name, Type, CF1, CF2, CF3, CF4, CF5, CF6, CF7, CF8, CF9, CF10, CF11, CF12," & _
            " CF13, CF14, CF15, CF16, CF17, HasSerial, HasLot, UOM FROM ItemList"
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 0, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 0, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 0, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 0, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 0, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 0, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 0, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 0, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 0, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.[Boolean], 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM"), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DAUpdateLI
        '
        Me.DAUpdateLI.DeleteCommand = Me.OleDbCommand5
        Me.DAUpdateLI.InsertCommand = Me.OleDbCommand6
        Me.DAUpdateLI.SelectCommand = Me.OleDbCommand7
        Me.DAUpdateLI.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "UpdateLI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Value", "Value"), New System.Data.Common.DataColumnMapping("Qty", "Qty"), New System.Data.Common.DataColumnMapping("SLType", "SLType")})})
        Me.DAUpdateLI.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "DELETE FROM UpdateLI WHERE (ID = ? AND [Value] = ?)"
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO UpdateLI (ID, [Value], Qty, SLType) VALUES ( ?, ?, ?, ?)"
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT ID, [Value], Qty, SLType FROM UpdateLI"
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "UPDATE UpdateLI SET Qty = ?, SLType = ? WHERE (ID = ? AND [Value] = ?)"
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DADeviceList
        '
        Me.DADeviceList.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DADeviceList.InsertCommand = Me.OleDbInsertCommand1
        Me.DADeviceList.SelectCommand = Me.OleDbSelectCommand1
        Me.DADeviceList.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "DeviceList", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Name", "Name")})})
        Me.DADeviceList.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM DeviceList WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO DeviceList (ID, Name) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.VarWChar, 255, "ID"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 25, "Name")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, Name FROM DeviceList"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE DeviceList SET Name = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 25, "Name"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DACheckedOut
        '
        Me.DACheckedOut.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DACheckedOut.InsertCommand = Me.OleDbInsertCommand2
        Me.DACheckedOut.SelectCommand = Me.OleDbSelectCommand2
        Me.DACheckedOut.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CheckedOut", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TxnID", "TxnID"), New System.Data.Common.DataColumnMapping("RefN", "RefN"), New System.Data.Common.DataColumnMapping("DeviceID", "DeviceID"), New System.Data.Common.DataColumnMapping("Entity", "Entity"), New System.Data.Common.DataColumnMapping("OldStatus", "OldStatus"), New System.Data.Common.DataColumnMapping("Class", "Class"), New System.Data.Common.DataColumnMapping("PON", "PON")})})
        Me.DACheckedOut.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM CheckedOut WHERE (TxnID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.WChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.WChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("DeviceID", System.Data.OleDb.OleDbType.WChar, 255, "DeviceID"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.WChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("OldStatus", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OldStatus"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.WChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("Addr1City", System.Data.OleDb.OleDbType.WChar, 31, "Addr1City"), New System.Data.OleDb.OleDbParameter("Addr1Line1", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line1"), New System.Data.OleDb.OleDbParameter("Addr1Line2", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line2"), New System.Data.OleDb.OleDbParameter("Addr1Line3", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line3"), New System.Data.OleDb.OleDbParameter("Addr1Line4", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line4"), New System.Data.OleDb.OleDbParameter("Addr1State", System.Data.OleDb.OleDbType.WChar, 21, "Addr1State"), New System.Data.OleDb.OleDbParameter("Addr1Zip", System.Data.OleDb.OleDbType.WChar, 13, "Addr1Zip"), New System.Data.OleDb.OleDbParameter("Addr2City", System.Data.OleDb.OleDbType.WChar, 31, "Addr2City"), New System.Data.OleDb.OleDbParameter("Addr2Line1", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line1"), New System.Data.OleDb.OleDbParameter("Addr2Line2", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line2"), New System.Data.OleDb.OleDbParameter("Addr2Line3", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line3"), New System.Data.OleDb.OleDbParameter("Addr2Line4", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line4"), New System.Data.OleDb.OleDbParameter("Addr2State", System.Data.OleDb.OleDbType.WChar, 21, "Addr2State"), New System.Data.OleDb.OleDbParameter("Addr2Zip", System.Data.OleDb.OleDbType.WChar, 13, "Addr2Zip"), New System.Data.OleDb.OleDbParameter("DDate", System.Data.OleDb.OleDbType.DBDate, 0, "DDate"), New System.Data.OleDb.OleDbParameter("DueDate", System.Data.OleDb.OleDbType.DBDate, 0, "DueDate"), New System.Data.OleDb.OleDbParameter("ShipMethod", System.Data.OleDb.OleDbType.WChar, 15, "ShipMethod"), New System.Data.OleDb.OleDbParameter("Msg", System.Data.OleDb.OleDbType.WChar, 101, "Msg"), New System.Data.OleDb.OleDbParameter("PON", System.Data.OleDb.OleDbType.WChar, 25, "PON")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.WChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("DeviceID", System.Data.OleDb.OleDbType.WChar, 255, "DeviceID"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.WChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("OldStatus", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OldStatus"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.WChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("Addr1City", System.Data.OleDb.OleDbType.WChar, 31, "Addr1City"), New System.Data.OleDb.OleDbParameter("Addr1Line1", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line1"), New System.Data.OleDb.OleDbParameter("Addr1Line2", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line2"), New System.Data.OleDb.OleDbParameter("Addr1Line3", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line3"), New System.Data.OleDb.OleDbParameter("Addr1Line4", System.Data.OleDb.OleDbType.WChar, 41, "Addr1Line4"), New System.Data.OleDb.OleDbParameter("Addr1State", System.Data.OleDb.OleDbType.WChar, 21, "Addr1State"), New System.Data.OleDb.OleDbParameter("Addr1Zip", System.Data.OleDb.OleDbType.WChar, 13, "Addr1Zip"), New System.Data.OleDb.OleDbParameter("Addr2City", System.Data.OleDb.OleDbType.WChar, 31, "Addr2City"), New System.Data.OleDb.OleDbParameter("Addr2Line1", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line1"), New System.Data.OleDb.OleDbParameter("Addr2Line2", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line2"), New System.Data.OleDb.OleDbParameter("Addr2Line3", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line3"), New System.Data.OleDb.OleDbParameter("Addr2Line4", System.Data.OleDb.OleDbType.WChar, 41, "Addr2Line4"), New System.Data.OleDb.OleDbParameter("Addr2State", System.Data.OleDb.OleDbType.WChar, 21, "Addr2State"), New System.Data.OleDb.OleDbParameter("Addr2Zip", System.Data.OleDb.OleDbType.WChar, 13, "Addr2Zip"), New System.Data.OleDb.OleDbParameter("DDate", System.Data.OleDb.OleDbType.DBDate, 0, "DDate"), New System.Data.OleDb.OleDbParameter("DueDate", System.Data.OleDb.OleDbType.DBDate, 0, "DueDate"), New System.Data.OleDb.OleDbParameter("ShipMethod", System.Data.OleDb.OleDbType.WChar, 15, "ShipMethod"), New System.Data.OleDb.OleDbParameter("Msg", System.Data.OleDb.OleDbType.WChar, 101, "Msg"), New System.Data.OleDb.OleDbParameter("PON", System.Data.OleDb.OleDbType.WChar, 25, "PON"), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'comGetIDValue
        '
        Me.comGetIDValue.CommandText = "SELECT @@IDENTITY"
        '
        'PnMain
        '
        Me.PnMain.ColumnCount = 3
        Me.PnMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PnMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.PnMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PnMain.Controls.Add(Me.PBar, 0, 3)
        Me.PnMain.Controls.Add(Me.LVTxnsOut, 2, 1)
        Me.PnMain.Controls.Add(Me.LVTxns, 0, 1)
        Me.PnMain.Controls.Add(Me.Label5, 0, 0)
        Me.PnMain.Controls.Add(Me.Label6, 2, 0)
        Me.PnMain.Controls.Add(Me.Export, 0, 2)
        Me.PnMain.Controls.Add(Me.Import, 2, 2)
        Me.PnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMain.Enabled = False
        Me.PnMain.Location = New System.Drawing.Point(0, 94)
        Me.PnMain.Name = "PnMain"
        Me.PnMain.RowCount = 4
        Me.PnMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.PnMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PnMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.PnMain.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.PnMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PnMain.Size = New System.Drawing.Size(559, 254)
        Me.PnMain.TabIndex = 29
        '
        'PBar
        '
        Me.PnMain.SetColumnSpan(Me.PBar, 3)
        Me.PBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBar.Location = New System.Drawing.Point(3, 237)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(553, 14)
        Me.PBar.TabIndex = 0
        Me.PBar.Visible = False
        '
        'LVTxnsOut
        '
        Me.LVTxnsOut.AutoArrange = False
        Me.LVTxnsOut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVCHHTxnID, Me.LVCHHTxnN, Me.LVCHHStatus})
        Me.LVTxnsOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVTxnsOut.FullRowSelect = True
        Me.LVTxnsOut.GridLines = True
        Me.LVTxnsOut.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVTxnsOut.HideSelection = False
        Me.LVTxnsOut.Location = New System.Drawing.Point(285, 19)
        Me.LVTxnsOut.Name = "LVTxnsOut"
        Me.LVTxnsOut.Size = New System.Drawing.Size(271, 180)
        Me.LVTxnsOut.TabIndex = 12
        Me.LVTxnsOut.UseCompatibleStateImageBehavior = False
        Me.LVTxnsOut.View = System.Windows.Forms.View.Details
        '
        'LVCHHTxnID
        '
        Me.LVCHHTxnID.Width = 0
        '
        'LVCHHTxnN
        '
        Me.LVCHHTxnN.Text = "#TxnShort# #"
        Me.LVCHHTxnN.Width = 113
        '
        'LVCHHStatus
        '
        Me.LVCHHStatus.Text = "Status"
        Me.LVCHHStatus.Width = 105
        '
        'LVTxns
        '
        Me.LVTxns.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LVTxns.AutoArrange = False
        Me.LVTxns.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVCTxnID, Me.LVCTxnNum, Me.LVCStatus})
        Me.LVTxns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVTxns.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVTxns.FullRowSelect = True
        Me.LVTxns.GridLines = True
        Me.LVTxns.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVTxns.HideSelection = False
        Me.LVTxns.Location = New System.Drawing.Point(3, 19)
        Me.LVTxns.Name = "LVTxns"
        Me.LVTxns.Size = New System.Drawing.Size(271, 180)
        Me.LVTxns.TabIndex = 11
        Me.LVTxns.UseCompatibleStateImageBehavior = False
        Me.LVTxns.View = System.Windows.Forms.View.Details
        '
        'LVCTxnID
        '
        Me.LVCTxnID.Width = 0
        '
        'LVCTxnNum
        '
        Me.LVCTxnNum.Text = "#TxnShort# #"
        Me.LVCTxnNum.Width = 120
        '
        'LVCStatus
        '
        Me.LVCStatus.Text = "Status"
        Me.LVCStatus.Width = 96
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(271, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "#TxnShort#s Available"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(285, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(271, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "#TxnShort#s On Handheld Device"
        '
        'Export
        '
        Me.Export.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Export.Location = New System.Drawing.Point(3, 205)
        Me.Export.Name = "Export"
        Me.Export.Size = New System.Drawing.Size(271, 26)
        Me.Export.TabIndex = 12
        Me.Export.Text = "Export Selected #TxnShort#(s) >>"
        '
        'Import
        '
        Me.Import.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Import.Location = New System.Drawing.Point(285, 205)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(271, 26)
        Me.Import.TabIndex = 13
        Me.Import.Text = "<< Import Selected #TxnShort#(s)"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.BtClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 348)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(559, 24)
        Me.Panel2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(447, 24)
        Me.Label2.TabIndex = 16
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtClose
        '
        Me.BtClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtClose.Location = New System.Drawing.Point(447, 0)
        Me.BtClose.Name = "BtClose"
        Me.BtClose.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtClose.Size = New System.Drawing.Size(112, 24)
        Me.BtClose.TabIndex = 15
        Me.BtClose.Text = "Close"
        '
        'BW
        '
        Me.BW.WorkerSupportsCancellation = True
        '
        'DALIDetail
        '
        Me.DALIDetail.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DALIDetail.InsertCommand = Me.OleDbInsertCommand5
        Me.DALIDetail.SelectCommand = Me.OleDbSelectCommand5
        Me.DALIDetail.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LineDetailData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Item", "_Item"), New System.Data.Common.DataColumnMapping("Qty", "Qty"), New System.Data.Common.DataColumnMapping("TStamp", "TStamp"), New System.Data.Common.DataColumnMapping("TxnID", "TxnID"), New System.Data.Common.DataColumnMapping("Value", "Value"), New System.Data.Common.DataColumnMapping("RefN", "RefN"), New System.Data.Common.DataColumnMapping("Entity", "Entity"), New System.Data.Common.DataColumnMapping("Class", "Class"), New System.Data.Common.DataColumnMapping("Site", "Site"), New System.Data.Common.DataColumnMapping("SiteName", "SiteName"), New System.Data.Common.DataColumnMapping("TxnDeleted", "TxnDeleted"), New System.Data.Common.DataColumnMapping("Bin", "Bin"), New System.Data.Common.DataColumnMapping("BinName", "BinName")})})
        Me.DALIDetail.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM LineDetailData WHERE (Item = ?) AND (TxnID = ?) AND ([Value] = ?) AN" & _
            "D (Site = ?) AND (BIN =?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO LineDetailData(Item, Qty, TStamp, TxnID, [Value], RefN, Entity, Clas" & _
            "s, TxnDeleted, Site, SiteName, Bin, BinName) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?,?,?,?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.[Boolean], 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.[Boolean], 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName"), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DAUpdates
        '
        Me.DAUpdates.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DAUpdates.InsertCommand = Me.OleDbInsertCommand4
        Me.DAUpdates.SelectCommand = Me.OleDbSelectCommand4
        Me.DAUpdates.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Update", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Entity", "Entity"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Item", "_Item"), New System.Data.Common.DataColumnMapping("Qty", "Qty"), New System.Data.Common.DataColumnMapping("RefN", "RefN"), New System.Data.Common.DataColumnMapping("tStamp", "tStamp"), New System.Data.Common.DataColumnMapping("TxnID", "TxnID"), New System.Data.Common.DataColumnMapping("Who", "Who"), New System.Data.Common.DataColumnMapping("Unit", "Unit"), New System.Data.Common.DataColumnMapping("Conversion", "Conversion"), New System.Data.Common.DataColumnMapping("Site", "Site"), New System.Data.Common.DataColumnMapping("SiteName", "SiteName"), New System.Data.Common.DataColumnMapping("OrgSite", "OrgSite"), New System.Data.Common.DataColumnMapping("ItemType", "ItemType"), New System.Data.Common.DataColumnMapping("Bin", "Bin"), New System.Data.Common.DataColumnMapping("BinName", "BinName"), New System.Data.Common.DataColumnMapping("OrgBin", "OrgBin")})})
        Me.DAUpdates.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM [Update] WHERE (ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO [Update]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (Entity, Item, Qty, Ref" & _
            "N, tStamp, TxnID, Who, Unit, Conversion, Site, OrgSite, ItemType, Bin, OrgBin)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES     (?, ?, ?, ?, ?, ?, ?,?,?,?,?,?," & _
            "?,?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 15, "RefN"), New System.Data.OleDb.OleDbParameter("tStamp", System.Data.OleDb.OleDbType.[Date], 0, "tStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Who", System.Data.OleDb.OleDbType.VarWChar, 50, "Who"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("OrgSite", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgSite"), New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.VarWChar, 50, "ItemType"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(50, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("OrgBin", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgBin")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE [Update] SET Item = ?, Qty = ?, RefN = ?, tStamp = ?, TxnID = ?, Who = ?, " & _
            "Entity = ?, Unit =?, Conversion =?, Site = ?, OrgSite=?, ItemType=?, Bin = ?, Or" & _
            "gBin = ?  WHERE (ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 15, "RefN"), New System.Data.OleDb.OleDbParameter("tStamp", System.Data.OleDb.OleDbType.[Date], 0, "tStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Who", System.Data.OleDb.OleDbType.VarWChar, 50, "Who"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("OrgSite", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgSite"), New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.VarWChar, 50, "ItemType"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("OrgBin", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgBin"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DACheckedOutLines
        '
        Me.DACheckedOutLines.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DACheckedOutLines.InsertCommand = Me.OleDbInsertCommand3
        Me.DACheckedOutLines.SelectCommand = Me.OleDbSelectCommand3
        Me.DACheckedOutLines.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CheckedOutLines", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TxnID", "TxnID"), New System.Data.Common.DataColumnMapping("Item", "_Item"), New System.Data.Common.DataColumnMapping("LineQty", "LineQty"), New System.Data.Common.DataColumnMapping("PrevQty", "PrevQty"), New System.Data.Common.DataColumnMapping("Unit", "Unit"), New System.Data.Common.DataColumnMapping("Conversion", "Conversion"), New System.Data.Common.DataColumnMapping("Site", "Site"), New System.Data.Common.DataColumnMapping("SiteName", "SiteName"), New System.Data.Common.DataColumnMapping("Bin", "Bin"), New System.Data.Common.DataColumnMapping("BinName", "BinName")})})
        Me.DACheckedOutLines.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM CheckedOutLines WHERE (Item = ?) AND (TxnID = ?) AND (Site = ?) AND " & _
            "(BIN = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO CheckedOutLines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (TxnID, Item, LineQty, PrevQt" & _
            "y, Description, Unit, Conversion, Site, Bin)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES     (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 30, "TxnID"), New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("LineQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "LineQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PrevQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PrevQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 255, "Description"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE    CheckedOutLines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET              LineQty = ?, PrevQty = ?, " & _
            "Description = ?, Unit = ?, Conversion = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (Item = ?" & _
            ") AND (TxnID = ?) AND (Site = ?) AND (Bin = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LineQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "LineQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PrevQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PrevQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.WChar, 255, "Description"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.WChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.WChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TimerS3Refresh
        '
        Me.TimerS3Refresh.Interval = 3600000
        '
        'DsDeviceData
        '
        Me.DsDeviceData.DataSetName = "DeviceData"
        Me.DsDeviceData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsDeviceData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DVHH
        '
        Me.DVHH.RowFilter = "DeviceID = ''"
        Me.DVHH.Sort = "RefN"
        Me.DVHH.Table = Me.DsDeviceData.CheckedOut
        '
        'FrmS3Remote
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(559, 397)
        Me.Controls.Add(Me.PnMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(510, 300)
        Me.Name = "FrmS3Remote"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cloud Device Transfers"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SS.ResumeLayout(False)
        Me.SS.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.BSDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVTxns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DsDeviceData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVHH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
