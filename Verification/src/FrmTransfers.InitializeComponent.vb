Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTransfers))
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblStatus = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblProgram = New System.Windows.Forms.Label
        Me.Import = New System.Windows.Forms.Button
        Me.LVTxnsOut = New System.Windows.Forms.ListView
        Me.LVCHHTxnID = New System.Windows.Forms.ColumnHeader
        Me.LVCHHTxnN = New System.Windows.Forms.ColumnHeader
        Me.LVCHHStatus = New System.Windows.Forms.ColumnHeader
        Me.Label6 = New System.Windows.Forms.Label
        Me.Export = New System.Windows.Forms.Button
        Me.LVTxns = New System.Windows.Forms.ListView
        Me.LVCTxnID = New System.Windows.Forms.ColumnHeader
        Me.LVCTxnNum = New System.Windows.Forms.ColumnHeader
        Me.LVCStatus = New System.Windows.Forms.ColumnHeader
        Me.Label5 = New System.Windows.Forms.Label
        Me.PBar = New System.Windows.Forms.ProgressBar
        Me.DADeviceList = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DVTxns = New System.Data.DataView
        Me.DACheckedOut = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DACheckedOutLines = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ActionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblDeviceType = New System.Windows.Forms.Label
        Me.BtClose = New System.Windows.Forms.Button
        Me.Connect = New System.Windows.Forms.Button
        Me.TxtAction = New AutoTextBox
        Me.comGetIDValue = New System.Data.OleDb.OleDbCommand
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BtOpen = New System.Windows.Forms.ToolStripButton
        Me.BtShort = New System.Windows.Forms.ToolStripButton
        Me.BtFilled = New System.Windows.Forms.ToolStripButton
        Me.BtOver = New System.Windows.Forms.ToolStripButton
        Me.BtClosed = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BtRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BtName = New System.Windows.Forms.ToolStripButton
        Me.BtInstall = New System.Windows.Forms.ToolStripButton
        Me.BtRun = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChShipDateFilter = New System.Windows.Forms.CheckBox
        Me.DPShip = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.DsDeviceData = New Verification.DeviceData
        Me.DVHH = New System.Data.DataView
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
        CType(Me.DVTxns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DsDeviceData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVHH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "View Connection status")
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Status:"
        '
        'LblStatus
        '
        Me.LblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblStatus, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblStatus, "View Connection status")
        Me.LblStatus.Location = New System.Drawing.Point(54, 0)
        Me.LblStatus.Name = "LblStatus"
        Me.HelpProvider.SetShowHelp(Me.LblStatus, True)
        Me.LblStatus.Size = New System.Drawing.Size(265, 17)
        Me.LblStatus.TabIndex = 6
        Me.LblStatus.Text = "Disconnected"
        Me.LblStatus.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Label3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label3, "View Mobile Program Version Info")
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.HelpProvider.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Program Version:"
        '
        'LblProgram
        '
        Me.LblProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProgram.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblProgram, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblProgram, "View Mobile Program Version Info")
        Me.LblProgram.Location = New System.Drawing.Point(120, 0)
        Me.LblProgram.Name = "LblProgram"
        Me.HelpProvider.SetShowHelp(Me.LblProgram, True)
        Me.LblProgram.Size = New System.Drawing.Size(485, 16)
        Me.LblProgram.TabIndex = 8
        Me.LblProgram.Text = "Disconnected"
        Me.LblProgram.UseMnemonic = False
        '
        'Import
        '
        Me.Import.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Import, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Import, "Press to Get Selected Documents from the Device")
        Me.Import.Location = New System.Drawing.Point(308, 103)
        Me.Import.Name = "Import"
        Me.HelpProvider.SetShowHelp(Me.Import, True)
        Me.Import.Size = New System.Drawing.Size(294, 26)
        Me.Import.TabIndex = 13
        Me.Import.Text = "<< Import Selected #TxnShort#(s)"
        '
        'LVTxnsOut
        '
        Me.LVTxnsOut.AutoArrange = False
        Me.LVTxnsOut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVCHHTxnID, Me.LVCHHTxnN, Me.LVCHHStatus})
        Me.LVTxnsOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVTxnsOut.FullRowSelect = True
        Me.LVTxnsOut.GridLines = True
        Me.LVTxnsOut.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HelpProvider.SetHelpNavigator(Me.LVTxnsOut, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LVTxnsOut, "Select the Documents to Get from the Device")
        Me.LVTxnsOut.HideSelection = False
        Me.LVTxnsOut.Location = New System.Drawing.Point(308, 19)
        Me.LVTxnsOut.Name = "LVTxnsOut"
        Me.HelpProvider.SetShowHelp(Me.LVTxnsOut, True)
        Me.LVTxnsOut.Size = New System.Drawing.Size(294, 78)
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
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Label6, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label6, "Select the Documents to Get from the Device")
        Me.Label6.Location = New System.Drawing.Point(308, 0)
        Me.Label6.Name = "Label6"
        Me.HelpProvider.SetShowHelp(Me.Label6, True)
        Me.Label6.Size = New System.Drawing.Size(294, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "#TxnShort#s On Handheld Device"
        '
        'Export
        '
        Me.Export.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Export, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Export, "Press to Send Selected Documents to the Device")
        Me.Export.Location = New System.Drawing.Point(3, 103)
        Me.Export.Name = "Export"
        Me.HelpProvider.SetShowHelp(Me.Export, True)
        Me.Export.Size = New System.Drawing.Size(294, 26)
        Me.Export.TabIndex = 12
        Me.Export.Text = "Export Selected #TxnShort#(s) >>"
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
        Me.HelpProvider.SetHelpNavigator(Me.LVTxns, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LVTxns, "Select the Documents to Send to the Device")
        Me.LVTxns.HideSelection = False
        Me.LVTxns.Location = New System.Drawing.Point(3, 19)
        Me.LVTxns.Name = "LVTxns"
        Me.HelpProvider.SetShowHelp(Me.LVTxns, True)
        Me.LVTxns.Size = New System.Drawing.Size(294, 78)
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
        Me.HelpProvider.SetHelpNavigator(Me.Label5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label5, "Select the Documents to Send to the Device")
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.HelpProvider.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(294, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "#TxnShort#s Available"
        '
        'PBar
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.PBar, 3)
        Me.PBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.PBar, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PBar, "View File Transfer Progress")
        Me.PBar.Location = New System.Drawing.Point(3, 219)
        Me.PBar.Name = "PBar"
        Me.HelpProvider.SetShowHelp(Me.PBar, True)
        Me.PBar.Size = New System.Drawing.Size(599, 14)
        Me.PBar.TabIndex = 0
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
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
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
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO CheckedOutLines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (TxnID" & _
            ", Item, LineQty, PrevQty, Description, Unit, Conversion, Site, Bin)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES     (" & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?)"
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
        Me.OleDbUpdateCommand3.CommandText = "UPDATE    CheckedOutLines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET              LineQty = ?, " & _
            "PrevQty = ?, Description = ?, Unit = ?, Conversion = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (Item = ?) AND " & _
            "(TxnID = ?) AND (Site = ?) AND (Bin = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LineQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "LineQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PrevQty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PrevQty", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.WChar, 255, "Description"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.WChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.WChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 5000
        '
        'ActionTimer
        '
        Me.ActionTimer.Interval = 3000
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label2, "View Mobile Program Version Info")
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.HelpProvider.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(91, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Device Type:"
        '
        'LblDeviceType
        '
        Me.LblDeviceType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDeviceType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.LblDeviceType, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblDeviceType, "View Mobile Program Version Info")
        Me.LblDeviceType.Location = New System.Drawing.Point(91, 0)
        Me.LblDeviceType.Name = "LblDeviceType"
        Me.HelpProvider.SetShowHelp(Me.LblDeviceType, True)
        Me.LblDeviceType.Size = New System.Drawing.Size(514, 16)
        Me.LblDeviceType.TabIndex = 21
        Me.LblDeviceType.Text = "Disconnected"
        Me.LblDeviceType.UseMnemonic = False
        '
        'BtClose
        '
        Me.BtClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtClose, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtClose, "Press to Close")
        Me.BtClose.Location = New System.Drawing.Point(490, 240)
        Me.BtClose.Name = "BtClose"
        Me.BtClose.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.HelpProvider.SetShowHelp(Me.BtClose, True)
        Me.BtClose.Size = New System.Drawing.Size(112, 24)
        Me.BtClose.TabIndex = 15
        Me.BtClose.Text = "Close"
        '
        'Connect
        '
        Me.Connect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.Connect, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Connect, "Press to Toggle the Connection on and off")
        Me.Connect.Location = New System.Drawing.Point(3, 240)
        Me.Connect.Name = "Connect"
        Me.Connect.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.HelpProvider.SetShowHelp(Me.Connect, True)
        Me.Connect.Size = New System.Drawing.Size(184, 24)
        Me.Connect.TabIndex = 16
        Me.Connect.Text = "Connect"
        '
        'TxtAction
        '
        Me.TxtAction.AcceptsReturn = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtAction, 3)
        Me.TxtAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TxtAction, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtAction, "View Transfer Info")
        Me.TxtAction.HideSelection = False
        Me.TxtAction.Location = New System.Drawing.Point(3, 135)
        Me.TxtAction.Multiline = True
        Me.TxtAction.Name = "TxtAction"
        Me.TxtAction.ReadOnly = True
        Me.TxtAction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider.SetShowHelp(Me.TxtAction, True)
        Me.TxtAction.Size = New System.Drawing.Size(599, 78)
        Me.TxtAction.TabIndex = 1
        '
        'comGetIDValue
        '
        Me.comGetIDValue.CommandText = "SELECT @@IDENTITY"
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
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 159, "Name"), New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 0, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 0, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 0, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 0, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 0, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 0, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 0, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 0, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 0, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.Boolean, 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.Boolean, 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT Name, Type, CF1, CF2, CF3, CF4, CF5, CF6, CF7, CF8, CF9, CF10, CF11, CF12, " & _
            "CF13, CF14, CF15, CF16, CF17, HasSerial, HasLot, UOM FROM ItemList"
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 0, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 0, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 0, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 0, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 0, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 0, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 0, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 0, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 0, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.Boolean, 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.Boolean, 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM"), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO UpdateLI (ID, [Value], Qty, SLType) VALUES ( ?, ?, ?, ?)"
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.Integer, 0, "ID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT ID, [Value], Qty, SLType FROM UpdateLI"
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "UPDATE UpdateLI SET Qty = ?, SLType = ? WHERE (ID = ? AND [Value] = ?)"
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PBar, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LVTxnsOut, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LVTxns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Export, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Import, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtAction, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BtClose, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Connect, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 131)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(605, 267)
        Me.TableLayoutPanel1.TabIndex = 23
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtOpen, Me.BtShort, Me.BtFilled, Me.BtOver, Me.BtClosed, Me.ToolStripSeparator2, Me.BtRefresh, Me.ToolStripSeparator1, Me.BtName, Me.BtInstall, Me.BtRun})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(605, 69)
        Me.ToolStrip1.TabIndex = 24
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtOpen
        '
        Me.BtOpen.Image = My.Resources.Resources.Blank
        Me.BtOpen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtOpen.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(125, 20)
        Me.BtOpen.Text = "Open #TxnShort#s"
        Me.BtOpen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtShort
        '
        Me.BtShort.Image = My.Resources.Resources.Blank
        Me.BtShort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtShort.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtShort.Name = "BtShort"
        Me.BtShort.Size = New System.Drawing.Size(124, 20)
        Me.BtShort.Text = "Short #TxnShort#s"
        Me.BtShort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtFilled
        '
        Me.BtFilled.Image = My.Resources.Resources.Blank
        Me.BtFilled.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtFilled.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtFilled.Name = "BtFilled"
        Me.BtFilled.Size = New System.Drawing.Size(169, 20)
        Me.BtFilled.Text = "#Completed# #TxnShort#s"
        Me.BtFilled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtOver
        '
        Me.BtOver.Image = My.Resources.Resources.Blank
        Me.BtOver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtOver.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtOver.Name = "BtOver"
        Me.BtOver.Size = New System.Drawing.Size(121, 20)
        Me.BtOver.Text = "Over #TxnShort#s"
        Me.BtOver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtClosed
        '
        Me.BtClosed.Image = My.Resources.Resources.Blank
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
        'BtRefresh
        '
        Me.BtRefresh.Enabled = False
        Me.BtRefresh.Image = My.Resources.Resources.Refresh
        Me.BtRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRefresh.Name = "BtRefresh"
        Me.BtRefresh.Size = New System.Drawing.Size(66, 20)
        Me.BtRefresh.Text = "Re&fresh"
        Me.BtRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'BtName
        '
        Me.BtName.Enabled = False
        Me.BtName.Image = My.Resources.Resources.ERASE02
        Me.BtName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtName.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtName.Name = "BtName"
        Me.BtName.Size = New System.Drawing.Size(108, 20)
        Me.BtName.Text = "Re&name Device"
        Me.BtName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtInstall
        '
        Me.BtInstall.Enabled = False
        Me.BtInstall.Image = My.Resources.Resources.AutoRun
        Me.BtInstall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtInstall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtInstall.Name = "BtInstall"
        Me.BtInstall.Size = New System.Drawing.Size(161, 20)
        Me.BtInstall.Text = "&Install Mobile Verification"
        Me.BtInstall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtRun
        '
        Me.BtRun.Enabled = False
        Me.BtRun.Image = My.Resources.Resources.ARW04RT
        Me.BtRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtRun.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRun.Name = "BtRun"
        Me.BtRun.Size = New System.Drawing.Size(151, 20)
        Me.BtRun.Text = "&Run Mobile Verification"
        Me.BtRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.LblStatus)
        Me.Panel1.Controls.Add(Me.ChShipDateFilter)
        Me.Panel1.Controls.Add(Me.DPShip)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 82)
        Me.Panel1.MinimumSize = New System.Drawing.Size(0, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(605, 17)
        Me.Panel1.TabIndex = 25
        '
        'ChShipDateFilter
        '
        Me.ChShipDateFilter.AutoSize = True
        Me.ChShipDateFilter.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChShipDateFilter.Location = New System.Drawing.Point(319, 0)
        Me.ChShipDateFilter.Name = "ChShipDateFilter"
        Me.ChShipDateFilter.Size = New System.Drawing.Size(189, 17)
        Me.ChShipDateFilter.TabIndex = 7
        Me.ChShipDateFilter.Text = "Show #TxnShort#s with #DATE#:"
        Me.ChShipDateFilter.UseVisualStyleBackColor = True
        '
        'DPShip
        '
        Me.DPShip.Dock = System.Windows.Forms.DockStyle.Right
        Me.DPShip.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DPShip.Location = New System.Drawing.Point(508, 0)
        Me.DPShip.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DPShip.Name = "DPShip"
        Me.DPShip.Size = New System.Drawing.Size(97, 20)
        Me.DPShip.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblProgram)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 99)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(605, 16)
        Me.Panel2.TabIndex = 26
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblDeviceType)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 115)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(605, 16)
        Me.Panel3.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(0, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 28
        '
        'DsDeviceData
        '
        Me.DsDeviceData.DataSetName = "DeviceData"
        Me.DsDeviceData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsDeviceData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DVHH
        '
        Me.DVHH.Sort = "RefN"
        Me.DVHH.Table = Me.DsDeviceData.CheckedOut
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
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM LineDetailData WHERE (Item = ?) AND (TxnID = ?) AND ([Value] = ?) AND" & _
            " (Site = ?) AND (BIN =?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO LineDetailData(Item, Qty, TStamp, TxnID, [Value], RefN, Entity, Class" & _
            ", TxnDeleted, Site, SiteName, Bin, BinName) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            "?,?,?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.Boolean, 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName")})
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
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.Boolean, 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName"), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO [Update]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (Entity, Item, Qty, RefN, t" & _
            "Stamp, TxnID, Who, Unit, Conversion, Site, OrgSite, ItemType, Bin, OrgBin)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES     (?" & _
            ", ?, ?, ?, ?, ?, ?,?,?,?,?,?,?,?)"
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
        Me.OleDbUpdateCommand4.CommandText = "UPDATE [Update] SET Item = ?, Qty = ?, RefN = ?, tStamp = ?, TxnID = ?, Who = ?," & _
            " Entity = ?, Unit =?, Conversion =?, Site = ?, OrgSite=?, ItemType=?, Bin = ?, O" & _
            "rgBin = ?  WHERE (ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 15, "RefN"), New System.Data.OleDb.OleDbParameter("tStamp", System.Data.OleDb.OleDbType.[Date], 0, "tStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Who", System.Data.OleDb.OleDbType.VarWChar, 50, "Who"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("OrgSite", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgSite"), New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.VarWChar, 50, "ItemType"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("OrgBin", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgBin"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'FrmTransfers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(605, 398)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Transfer to Mobile Devices")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 272)
        Me.Name = "FrmTransfers"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Local Device Transfers"
        Me.TopMost = True
        CType(Me.DVTxns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DsDeviceData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVHH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
