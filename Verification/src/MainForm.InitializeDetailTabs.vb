Option Explicit On
Option Strict On

Imports IxrorelLibs2005
Imports SharedData

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GridErrors, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.GridDetail, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.PanScanCode, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanDetailQty, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtDone, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtCancel, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ChDetailShowOnlyCleared, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.PanAddRem, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDetailSiteLbl, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDetailSite, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(621, 211)
        Me.TableLayoutPanel2.TabIndex = 17
        '
        'GridErrors
        '
        Me.GridErrors.AllowUserToAddRows = False
        Me.GridErrors.AllowUserToDeleteRows = False
        Me.GridErrors.AllowUserToResizeColumns = False
        Me.GridErrors.AllowUserToResizeRows = False
        Me.GridErrors.AutoGenerateColumns = False
        Me.GridErrors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridErrors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridErrors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCDetailErrorsItem, Me.DGCDetailErrorsStatus, Me.DGCDetailErrorsDesc})
        Me.TableLayoutPanel2.SetColumnSpan(Me.GridErrors, 6)
        Me.GridErrors.DataSource = Me.DVDetailErrors
        Me.GridErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridErrors.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridErrors, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridErrors, "View Scan Errors")
        Me.GridErrors.Location = New System.Drawing.Point(3, 134)
        Me.GridErrors.MultiSelect = False
        Me.GridErrors.Name = "GridErrors"
        Me.GridErrors.ReadOnly = True
        Me.GridErrors.RowHeadersVisible = False
        Me.GridErrors.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridErrors.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridErrors, True)
        Me.GridErrors.Size = New System.Drawing.Size(615, 74)
        Me.GridErrors.TabIndex = 16
        Me.ToolTip.SetToolTip(Me.GridErrors, "View Scan Errors")
        '
        'DGCDetailErrorsItem
        '
        Me.DGCDetailErrorsItem.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCDetailErrorsItem.DataPropertyName = "ItemName"
        Me.DGCDetailErrorsItem.HeaderText = "Item"
        Me.DGCDetailErrorsItem.Name = "DGCDetailErrorsItem"
        Me.DGCDetailErrorsItem.ReadOnly = True
        Me.DGCDetailErrorsItem.Width = 52
        '
        'DGCDetailErrorsStatus
        '
        Me.DGCDetailErrorsStatus.DataPropertyName = "Status"
        Me.DGCDetailErrorsStatus.HeaderText = "Status"
        Me.DGCDetailErrorsStatus.Name = "DGCDetailErrorsStatus"
        Me.DGCDetailErrorsStatus.ReadOnly = True
        Me.DGCDetailErrorsStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGCDetailErrorsStatus.ShowNonScan = True
        Me.DGCDetailErrorsStatus.Visible = False
        '
        'DGCDetailErrorsDesc
        '
        Me.DGCDetailErrorsDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGCDetailErrorsDesc.DataPropertyName = "Desc"
        Me.DGCDetailErrorsDesc.HeaderText = "Message"
        Me.DGCDetailErrorsDesc.Name = "DGCDetailErrorsDesc"
        Me.DGCDetailErrorsDesc.ReadOnly = True
        '
        'DVDetailErrors
        '
        Me.DVDetailErrors.AllowDelete = False
        Me.DVDetailErrors.AllowEdit = False
        Me.DVDetailErrors.AllowNew = False
        Me.DVDetailErrors.Table = Me.DsQbData.ScanErrors
        '
        'GridDetail
        '
        Me.GridDetail.AllowUserToAddRows = False
        Me.GridDetail.AllowUserToDeleteRows = False
        Me.GridDetail.AllowUserToResizeRows = False
        Me.GridDetail.AutoGenerateColumns = False
        Me.GridDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCDetailName, Me.DGCDetailDesc, Me.DGCDetailType, Me.DGCDetailOther1, Me.DGCDetailOther2, Me.DGCDetailStatus, Me.DGCDetailLoc, Me.DGCDetailBarcode, Me.DGCDetailLineQty, Me.DGCDetailPrevQty, Me.DGCDetailScanQty, Me.DGCDetailRemQty, Me.Unit, Me.DGCDetailButton})
        Me.TableLayoutPanel2.SetColumnSpan(Me.GridDetail, 6)
        Me.GridDetail.DataSource = Me.DVDetail
        Me.GridDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetail.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridDetail, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridDetail, "View Line Items & Select Current Line Item for the Line Item Details Screen")
        Me.GridDetail.Location = New System.Drawing.Point(3, 61)
        Me.GridDetail.MultiSelect = False
        Me.GridDetail.Name = "GridDetail"
        Me.GridDetail.ReadOnly = True
        Me.GridDetail.RowHeadersVisible = False
        Me.GridDetail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetail.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridDetail, True)
        Me.GridDetail.Size = New System.Drawing.Size(615, 51)
        Me.GridDetail.TabIndex = 15
        Me.ToolTip.SetToolTip(Me.GridDetail, "View Line Items & Select Current Line Item for the Line Item Details Screen")
        '
        'DGCDetailName
        '
        Me.DGCDetailName.DataPropertyName = "Name"
        Me.DGCDetailName.HeaderText = "Item Name"
        Me.DGCDetailName.Name = "DGCDetailName"
        Me.DGCDetailName.ReadOnly = True
        '
        'DGCDetailDesc
        '
        Me.DGCDetailDesc.DataPropertyName = "Description"
        Me.DGCDetailDesc.HeaderText = "Description"
        Me.DGCDetailDesc.Name = "DGCDetailDesc"
        Me.DGCDetailDesc.ReadOnly = True
        '
        'DGCDetailType
        '
        Me.DGCDetailType.DataPropertyName = "Type"
        Me.DGCDetailType.HeaderText = "Type"
        Me.DGCDetailType.Name = "DGCDetailType"
        Me.DGCDetailType.ReadOnly = True
        '
        'DGCDetailOther1
        '
        Me.DGCDetailOther1.DataPropertyName = "Other1"
        Me.DGCDetailOther1.HeaderText = "Other 1"
        Me.DGCDetailOther1.Name = "DGCDetailOther1"
        Me.DGCDetailOther1.ReadOnly = True
        '
        'DGCDetailOther2
        '
        Me.DGCDetailOther2.DataPropertyName = "Other2"
        Me.DGCDetailOther2.HeaderText = "Other 2"
        Me.DGCDetailOther2.Name = "DGCDetailOther2"
        Me.DGCDetailOther2.ReadOnly = True
        '
        'DGCDetailStatus
        '
        Me.DGCDetailStatus.ColorColumns = Nothing
        Me.DGCDetailStatus.DataPropertyName = "Status"
        Me.DGCDetailStatus.HeaderText = "Status"
        Me.DGCDetailStatus.Name = "DGCDetailStatus"
        Me.DGCDetailStatus.ReadOnly = True
        Me.DGCDetailStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGCDetailStatus.ShowColors = False
        Me.DGCDetailStatus.ShowNonScan = True
        '
        'DGCDetailLoc
        '
        Me.DGCDetailLoc.DataPropertyName = "Location"
        Me.DGCDetailLoc.HeaderText = "Location"
        Me.DGCDetailLoc.Name = "DGCDetailLoc"
        Me.DGCDetailLoc.ReadOnly = True
        '
        'DGCDetailBarcode
        '
        Me.DGCDetailBarcode.DataPropertyName = "Barcode"
        Me.DGCDetailBarcode.HeaderText = "Barcode"
        Me.DGCDetailBarcode.Name = "DGCDetailBarcode"
        Me.DGCDetailBarcode.ReadOnly = True
        '
        'DGCDetailLineQty
        '
        Me.DGCDetailLineQty.DataPropertyName = "LineQty"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "0.####"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DGCDetailLineQty.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGCDetailLineQty.HeaderText = "LineQty"
        Me.DGCDetailLineQty.Name = "DGCDetailLineQty"
        Me.DGCDetailLineQty.ReadOnly = True
        '
        'DGCDetailPrevQty
        '
        Me.DGCDetailPrevQty.DataPropertyName = "PrevQty"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "0.####"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DGCDetailPrevQty.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGCDetailPrevQty.HeaderText = "PrevQty"
        Me.DGCDetailPrevQty.Name = "DGCDetailPrevQty"
        Me.DGCDetailPrevQty.ReadOnly = True
        '
        'DGCDetailScanQty
        '
        Me.DGCDetailScanQty.DataPropertyName = "ScanQty"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.####"
        Me.DGCDetailScanQty.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGCDetailScanQty.HeaderText = "ScanQty"
        Me.DGCDetailScanQty.Name = "DGCDetailScanQty"
        Me.DGCDetailScanQty.ReadOnly = True
        Me.DGCDetailScanQty.Visible = False
        '
        'DGCDetailRemQty
        '
        Me.DGCDetailRemQty.DataPropertyName = "RemQty"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0.####"
        Me.DGCDetailRemQty.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGCDetailRemQty.HeaderText = "RemQty"
        Me.DGCDetailRemQty.Name = "DGCDetailRemQty"
        Me.DGCDetailRemQty.ReadOnly = True
        '
        'Unit
        '
        Me.Unit.DataPropertyName = "Unit"
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        '
        'DGCDetailButton
        '
        Me.DGCDetailButton.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DGCDetailButton.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGCDetailButton.HeaderText = ""
        Me.DGCDetailButton.Name = "DGCDetailButton"
        Me.DGCDetailButton.ReadOnly = True
        Me.DGCDetailButton.Text = "+"
        Me.DGCDetailButton.UseColumnTextForButtonValue = True
        Me.DGCDetailButton.Width = 5
        '
        'DVDetail
        '
        Me.DVDetail.AllowDelete = False
        Me.DVDetail.AllowNew = False
        Me.DVDetail.Table = Me.DsQbData.TxnLineTotal
        '
        'PanScanCode
        '
        Me.PanScanCode.Controls.Add(Me.TxtScanCode)
        Me.PanScanCode.Controls.Add(Me.Label1)
        Me.PanScanCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.PanScanCode, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanScanCode, "Enter Scan Code")
        Me.PanScanCode.Location = New System.Drawing.Point(200, 0)
        Me.PanScanCode.Margin = New System.Windows.Forms.Padding(0)
        Me.PanScanCode.Name = "PanScanCode"
        Me.HelpProvider.SetShowHelp(Me.PanScanCode, True)
        Me.PanScanCode.Size = New System.Drawing.Size(257, 32)
        Me.PanScanCode.TabIndex = 12
        Me.ToolTip.SetToolTip(Me.PanScanCode, "Enter Scan Code")
        '
        'TxtScanCode
        '
        Me.TxtScanCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.TxtScanCode, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtScanCode, "Enter Scan Code")
        Me.TxtScanCode.Location = New System.Drawing.Point(62, 3)
        Me.TxtScanCode.Name = "TxtScanCode"
        Me.HelpProvider.SetShowHelp(Me.TxtScanCode, True)
        Me.TxtScanCode.Size = New System.Drawing.Size(192, 20)
        Me.TxtScanCode.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.TxtScanCode, "Enter Scan Code")
        '
        'Label1
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "Enter Scan Code")
        Me.Label1.Location = New System.Drawing.Point(0, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Scan Code:"
        Me.ToolTip.SetToolTip(Me.Label1, "Enter Scan Code")
        '
        'PanDetailQty
        '
        Me.PanDetailQty.Controls.Add(Me.NUDDetail)
        Me.PanDetailQty.Controls.Add(Me.LblScanQty)
        Me.PanDetailQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.PanDetailQty, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanDetailQty, "Enter Scan Qty")
        Me.PanDetailQty.Location = New System.Drawing.Point(71, 0)
        Me.PanDetailQty.Margin = New System.Windows.Forms.Padding(0)
        Me.PanDetailQty.Name = "PanDetailQty"
        Me.HelpProvider.SetShowHelp(Me.PanDetailQty, True)
        Me.PanDetailQty.Size = New System.Drawing.Size(129, 32)
        Me.PanDetailQty.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.PanDetailQty, "Enter Scan Qty")
        '
        'NUDDetail
        '
        Me.NUDDetail.DecimalPlaces = 2
        Me.NUDDetail.Location = New System.Drawing.Point(55, 4)
        Me.NUDDetail.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NUDDetail.Name = "NUDDetail"
        Me.NUDDetail.Size = New System.Drawing.Size(74, 20)
        Me.NUDDetail.TabIndex = 14
        Me.NUDDetail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUDDetail.ThousandsSeparator = True
        Me.NUDDetail.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblScanQty
        '
        Me.HelpProvider.SetHelpNavigator(Me.LblScanQty, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblScanQty, "Enter Scan Qty")
        Me.LblScanQty.Location = New System.Drawing.Point(0, 6)
        Me.LblScanQty.Name = "LblScanQty"
        Me.HelpProvider.SetShowHelp(Me.LblScanQty, True)
        Me.LblScanQty.Size = New System.Drawing.Size(56, 16)
        Me.LblScanQty.TabIndex = 1
        Me.LblScanQty.Text = "Scan Qty:"
        Me.ToolTip.SetToolTip(Me.LblScanQty, "Enter Scan Qty")
        '
        'BtDone
        '
        Me.BtDone.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtDone.Enabled = False
        Me.HelpProvider.SetHelpNavigator(Me.BtDone, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDone, "Press Save the Scan Session")
        Me.BtDone.Location = New System.Drawing.Point(543, 3)
        Me.BtDone.Name = "BtDone"
        Me.HelpProvider.SetShowHelp(Me.BtDone, True)
        Me.BtDone.Size = New System.Drawing.Size(75, 24)
        Me.BtDone.TabIndex = 6
        Me.BtDone.Text = "&Done"
        Me.ToolTip.SetToolTip(Me.BtDone, "Press Save the Scan Session")
        '
        'BtCancel
        '
        Me.BtCancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtCancel.Enabled = False
        Me.HelpProvider.SetHelpNavigator(Me.BtCancel, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtCancel, "Press Clear the Scan Session")
        Me.BtCancel.Location = New System.Drawing.Point(460, 3)
        Me.BtCancel.Name = "BtCancel"
        Me.HelpProvider.SetShowHelp(Me.BtCancel, True)
        Me.BtCancel.Size = New System.Drawing.Size(77, 24)
        Me.BtCancel.TabIndex = 7
        Me.BtCancel.Text = "&Cancel"
        Me.ToolTip.SetToolTip(Me.BtCancel, "Press Clear the Scan Session")
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label2, "Check to Only Show Errors That Have Not Been Cleared")
        Me.Label2.Location = New System.Drawing.Point(0, 115)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.HelpProvider.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Errors:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.Label2, "Check to Only Show Errors That Have Not Been Cleared")
        '
        'ChDetailShowOnlyCleared
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.ChDetailShowOnlyCleared, 5)
        Me.ChDetailShowOnlyCleared.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.ChDetailShowOnlyCleared, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChDetailShowOnlyCleared, "Check to Only Show Errors That Have Not Been Cleared")
        Me.ChDetailShowOnlyCleared.Location = New System.Drawing.Point(46, 115)
        Me.ChDetailShowOnlyCleared.Margin = New System.Windows.Forms.Padding(0)
        Me.ChDetailShowOnlyCleared.Name = "ChDetailShowOnlyCleared"
        Me.HelpProvider.SetShowHelp(Me.ChDetailShowOnlyCleared, True)
        Me.ChDetailShowOnlyCleared.Size = New System.Drawing.Size(575, 16)
        Me.ChDetailShowOnlyCleared.TabIndex = 14
        Me.ChDetailShowOnlyCleared.Text = "Only Show Errors That Have Not Been Cleared"
        Me.ToolTip.SetToolTip(Me.ChDetailShowOnlyCleared, "Check to Only Show Errors That Have Not Been Cleared")
        '
        'PanAddRem
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanAddRem, 2)
        Me.PanAddRem.Controls.Add(Me.RBDetailRemove)
        Me.PanAddRem.Controls.Add(Me.RbDetailAdd)
        Me.PanAddRem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanAddRem.Location = New System.Drawing.Point(0, 0)
        Me.PanAddRem.Margin = New System.Windows.Forms.Padding(0)
        Me.PanAddRem.Name = "PanAddRem"
        Me.PanAddRem.Size = New System.Drawing.Size(71, 32)
        Me.PanAddRem.TabIndex = 17
        '
        'RBDetailRemove
        '
        Me.RBDetailRemove.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HelpProvider.SetHelpNavigator(Me.RBDetailRemove, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBDetailRemove, "Select to Remove when Scanning")
        Me.RBDetailRemove.Location = New System.Drawing.Point(0, 15)
        Me.RBDetailRemove.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RBDetailRemove.Name = "RBDetailRemove"
        Me.HelpProvider.SetShowHelp(Me.RBDetailRemove, True)
        Me.RBDetailRemove.Size = New System.Drawing.Size(71, 17)
        Me.RBDetailRemove.TabIndex = 5
        Me.RBDetailRemove.Text = "&Remove"
        Me.ToolTip.SetToolTip(Me.RBDetailRemove, "Select to Remove when Scanning")
        '
        'RbDetailAdd
        '
        Me.RbDetailAdd.Checked = True
        Me.RbDetailAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpNavigator(Me.RbDetailAdd, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RbDetailAdd, "Select to Add when Scanning")
        Me.RbDetailAdd.Location = New System.Drawing.Point(0, 0)
        Me.RbDetailAdd.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RbDetailAdd.Name = "RbDetailAdd"
        Me.HelpProvider.SetShowHelp(Me.RbDetailAdd, True)
        Me.RbDetailAdd.Size = New System.Drawing.Size(71, 17)
        Me.RbDetailAdd.TabIndex = 4
        Me.RbDetailAdd.TabStop = True
        Me.RbDetailAdd.Text = "&Add"
        Me.ToolTip.SetToolTip(Me.RbDetailAdd, "Select to Add when Scanning")
        '
        'LblDetailSiteLbl
        '
        Me.LblDetailSiteLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetailSiteLbl.Location = New System.Drawing.Point(3, 32)
        Me.LblDetailSiteLbl.Name = "LblDetailSiteLbl"
        Me.LblDetailSiteLbl.Size = New System.Drawing.Size(40, 26)
        Me.LblDetailSiteLbl.TabIndex = 18
        Me.LblDetailSiteLbl.Text = "Site:"
        Me.LblDetailSiteLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDetailSite
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.LblDetailSite, 5)
        Me.LblDetailSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetailSite.Location = New System.Drawing.Point(49, 32)
        Me.LblDetailSite.Name = "LblDetailSite"
        Me.LblDetailSite.Size = New System.Drawing.Size(569, 26)
        Me.LblDetailSite.TabIndex = 19
        Me.LblDetailSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageLineItems
        '
        Me.TabPageLineItems.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPageLineItems.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider.SetHelpNavigator(Me.TabPageLineItems, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageLineItems, "Scan Line Items Details")
        Me.TabPageLineItems.Location = New System.Drawing.Point(4, 25)
        Me.TabPageLineItems.Name = "TabPageLineItems"
        Me.HelpProvider.SetShowHelp(Me.TabPageLineItems, True)
        Me.TabPageLineItems.Size = New System.Drawing.Size(621, 211)
        Me.TabPageLineItems.TabIndex = 2
        Me.TabPageLineItems.Text = " Serial & Lot Numbers"
        Me.ToolTip.SetToolTip(Me.TabPageLineItems, "Scan Line Items Details")
        Me.TabPageLineItems.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GridLIErrors, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.LblLITypeFor, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblLIItemName, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.BtLIDelete, 4, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblLIScanValue, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtLIScan, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.ChLIShowOnlyCleared, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.GridLineItem, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel1, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.RowView, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblLITotal, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChLIDisableAdding, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.NUDLIQty, 4, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(621, 211)
        Me.TableLayoutPanel3.TabIndex = 30
        '
        'GridLIErrors
        '
        Me.GridLIErrors.AllowUserToAddRows = False
        Me.GridLIErrors.AllowUserToDeleteRows = False
        Me.GridLIErrors.AllowUserToResizeColumns = False
        Me.GridLIErrors.AllowUserToResizeRows = False
        Me.GridLIErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridLIErrors.AutoGenerateColumns = False
        Me.GridLIErrors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridLIErrors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLIErrors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCLIErrorsStatus, Me.DGCLIErrorsValue, Me.DGCLIErrorsDesc})
        Me.TableLayoutPanel3.SetColumnSpan(Me.GridLIErrors, 5)
        Me.GridLIErrors.DataSource = Me.DVLIErrors
        Me.GridLIErrors.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridLIErrors, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridLIErrors, "View Errors")
        Me.GridLIErrors.Location = New System.Drawing.Point(3, 134)
        Me.GridLIErrors.MultiSelect = False
        Me.GridLIErrors.Name = "GridLIErrors"
        Me.GridLIErrors.RowHeadersVisible = False
        Me.GridLIErrors.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridLIErrors, True)
        Me.GridLIErrors.Size = New System.Drawing.Size(615, 74)
        Me.GridLIErrors.TabIndex = 29
        Me.ToolTip.SetToolTip(Me.GridLIErrors, "View Errors")
        '
        'DGCLIErrorsStatus
        '
        Me.DGCLIErrorsStatus.DataPropertyName = "Status"
        Me.DGCLIErrorsStatus.HeaderText = "Status"
        Me.DGCLIErrorsStatus.Name = "DGCLIErrorsStatus"
        Me.DGCLIErrorsStatus.ReadOnly = True
        Me.DGCLIErrorsStatus.ShowNonScan = True
        Me.DGCLIErrorsStatus.Visible = False
        '
        'DGCLIErrorsValue
        '
        Me.DGCLIErrorsValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCLIErrorsValue.DataPropertyName = "Value"
        Me.DGCLIErrorsValue.HeaderText = "Value"
        Me.DGCLIErrorsValue.Name = "DGCLIErrorsValue"
        Me.DGCLIErrorsValue.ReadOnly = True
        Me.DGCLIErrorsValue.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCLIErrorsValue.Width = 59
        '
        'DGCLIErrorsDesc
        '
        Me.DGCLIErrorsDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGCLIErrorsDesc.DataPropertyName = "Desc"
        Me.DGCLIErrorsDesc.HeaderText = "Message"
        Me.DGCLIErrorsDesc.Name = "DGCLIErrorsDesc"
        Me.DGCLIErrorsDesc.ReadOnly = True
        Me.DGCLIErrorsDesc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DVLIErrors
        '
        Me.DVLIErrors.AllowDelete = False
        Me.DVLIErrors.AllowEdit = False
        Me.DVLIErrors.AllowNew = False
        Me.DVLIErrors.Table = Me.DsQbData.ScanErrors
        '
        'LblLITypeFor
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblLITypeFor, 2)
        Me.LblLITypeFor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LblLITypeFor, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblLITypeFor, "View Line Item")
        Me.LblLITypeFor.Location = New System.Drawing.Point(3, 0)
        Me.LblLITypeFor.Name = "LblLITypeFor"
        Me.HelpProvider.SetShowHelp(Me.LblLITypeFor, True)
        Me.LblLITypeFor.Size = New System.Drawing.Size(110, 20)
        Me.LblLITypeFor.TabIndex = 19
        Me.LblLITypeFor.Text = "Item Detail For:"
        Me.LblLITypeFor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblLITypeFor, "View Line Item")
        '
        'LblLIItemName
        '
        Me.LblLIItemName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LblLIItemName, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblLIItemName, "View Line Item")
        Me.LblLIItemName.Location = New System.Drawing.Point(119, 0)
        Me.LblLIItemName.Name = "LblLIItemName"
        Me.HelpProvider.SetShowHelp(Me.LblLIItemName, True)
        Me.LblLIItemName.Size = New System.Drawing.Size(259, 20)
        Me.LblLIItemName.TabIndex = 25
        Me.LblLIItemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblLIItemName, "View Line Item")
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label4, "Enter Scan Qty")
        Me.Label4.Location = New System.Drawing.Point(384, 20)
        Me.Label4.Name = "Label4"
        Me.HelpProvider.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(144, 20)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Scan Qty:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.Label4, "Enter Scan Qty")
        '
        'BtLIDelete
        '
        Me.BtLIDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtLIDelete.Enabled = False
        Me.BtLIDelete.Location = New System.Drawing.Point(534, 98)
        Me.BtLIDelete.Name = "BtLIDelete"
        Me.TableLayoutPanel3.SetRowSpan(Me.BtLIDelete, 2)
        Me.BtLIDelete.Size = New System.Drawing.Size(84, 30)
        Me.BtLIDelete.TabIndex = 27
        Me.BtLIDelete.Text = "Delete"
        '
        'LblLIScanValue
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblLIScanValue, 2)
        Me.LblLIScanValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LblLIScanValue, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblLIScanValue, "Enter Scan Value")
        Me.LblLIScanValue.Location = New System.Drawing.Point(384, 40)
        Me.LblLIScanValue.Name = "LblLIScanValue"
        Me.HelpProvider.SetShowHelp(Me.LblLIScanValue, True)
        Me.LblLIScanValue.Size = New System.Drawing.Size(234, 12)
        Me.LblLIScanValue.TabIndex = 17
        Me.LblLIScanValue.Text = "Scan Value:"
        Me.LblLIScanValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblLIScanValue, "Enter Scan Value")
        '
        'TxtLIScan
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtLIScan, 2)
        Me.TxtLIScan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.TxtLIScan, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtLIScan, "Enter Scan Value")
        Me.TxtLIScan.Location = New System.Drawing.Point(384, 55)
        Me.TxtLIScan.MaxLength = 40
        Me.TxtLIScan.Name = "TxtLIScan"
        Me.HelpProvider.SetShowHelp(Me.TxtLIScan, True)
        Me.TxtLIScan.Size = New System.Drawing.Size(234, 20)
        Me.TxtLIScan.TabIndex = 18
        Me.ToolTip.SetToolTip(Me.TxtLIScan, "Enter Scan Value")
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label3, "Check to Only Show Errors That Have Not Been Cleared")
        Me.Label3.Location = New System.Drawing.Point(0, 115)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.HelpProvider.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Errors:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.Label3, "Check to Only Show Errors That Have Not Been Cleared")
        '
        'ChLIShowOnlyCleared
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.ChLIShowOnlyCleared, 2)
        Me.ChLIShowOnlyCleared.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.ChLIShowOnlyCleared, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChLIShowOnlyCleared, "Check to Only Show Errors That Have Not Been Cleared")
        Me.ChLIShowOnlyCleared.Location = New System.Drawing.Point(46, 115)
        Me.ChLIShowOnlyCleared.Margin = New System.Windows.Forms.Padding(0)
        Me.ChLIShowOnlyCleared.Name = "ChLIShowOnlyCleared"
        Me.HelpProvider.SetShowHelp(Me.ChLIShowOnlyCleared, True)
        Me.ChLIShowOnlyCleared.Size = New System.Drawing.Size(335, 16)
        Me.ChLIShowOnlyCleared.TabIndex = 26
        Me.ChLIShowOnlyCleared.Text = "Only Show Errors That Have Not Been Cleared"
        Me.ToolTip.SetToolTip(Me.ChLIShowOnlyCleared, "Check to Only Show Errors That Have Not Been Cleared")
        '
        'GridLineItem
        '
        Me.GridLineItem.AllowUserToAddRows = False
        Me.GridLineItem.AllowUserToDeleteRows = False
        Me.GridLineItem.AllowUserToResizeColumns = False
        Me.GridLineItem.AllowUserToResizeRows = False
        Me.GridLineItem.AutoGenerateColumns = False
        Me.GridLineItem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridLineItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLineItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCLIValue, Me.DGCLIQty})
        Me.TableLayoutPanel3.SetColumnSpan(Me.GridLineItem, 3)
        Me.GridLineItem.DataSource = Me.DVLineItem
        Me.GridLineItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLineItem.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridLineItem, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridLineItem, "View Line Item Details")
        Me.GridLineItem.Location = New System.Drawing.Point(3, 23)
        Me.GridLineItem.MultiSelect = False
        Me.GridLineItem.Name = "GridLineItem"
        Me.GridLineItem.ReadOnly = True
        Me.GridLineItem.RowHeadersVisible = False
        Me.GridLineItem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TableLayoutPanel3.SetRowSpan(Me.GridLineItem, 5)
        Me.GridLineItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLineItem.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridLineItem, True)
        Me.GridLineItem.Size = New System.Drawing.Size(375, 89)
        Me.GridLineItem.TabIndex = 28
        Me.ToolTip.SetToolTip(Me.GridLineItem, "View Line Item Details")
        '
        'DGCLIValue
        '
        Me.DGCLIValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGCLIValue.DataPropertyName = "Value"
        Me.DGCLIValue.HeaderText = "Value"
        Me.DGCLIValue.Name = "DGCLIValue"
        Me.DGCLIValue.ReadOnly = True
        '
        'DGCLIQty
        '
        Me.DGCLIQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCLIQty.DataPropertyName = "Qty"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0.##"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DGCLIQty.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGCLIQty.HeaderText = "Qty"
        Me.DGCLIQty.Name = "DGCLIQty"
        Me.DGCLIQty.ReadOnly = True
        Me.DGCLIQty.Width = 48
        '
        'DVLineItem
        '
        Me.DVLineItem.AllowDelete = False
        Me.DVLineItem.AllowEdit = False
        Me.DVLineItem.AllowNew = False
        Me.DVLineItem.Table = Me.DsQbData.LineDetailData
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.RBLINone)
        Me.FlowLayoutPanel1.Controls.Add(Me.RBLISerial)
        Me.FlowLayoutPanel1.Controls.Add(Me.RBLILot)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(381, 95)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.TableLayoutPanel3.SetRowSpan(Me.FlowLayoutPanel1, 2)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(150, 36)
        Me.FlowLayoutPanel1.TabIndex = 30
        '
        'RBLINone
        '
        Me.RBLINone.AutoSize = True
        Me.RBLINone.Location = New System.Drawing.Point(0, 0)
        Me.RBLINone.Margin = New System.Windows.Forms.Padding(0)
        Me.RBLINone.Name = "RBLINone"
        Me.RBLINone.Size = New System.Drawing.Size(51, 17)
        Me.RBLINone.TabIndex = 0
        Me.RBLINone.TabStop = True
        Me.RBLINone.Text = "None"
        Me.RBLINone.UseVisualStyleBackColor = True
        '
        'RBLISerial
        '
        Me.RBLISerial.AutoSize = True
        Me.RBLISerial.Location = New System.Drawing.Point(51, 0)
        Me.RBLISerial.Margin = New System.Windows.Forms.Padding(0)
        Me.RBLISerial.Name = "RBLISerial"
        Me.RBLISerial.Size = New System.Drawing.Size(96, 17)
        Me.RBLISerial.TabIndex = 1
        Me.RBLISerial.TabStop = True
        Me.RBLISerial.Text = "Serial Numbers"
        Me.RBLISerial.UseVisualStyleBackColor = True
        '
        'RBLILot
        '
        Me.RBLILot.AutoSize = True
        Me.RBLILot.Location = New System.Drawing.Point(0, 17)
        Me.RBLILot.Margin = New System.Windows.Forms.Padding(0)
        Me.RBLILot.Name = "RBLILot"
        Me.RBLILot.Size = New System.Drawing.Size(85, 17)
        Me.RBLILot.TabIndex = 2
        Me.RBLILot.TabStop = True
        Me.RBLILot.Text = "Lot Numbers"
        Me.RBLILot.UseVisualStyleBackColor = True
        '
        'RowView
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.RowView, 2)
        Me.RowView.Data = Nothing
        Me.RowView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RowView.Location = New System.Drawing.Point(384, 81)
        Me.RowView.Name = "RowView"
        Me.RowView.ShowColors = False
        Me.RowView.Size = New System.Drawing.Size(234, 11)
        Me.RowView.TabIndex = 31
        '
        'LblLITotal
        '
        Me.LblLITotal.AutoSize = True
        Me.LblLITotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLITotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLITotal.Location = New System.Drawing.Point(534, 0)
        Me.LblLITotal.Name = "LblLITotal"
        Me.LblLITotal.Size = New System.Drawing.Size(84, 20)
        Me.LblLITotal.TabIndex = 32
        Me.LblLITotal.Text = "Total: 0"
        Me.LblLITotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChLIDisableAdding
        '
        Me.ChLIDisableAdding.AutoSize = True
        Me.ChLIDisableAdding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChLIDisableAdding.Location = New System.Drawing.Point(381, 0)
        Me.ChLIDisableAdding.Margin = New System.Windows.Forms.Padding(0)
        Me.ChLIDisableAdding.Name = "ChLIDisableAdding"
        Me.ChLIDisableAdding.Size = New System.Drawing.Size(150, 20)
        Me.ChLIDisableAdding.TabIndex = 33
        Me.ChLIDisableAdding.Text = "Disable Detail Updates"
        Me.ChLIDisableAdding.UseVisualStyleBackColor = True
        Me.ChLIDisableAdding.Visible = False
        '
        'NUDLIQty
        '
        Me.NUDLIQty.DecimalPlaces = 2
        Me.NUDLIQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NUDLIQty.Location = New System.Drawing.Point(531, 20)
        Me.NUDLIQty.Margin = New System.Windows.Forms.Padding(0)
        Me.NUDLIQty.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NUDLIQty.Name = "NUDLIQty"
        Me.NUDLIQty.Size = New System.Drawing.Size(90, 20)
        Me.NUDLIQty.TabIndex = 34
        Me.NUDLIQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUDLIQty.ThousandsSeparator = True
        Me.NUDLIQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPageReport
        '
        Me.TabPageReport.Controls.Add(Me.TableLayoutPanel4)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageReport, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageReport, "Send Reports")
        Me.TabPageReport.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReport.Name = "TabPageReport"
        Me.HelpProvider.SetShowHelp(Me.TabPageReport, True)
        Me.TabPageReport.Size = New System.Drawing.Size(621, 211)
        Me.TabPageReport.TabIndex = 3
        Me.TabPageReport.Text = " Reporting  "
        Me.ToolTip.SetToolTip(Me.TabPageReport, "Send Reports")
        Me.TabPageReport.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GridSelectedMessages, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.GridMessages, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChReportSelectCurrent, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChReportShowCurrent, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(621, 211)
        Me.TableLayoutPanel4.TabIndex = 14
        '
        'GridSelectedMessages
        '
        Me.GridSelectedMessages.AllowUserToAddRows = False
        Me.GridSelectedMessages.AllowUserToDeleteRows = False
        Me.GridSelectedMessages.AllowUserToResizeColumns = False
        Me.GridSelectedMessages.AllowUserToResizeRows = False
        Me.GridSelectedMessages.AutoGenerateColumns = False
        Me.GridSelectedMessages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridSelectedMessages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSelectedMessages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCUpdate2RefN, Me.DGCUpdate2SiteName, Me.DGCUpdate2BinName, Me.DGCUpdate2Entity, Me.DGCUpdate2Item, Me.DGCUpdate2Qty, Me.DGCUpdate2Who, Me.DGCUpdate2Time})
        Me.TableLayoutPanel4.SetColumnSpan(Me.GridSelectedMessages, 2)
        Me.GridSelectedMessages.DataSource = Me.DVReportSelected
        Me.GridSelectedMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSelectedMessages.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridSelectedMessages, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridSelectedMessages, "View Select Unsent Update Messages")
        Me.GridSelectedMessages.Location = New System.Drawing.Point(3, 124)
        Me.GridSelectedMessages.MultiSelect = False
        Me.GridSelectedMessages.Name = "GridSelectedMessages"
        Me.GridSelectedMessages.ReadOnly = True
        Me.GridSelectedMessages.RowHeadersVisible = False
        Me.GridSelectedMessages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSelectedMessages.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridSelectedMessages, True)
        Me.GridSelectedMessages.Size = New System.Drawing.Size(503, 84)
        Me.GridSelectedMessages.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.GridSelectedMessages, "View Select Unsent Update Messages")
        '
        'DGCUpdate2RefN
        '
        Me.DGCUpdate2RefN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2RefN.DataPropertyName = "RefN"
        Me.DGCUpdate2RefN.HeaderText = "RefN"
        Me.DGCUpdate2RefN.Name = "DGCUpdate2RefN"
        Me.DGCUpdate2RefN.ReadOnly = True
        Me.DGCUpdate2RefN.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2RefN.Width = 57
        '
        'DGCUpdate2SiteName
        '
        Me.DGCUpdate2SiteName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2SiteName.DataPropertyName = "SiteName"
        Me.DGCUpdate2SiteName.HeaderText = "Site"
        Me.DGCUpdate2SiteName.Name = "DGCUpdate2SiteName"
        Me.DGCUpdate2SiteName.ReadOnly = True
        Me.DGCUpdate2SiteName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCUpdate2SiteName.Width = 50
        '
        'DGCUpdate2BinName
        '
        Me.DGCUpdate2BinName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCUpdate2BinName.DataPropertyName = "BinName"
        Me.DGCUpdate2BinName.HeaderText = "Bin Location"
        Me.DGCUpdate2BinName.Name = "DGCUpdate2BinName"
    End Sub

#End Region
End Class
