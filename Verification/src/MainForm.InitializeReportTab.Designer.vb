Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'DGCUpdate2BinName
        '
        Me.DGCUpdate2BinName.ReadOnly = True
        Me.DGCUpdate2BinName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2BinName.Width = 91
        '
        'DGCUpdate2Entity
        '
        Me.DGCUpdate2Entity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2Entity.DataPropertyName = "Entity"
        Me.DGCUpdate2Entity.HeaderText = "Entity"
        Me.DGCUpdate2Entity.Name = "DGCUpdate2Entity"
        Me.DGCUpdate2Entity.ReadOnly = True
        Me.DGCUpdate2Entity.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2Entity.Width = 58
        '
        'DGCUpdate2Item
        '
        Me.DGCUpdate2Item.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2Item.DataPropertyName = "_Item"
        Me.DGCUpdate2Item.HeaderText = "Item"
        Me.DGCUpdate2Item.Name = "DGCUpdate2Item"
        Me.DGCUpdate2Item.ReadOnly = True
        Me.DGCUpdate2Item.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2Item.Width = 52
        '
        'DGCUpdate2Qty
        '
        Me.DGCUpdate2Qty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "0.##"
        Me.DGCUpdate2Qty.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGCUpdate2Qty.HeaderText = "Qty"
        Me.DGCUpdate2Qty.Name = "DGCUpdate2Qty"
        Me.DGCUpdate2Qty.ReadOnly = True
        Me.DGCUpdate2Qty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2Qty.Width = 48
        '
        'DGCUpdate2Who
        '
        Me.DGCUpdate2Who.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2Who.DataPropertyName = "Who"
        Me.DGCUpdate2Who.HeaderText = "Scanned By"
        Me.DGCUpdate2Who.Name = "DGCUpdate2Who"
        Me.DGCUpdate2Who.ReadOnly = True
        Me.DGCUpdate2Who.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2Who.Width = 90
        '
        'DGCUpdate2Time
        '
        Me.DGCUpdate2Time.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2Time.DataPropertyName = "tStamp"
        DataGridViewCellStyle18.Format = "G"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DGCUpdate2Time.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGCUpdate2Time.HeaderText = "Time"
        Me.DGCUpdate2Time.Name = "DGCUpdate2Time"
        Me.DGCUpdate2Time.ReadOnly = True
        Me.DGCUpdate2Time.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2Time.Width = 55
        '
        'DVReportSelected
        '
        Me.DVReportSelected.AllowNew = False
        Me.DVReportSelected.RowFilter = "Selected = True"
        Me.DVReportSelected.Sort = "TxnID, Who, Site,  _Item"
        Me.DVReportSelected.Table = Me.DsQbData.Update
        '
        'GridMessages
        '
        Me.GridMessages.AllowUserToAddRows = False
        Me.GridMessages.AllowUserToDeleteRows = False
        Me.GridMessages.AllowUserToResizeColumns = False
        Me.GridMessages.AllowUserToResizeRows = False
        Me.GridMessages.AutoGenerateColumns = False
        Me.GridMessages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridMessages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMessages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCUpdate1RefN, Me.DGCUpdate1SiteName, Me.DGCUpdate1BinName, Me.DGCUpdate1Entity, Me.DGCUpdate1Item, Me.DGCUpdate1Qty, Me.DGCUpdate1Who, Me.DGCUpdate1Time})
        Me.TableLayoutPanel4.SetColumnSpan(Me.GridMessages, 2)
        Me.GridMessages.DataSource = Me.DVReportMessages
        Me.GridMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMessages.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMessages.EnableHeadersVisualStyles = False
        Me.HelpProvider.SetHelpNavigator(Me.GridMessages, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridMessages, "View Unsent Update Messages")
        Me.GridMessages.Location = New System.Drawing.Point(3, 19)
        Me.GridMessages.MultiSelect = False
        Me.GridMessages.Name = "GridMessages"
        Me.GridMessages.ReadOnly = True
        Me.GridMessages.RowHeadersVisible = False
        Me.GridMessages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMessages.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridMessages, True)
        Me.GridMessages.Size = New System.Drawing.Size(503, 83)
        Me.GridMessages.TabIndex = 12
        Me.ToolTip.SetToolTip(Me.GridMessages, "View Unsent Update Messages")
        '
        'DGCUpdate1RefN
        '
        Me.DGCUpdate1RefN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1RefN.DataPropertyName = "RefN"
        Me.DGCUpdate1RefN.HeaderText = "RefN"
        Me.DGCUpdate1RefN.Name = "DGCUpdate1RefN"
        Me.DGCUpdate1RefN.ReadOnly = True
        Me.DGCUpdate1RefN.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1RefN.Width = 57
        '
        'DGCUpdate1SiteName
        '
        Me.DGCUpdate1SiteName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1SiteName.DataPropertyName = "SiteName"
        Me.DGCUpdate1SiteName.HeaderText = "Site"
        Me.DGCUpdate1SiteName.Name = "DGCUpdate1SiteName"
        Me.DGCUpdate1SiteName.ReadOnly = True
        Me.DGCUpdate1SiteName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1SiteName.Width = 50
        '
        'DGCUpdate1BinName
        '
        Me.DGCUpdate1BinName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1BinName.DataPropertyName = "BinName"
        Me.DGCUpdate1BinName.HeaderText = "Bin Location"
        Me.DGCUpdate1BinName.Name = "DGCUpdate1BinName"
        Me.DGCUpdate1BinName.ReadOnly = True
        Me.DGCUpdate1BinName.Width = 91
        '
        'DGCUpdate1Entity
        '
        Me.DGCUpdate1Entity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1Entity.DataPropertyName = "Entity"
        Me.DGCUpdate1Entity.HeaderText = "Entity"
        Me.DGCUpdate1Entity.Name = "DGCUpdate1Entity"
        Me.DGCUpdate1Entity.ReadOnly = True
        Me.DGCUpdate1Entity.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1Entity.Width = 58
        '
        'DGCUpdate1Item
        '
        Me.DGCUpdate1Item.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1Item.DataPropertyName = "_Item"
        Me.DGCUpdate1Item.HeaderText = "Item"
        Me.DGCUpdate1Item.Name = "DGCUpdate1Item"
        Me.DGCUpdate1Item.ReadOnly = True
        Me.DGCUpdate1Item.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1Item.Width = 52
        '
        'DGCUpdate1Qty
        '
        Me.DGCUpdate1Qty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "0.##"
        Me.DGCUpdate1Qty.DefaultCellStyle = DataGridViewCellStyle19
        Me.DGCUpdate1Qty.HeaderText = "Qty"
        Me.DGCUpdate1Qty.Name = "DGCUpdate1Qty"
        Me.DGCUpdate1Qty.ReadOnly = True
        Me.DGCUpdate1Qty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1Qty.Width = 48
        '
        'DGCUpdate1Who
        '
        Me.DGCUpdate1Who.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1Who.DataPropertyName = "Who"
        Me.DGCUpdate1Who.HeaderText = "Scanned By"
        Me.DGCUpdate1Who.Name = "DGCUpdate1Who"
        Me.DGCUpdate1Who.ReadOnly = True
        Me.DGCUpdate1Who.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1Who.Width = 90
        '
        'DGCUpdate1Time
        '
        Me.DGCUpdate1Time.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate1Time.DataPropertyName = "tStamp"
        DataGridViewCellStyle20.Format = "G"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DGCUpdate1Time.DefaultCellStyle = DataGridViewCellStyle20
        Me.DGCUpdate1Time.HeaderText = "Time"
        Me.DGCUpdate1Time.Name = "DGCUpdate1Time"
        Me.DGCUpdate1Time.ReadOnly = True
        Me.DGCUpdate1Time.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate1Time.Width = 55
        '
        'DVReportMessages
        '
        Me.DVReportMessages.AllowNew = False
        Me.DVReportMessages.Sort = "TxnID, Who, Site,_Item"
        Me.DVReportMessages.Table = Me.DsQbData.Update
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label5, "Check to Show Only Message for the Current Document")
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.HelpProvider.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(113, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Update Messages:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.Label5, "Check to Show Only Message for the Current Document")
        '
        'ChReportSelectCurrent
        '
        Me.ChReportSelectCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.ChReportSelectCurrent, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChReportSelectCurrent, "Check to Automatically Select Messages for the Current Document")
        Me.ChReportSelectCurrent.Location = New System.Drawing.Point(119, 0)
        Me.ChReportSelectCurrent.Margin = New System.Windows.Forms.Padding(0)
        Me.ChReportSelectCurrent.Name = "ChReportSelectCurrent"
        Me.HelpProvider.SetShowHelp(Me.ChReportSelectCurrent, True)
        Me.ChReportSelectCurrent.Size = New System.Drawing.Size(390, 16)
        Me.ChReportSelectCurrent.TabIndex = 11
        Me.ChReportSelectCurrent.Text = "Auto-select Current #TxnLong#"
        Me.ToolTip.SetToolTip(Me.ChReportSelectCurrent, "Check to Automatically Select Messages for the Current Document")
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportDelete, 0, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportSelectAll, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportSelect, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportUnselect, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportUnselectAll, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.BtReportSend, 0, 5)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(509, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 7
        Me.TableLayoutPanel4.SetRowSpan(Me.TableLayoutPanel5, 4)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(112, 211)
        Me.TableLayoutPanel5.TabIndex = 12
        '
        'BtReportDelete
        '
        Me.BtReportDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportDelete, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportDelete, "Press to Delete All Selected Message")
        Me.BtReportDelete.Location = New System.Drawing.Point(3, 182)
        Me.BtReportDelete.Name = "BtReportDelete"
        Me.HelpProvider.SetShowHelp(Me.BtReportDelete, True)
        Me.BtReportDelete.Size = New System.Drawing.Size(106, 26)
        Me.BtReportDelete.TabIndex = 6
        Me.BtReportDelete.Text = "Delete Selected"
        Me.ToolTip.SetToolTip(Me.BtReportDelete, "Press to Delete All Selected Message")
        '
        'BtReportSelectAll
        '
        Me.BtReportSelectAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportSelectAll, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportSelectAll, "Press to Add All Messages to the Selected Message List")
        Me.BtReportSelectAll.Location = New System.Drawing.Point(3, 35)
        Me.BtReportSelectAll.Name = "BtReportSelectAll"
        Me.HelpProvider.SetShowHelp(Me.BtReportSelectAll, True)
        Me.BtReportSelectAll.Size = New System.Drawing.Size(106, 26)
        Me.BtReportSelectAll.TabIndex = 9
        Me.BtReportSelectAll.Text = "Select All"
        Me.ToolTip.SetToolTip(Me.BtReportSelectAll, "Press to Add All Messages to the Selected Message List")
        '
        'BtReportSelect
        '
        Me.BtReportSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportSelect, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportSelect, "Press to Add a Message to the Selected Message List")
        Me.BtReportSelect.Location = New System.Drawing.Point(3, 3)
        Me.BtReportSelect.Name = "BtReportSelect"
        Me.HelpProvider.SetShowHelp(Me.BtReportSelect, True)
        Me.BtReportSelect.Size = New System.Drawing.Size(106, 26)
        Me.BtReportSelect.TabIndex = 8
        Me.BtReportSelect.Text = "Select"
        Me.ToolTip.SetToolTip(Me.BtReportSelect, "Press to Add a Message to the Selected Message List")
        '
        'BtReportUnselect
        '
        Me.BtReportUnselect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportUnselect, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportUnselect, "Press to Remove a Message from the Selected Message List")
        Me.BtReportUnselect.Location = New System.Drawing.Point(3, 86)
        Me.BtReportUnselect.Name = "BtReportUnselect"
        Me.HelpProvider.SetShowHelp(Me.BtReportUnselect, True)
        Me.BtReportUnselect.Size = New System.Drawing.Size(106, 26)
        Me.BtReportUnselect.TabIndex = 7
        Me.BtReportUnselect.Text = "Unselect"
        Me.ToolTip.SetToolTip(Me.BtReportUnselect, "Press to Remove a Message from the Selected Message List")
        '
        'BtReportUnselectAll
        '
        Me.BtReportUnselectAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportUnselectAll, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportUnselectAll, "Press to Remove All Messages from the Selected Message List")
        Me.BtReportUnselectAll.Location = New System.Drawing.Point(3, 118)
        Me.BtReportUnselectAll.Name = "BtReportUnselectAll"
        Me.HelpProvider.SetShowHelp(Me.BtReportUnselectAll, True)
        Me.BtReportUnselectAll.Size = New System.Drawing.Size(106, 26)
        Me.BtReportUnselectAll.TabIndex = 5
        Me.BtReportUnselectAll.Text = "Unselect All"
        Me.ToolTip.SetToolTip(Me.BtReportUnselectAll, "Press to Remove All Messages from the Selected Message List")
        '
        'BtReportSend
        '
        Me.BtReportSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtReportSend, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReportSend, "Press to Send All Selected Messages")
        Me.BtReportSend.Location = New System.Drawing.Point(3, 150)
        Me.BtReportSend.Name = "BtReportSend"
        Me.HelpProvider.SetShowHelp(Me.BtReportSend, True)
        Me.BtReportSend.Size = New System.Drawing.Size(106, 26)
        Me.BtReportSend.TabIndex = 4
        Me.BtReportSend.Text = "Send Selected"
        Me.ToolTip.SetToolTip(Me.BtReportSend, "Press to Send All Selected Messages")
        '
        'ChReportShowCurrent
        '
        Me.ChReportShowCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.ChReportShowCurrent, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChReportShowCurrent, "Check to Show Only Message for the Current Document")
        Me.ChReportShowCurrent.Location = New System.Drawing.Point(119, 105)
        Me.ChReportShowCurrent.Margin = New System.Windows.Forms.Padding(0)
        Me.ChReportShowCurrent.Name = "ChReportShowCurrent"
        Me.HelpProvider.SetShowHelp(Me.ChReportShowCurrent, True)
        Me.ChReportShowCurrent.Size = New System.Drawing.Size(390, 16)
        Me.ChReportShowCurrent.TabIndex = 10
        Me.ChReportShowCurrent.Text = "Only Show Current #TxnLong#"
        Me.ToolTip.SetToolTip(Me.ChReportShowCurrent, "Check to Show Only Message for the Current Document")
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label9, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label9, "Check to Automatically Select Messages for the Current Document")
        Me.Label9.Location = New System.Drawing.Point(3, 105)
        Me.Label9.Name = "Label9"
        Me.HelpProvider.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(113, 16)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Selected Messages:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.Label9, "Check to Automatically Select Messages for the Current Document")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuFile, Me.MuView, Me.MuSettings, Me.MuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(635, 24)
        Me.MainMenu.TabIndex = 2
        Me.MainMenu.Text = "MainMenu"
        '
        'DAUpdateLI
        '
        Me.DAUpdateLI.DeleteCommand = Me.OleDbCommand1
        Me.DAUpdateLI.InsertCommand = Me.OleDbCommand2
        Me.DAUpdateLI.SelectCommand = Me.OleDbCommand3
        Me.DAUpdateLI.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "UpdateLI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Value", "Value"), New System.Data.Common.DataColumnMapping("Qty", "Qty"), New System.Data.Common.DataColumnMapping("SLType", "SLType")})})
        Me.DAUpdateLI.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM UpdateLI WHERE (ID = ? AND [Value] = ?)"
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO UpdateLI (ID, [Value], Qty, SLType) VALUES ( ?, ?, ?, ?)"
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT ID, [Value], Qty, SLType FROM UpdateLI"
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE UpdateLI SET Qty = ?, SLType = ? WHERE (ID = ? AND [Value] = ?)"
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("SLType", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "SLType"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DAUom
        '
        Me.DAUom.DeleteCommand = Me.OleDbCommand5
        Me.DAUom.InsertCommand = Me.OleDbCommand6
        Me.DAUom.SelectCommand = Me.OleDbCommand7
        Me.DAUom.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "UOM", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ListID", "ListID"), New System.Data.Common.DataColumnMapping("UnitName", "UnitName"), New System.Data.Common.DataColumnMapping("Abbreviation", "Abbreviation"), New System.Data.Common.DataColumnMapping("Qty", "Ratio")})})
        Me.DAUom.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "DELETE FROM UOM WHERE ListID = ? AND UnitName = ?"
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("UnitName", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO UOM (ListID, UnitName, Abbreviation, Qty)  VALUES     (?, ?, ?, ?)"
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 50, "ListID"), New System.Data.OleDb.OleDbParameter("UnitName", System.Data.OleDb.OleDbType.VarWChar, 31, "UnitName"), New System.Data.OleDb.OleDbParameter("Abbreviation", System.Data.OleDb.OleDbType.VarWChar, 31, "Abbreviation"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Ratio", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT ListID, UnitName, Abbreviation, Qty  FROM UOM"
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "UPDATE UOM SET Abbreviation = ?, Qty = ?  WHERE (ListID = ? AND UnitName = ?)"
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Abbreviation", System.Data.OleDb.OleDbType.VarWChar, 31, "Abbreviation"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Ratio", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("UnitName", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ListID, Name, PID, Ord FROM Sites"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Sites (ListID, Name, PID, Ord) VALUES (?, ?,?,?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, "ListID"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("PID", System.Data.OleDb.OleDbType.VarWChar, 0, "PID"), New System.Data.OleDb.OleDbParameter("Ord", System.Data.OleDb.OleDbType.[Integer], 0, "Ord")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Sites SET NAME = ?, PID = ?, Ord = ? WHERE ListID = ?"
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("PID", System.Data.OleDb.OleDbType.VarWChar, 0, "PID"), New System.Data.OleDb.OleDbParameter("Ord", System.Data.OleDb.OleDbType.[Integer], 0, "Ord"), New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Sites WHERE ListID = ?"
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DASite
        '
        Me.DASite.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DASite.InsertCommand = Me.OleDbInsertCommand1
        Me.DASite.SelectCommand = Me.OleDbSelectCommand1
        Me.DASite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Sites", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ListID", "ListID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("PID", "PID"), New System.Data.Common.DataColumnMapping("Ord", "Ord")})})
        Me.DASite.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DVQBFileInfo
        '
        Me.DVQBFileInfo.AllowDelete = False
        Me.DVQBFileInfo.AllowEdit = False
        Me.DVQBFileInfo.AllowNew = False
        Me.DVQBFileInfo.Table = Me.DsQbData.QBFileInfo
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(635, 423)
        Me.Controls.Add(Me.PanTxnStatus)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.MainMenu)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Program Window")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(500, 450)
        Me.Name = "MainForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ToolTip.SetToolTip(Me, "Program Window")
        Me.PanTxnStatus.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DVScanChanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVScanErrors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs.ResumeLayout(False)
        Me.TabPageList.ResumeLayout(False)
        CType(Me.BSBin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsQbData, System.ComponentModel.ISupportInitialize).EndInit()
        ' Set once the bin list's data source is initialized (Mono checks the sort columns at once).
        Me.BSBin.Sort = "Ord,Name"
        CType(Me.GridList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDetail.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.GridErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVDetailErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanScanCode.ResumeLayout(False)
        Me.PanScanCode.PerformLayout()
        Me.PanDetailQty.ResumeLayout(False)
        CType(Me.NUDDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAddRem.ResumeLayout(False)
        Me.TabPageLineItems.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.GridLIErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVLIErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVLineItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.NUDLIQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageReport.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.GridSelectedMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVReportSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVReportMessages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.DVQBFileInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
