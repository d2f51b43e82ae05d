Imports System.Drawing.Text
Imports Verification.DsProperties

Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.HelpProvider.SetHelpNavigator(Me.BtColorCompF, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorCompF, "Press to Change Foreground Color")
        Me.BtColorCompF.Location = New System.Drawing.Point(156, 0)
        Me.BtColorCompF.Name = "BtColorCompF"
        Me.HelpProvider.SetShowHelp(Me.BtColorCompF, True)
        Me.BtColorCompF.Size = New System.Drawing.Size(64, 24)
        Me.BtColorCompF.TabIndex = 12
        Me.BtColorCompF.Text = "Change"
        '
        'Label15
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label15, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label15, "Select Colors Used For Marking")
        Me.Label15.Location = New System.Drawing.Point(233, 13)
        Me.Label15.Name = "Label15"
        Me.HelpProvider.SetShowHelp(Me.Label15, True)
        Me.Label15.Size = New System.Drawing.Size(66, 16)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Background"
        '
        'Label14
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label14, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label14, "Select Colors Used For Marking")
        Me.Label14.Location = New System.Drawing.Point(164, 13)
        Me.Label14.Name = "Label14"
        Me.HelpProvider.SetShowHelp(Me.Label14, True)
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Foreground"
        '
        'PanNonScan
        '
        Me.PanNonScan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanNonScan.Controls.Add(Me.BtColorNScanB)
        Me.PanNonScan.Controls.Add(Me.BtColorNScanF)
        Me.PanNonScan.Controls.Add(Me.LblColorNonScan)
        Me.HelpProvider.SetHelpNavigator(Me.PanNonScan, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanNonScan, "Select Colors Used For Marking")
        Me.PanNonScan.Location = New System.Drawing.Point(8, 32)
        Me.PanNonScan.Name = "PanNonScan"
        Me.HelpProvider.SetShowHelp(Me.PanNonScan, True)
        Me.PanNonScan.Size = New System.Drawing.Size(293, 24)
        Me.PanNonScan.TabIndex = 12
        '
        'BtColorNScanB
        '
        Me.BtColorNScanB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtColorNScanB, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorNScanB, "Press to Change Background Color")
        Me.BtColorNScanB.Location = New System.Drawing.Point(228, 0)
        Me.BtColorNScanB.Name = "BtColorNScanB"
        Me.HelpProvider.SetShowHelp(Me.BtColorNScanB, True)
        Me.BtColorNScanB.Size = New System.Drawing.Size(64, 24)
        Me.BtColorNScanB.TabIndex = 8
        Me.BtColorNScanB.Text = "Change"
        '
        'BtColorNScanF
        '
        Me.BtColorNScanF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtColorNScanF, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorNScanF, "Press to Change Foreground Color")
        Me.BtColorNScanF.Location = New System.Drawing.Point(156, 0)
        Me.BtColorNScanF.Name = "BtColorNScanF"
        Me.HelpProvider.SetShowHelp(Me.BtColorNScanF, True)
        Me.BtColorNScanF.Size = New System.Drawing.Size(64, 24)
        Me.BtColorNScanF.TabIndex = 7
        Me.BtColorNScanF.Text = "Change"
        '
        'LblColorNonScan
        '
        Me.LblColorNonScan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblColorNonScan.BackColor = System.Drawing.Color.White
        Me.LblColorNonScan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblColorNonScan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColorNonScan.ForeColor = System.Drawing.Color.Gray
        Me.HelpProvider.SetHelpNavigator(Me.LblColorNonScan, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblColorNonScan, "View Colors for Non-Scannable Lines")
        Me.LblColorNonScan.Location = New System.Drawing.Point(0, 0)
        Me.LblColorNonScan.Name = "LblColorNonScan"
        Me.HelpProvider.SetShowHelp(Me.LblColorNonScan, True)
        Me.LblColorNonScan.Size = New System.Drawing.Size(148, 24)
        Me.LblColorNonScan.TabIndex = 6
        Me.LblColorNonScan.Text = "Non-Scannable"
        Me.LblColorNonScan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbFilterTbPrint
        '
        Me.CmbFilterTbPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmbFilterTbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbFilterTbPrint, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbFilterTbPrint, "Select filter type")
        Me.CmbFilterTbPrint.Items.AddRange(New Object() {"Show Only", "Hide All"})
        Me.CmbFilterTbPrint.Location = New System.Drawing.Point(286, 284)
        Me.CmbFilterTbPrint.Name = "CmbFilterTbPrint"
        Me.HelpProvider.SetShowHelp(Me.CmbFilterTbPrint, True)
        Me.CmbFilterTbPrint.Size = New System.Drawing.Size(87, 21)
        Me.CmbFilterTbPrint.TabIndex = 3
        '
        'ChFilterTBPrint
        '
        Me.ChFilterTBPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChFilterTBPrint.Checked = True
        Me.ChFilterTBPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChFilterTBPrint.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.TBPrintOn", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterTBPrint, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterTBPrint, "Check to enable this filter")
        Me.ChFilterTBPrint.Location = New System.Drawing.Point(268, 286)
        Me.ChFilterTBPrint.Name = "ChFilterTBPrint"
        Me.HelpProvider.SetShowHelp(Me.ChFilterTBPrint, True)
        Me.ChFilterTBPrint.Size = New System.Drawing.Size(208, 16)
        Me.ChFilterTBPrint.TabIndex = 2
        Me.ChFilterTBPrint.Text = "     ##s  to be Printed"
        Me.ChFilterTBPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChFilterShipVia
        '
        Me.ChFilterShipVia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChFilterShipVia.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.ShipVia", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterShipVia, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterShipVia, "Check to enable this filter")
        Me.ChFilterShipVia.Location = New System.Drawing.Point(268, 261)
        Me.ChFilterShipVia.Name = "ChFilterShipVia"
        Me.HelpProvider.SetShowHelp(Me.ChFilterShipVia, True)
        Me.ChFilterShipVia.Size = New System.Drawing.Size(256, 19)
        Me.ChFilterShipVia.TabIndex = 1
        Me.ChFilterShipVia.Text = "Show Only ##s with Ship #M# "
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chActiveOnly)
        Me.GroupBox3.Controls.Add(Me.RBFilterScanSub)
        Me.GroupBox3.Controls.Add(Me.RBFilterGroup)
        Me.GroupBox3.Controls.Add(Me.ChFilterAsm)
        Me.GroupBox3.Controls.Add(Me.ChFilterAsset)
        Me.GroupBox3.Controls.Add(Me.ChFilterOther)
        Me.GroupBox3.Controls.Add(Me.ChFilterSer)
        Me.GroupBox3.Controls.Add(Me.ChFilterNonInv)
        Me.GroupBox3.Controls.Add(Me.ChFilterInv)
        Me.HelpProvider.SetHelpNavigator(Me.GroupBox3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GroupBox3, "Set Item Type Filter")
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.HelpProvider.SetShowHelp(Me.GroupBox3, True)
        Me.GroupBox3.Size = New System.Drawing.Size(254, 103)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Scan These Item Types "
        '
        'chActiveOnly
        '
        Me.chActiveOnly.AutoSize = True
        Me.chActiveOnly.Location = New System.Drawing.Point(154, 71)
        Me.chActiveOnly.Name = "chActiveOnly"
        Me.chActiveOnly.Size = New System.Drawing.Size(106, 17)
        Me.chActiveOnly.TabIndex = 8
        Me.chActiveOnly.Text = "Active Items only"
        Me.chActiveOnly.UseVisualStyleBackColor = True
        '
        'RBFilterScanSub
        '
        Me.HelpProvider.SetHelpNavigator(Me.RBFilterScanSub, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBFilterScanSub, "Select to Show as Sub-items")
        Me.RBFilterScanSub.Location = New System.Drawing.Point(8, 80)
        Me.RBFilterScanSub.Name = "RBFilterScanSub"
        Me.HelpProvider.SetShowHelp(Me.RBFilterScanSub, True)
        Me.RBFilterScanSub.Size = New System.Drawing.Size(152, 16)
        Me.RBFilterScanSub.TabIndex = 7
        Me.RBFilterScanSub.Text = "## Item as Sub-Items"
        '
        'RBFilterGroup
        '
        Me.HelpProvider.SetHelpNavigator(Me.RBFilterGroup, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBFilterGroup, "Select to Show as a Single Item")
        Me.RBFilterGroup.Location = New System.Drawing.Point(8, 66)
        Me.RBFilterGroup.Name = "RBFilterGroup"
        Me.HelpProvider.SetShowHelp(Me.RBFilterGroup, True)
        Me.RBFilterGroup.Size = New System.Drawing.Size(144, 16)
        Me.RBFilterGroup.TabIndex = 6
        Me.RBFilterGroup.Text = "## Item as One Item"
        '
        'ChFilterAsm
        '
        Me.ChFilterAsm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterAsm.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemAsm", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterAsm, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterAsm, "Check to Scan Assembly Items")
        Me.ChFilterAsm.Location = New System.Drawing.Point(154, 48)
        Me.ChFilterAsm.Name = "ChFilterAsm"
        Me.HelpProvider.SetShowHelp(Me.ChFilterAsm, True)
        Me.ChFilterAsm.Size = New System.Drawing.Size(72, 16)
        Me.ChFilterAsm.TabIndex = 5
        Me.ChFilterAsm.Text = "Assembly"
        '
        'ChFilterAsset
        '
        Me.ChFilterAsset.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemFAs", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterAsset, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterAsset, "Check to Scan Asset Items")
        Me.ChFilterAsset.Location = New System.Drawing.Point(8, 48)
        Me.ChFilterAsset.Name = "ChFilterAsset"
        Me.HelpProvider.SetShowHelp(Me.ChFilterAsset, True)
        Me.ChFilterAsset.Size = New System.Drawing.Size(64, 16)
        Me.ChFilterAsset.TabIndex = 4
        Me.ChFilterAsset.Text = "Asset"
        '
        'ChFilterOther
        '
        Me.ChFilterOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterOther.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemOther", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterOther, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterOther, "Check to Scan Other Charge Items")
        Me.ChFilterOther.Location = New System.Drawing.Point(154, 32)
        Me.ChFilterOther.Name = "ChFilterOther"
        Me.HelpProvider.SetShowHelp(Me.ChFilterOther, True)
        Me.ChFilterOther.Size = New System.Drawing.Size(94, 16)
        Me.ChFilterOther.TabIndex = 3
        Me.ChFilterOther.Text = "Other Charge"
        '
        'ChFilterSer
        '
        Me.ChFilterSer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemSer", True))
        Me.HelpProvider.SetHelpKeyword(Me.ChFilterSer, "Check to scan service Items")
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterSer, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterSer, "Check to Scan Service Items")
        Me.ChFilterSer.Location = New System.Drawing.Point(8, 32)
        Me.ChFilterSer.Name = "ChFilterSer"
        Me.HelpProvider.SetShowHelp(Me.ChFilterSer, True)
        Me.ChFilterSer.Size = New System.Drawing.Size(72, 16)
        Me.ChFilterSer.TabIndex = 2
        Me.ChFilterSer.Text = "Service"
        '
        'ChFilterNonInv
        '
        Me.ChFilterNonInv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterNonInv.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemNInv", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterNonInv, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterNonInv, "Check to Scan Non-Inventory Items")
        Me.ChFilterNonInv.Location = New System.Drawing.Point(154, 15)
        Me.ChFilterNonInv.Name = "ChFilterNonInv"
        Me.HelpProvider.SetShowHelp(Me.ChFilterNonInv, True)
        Me.ChFilterNonInv.Size = New System.Drawing.Size(94, 16)
        Me.ChFilterNonInv.TabIndex = 1
        Me.ChFilterNonInv.Text = "Non-Inventory"
        '
        'ChFilterInv
        '
        Me.ChFilterInv.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "ItemFilter.ItemInv", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterInv, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterInv, "Check to Scan Inventory Items")
        Me.ChFilterInv.Location = New System.Drawing.Point(8, 16)
        Me.ChFilterInv.Name = "ChFilterInv"
        Me.HelpProvider.SetShowHelp(Me.ChFilterInv, True)
        Me.ChFilterInv.Size = New System.Drawing.Size(72, 16)
        Me.ChFilterInv.TabIndex = 0
        Me.ChFilterInv.Text = "Inventory"
        '
        'TabPageData
        '
        Me.TabPageData.Controls.Add(Me.GrRemote)
        Me.TabPageData.Controls.Add(Me.TableLayoutPanelBCodeFont)
        Me.TabPageData.Controls.Add(Me.ChBCodeFont)
        Me.TabPageData.Controls.Add(Me.NUDDataSavRep)
        Me.TabPageData.Controls.Add(Me.GrDataQtyBarcode)
        Me.TabPageData.Controls.Add(Me.ChDataQtyScans)
        Me.TabPageData.Controls.Add(Me.ChDataMutiScan)
        Me.TabPageData.Controls.Add(Me.CmbDataFreq)
        Me.TabPageData.Controls.Add(Me.BtDataItemRefresh)
        Me.TabPageData.Controls.Add(Me.BtDataViewItems)
        Me.TabPageData.Controls.Add(Me.GrDataCFMaps)
        Me.TabPageData.Controls.Add(Me.ChDataUseLastFetch)
        Me.TabPageData.Controls.Add(Me.LblTxn)
        Me.TabPageData.Controls.Add(Me.CmbDataTxnFetchPer)
        Me.TabPageData.Controls.Add(Me.Label16)
        Me.TabPageData.Controls.Add(Me.TxtDataPeriod)
        Me.TabPageData.Controls.Add(Me.Label13)
        Me.TabPageData.Controls.Add(Me.LblDataSaveRep)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageData, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageData, "Enter Data Storage & Mapping Options")
        Me.TabPageData.Location = New System.Drawing.Point(4, 25)
        Me.TabPageData.Name = "TabPageData"
        Me.HelpProvider.SetShowHelp(Me.TabPageData, True)
        Me.TabPageData.Size = New System.Drawing.Size(573, 319)
        Me.TabPageData.TabIndex = 7
        Me.TabPageData.Text = "Data"
        Me.TabPageData.UseVisualStyleBackColor = True
        '
        'GrRemote
        '
        Me.GrRemote.Controls.Add(Me.Panel1)
        Me.GrRemote.Controls.Add(Me.PanS3)
        Me.GrRemote.Controls.Add(Me.PanFtp)
        Me.GrRemote.Location = New System.Drawing.Point(11, 109)
        Me.GrRemote.Name = "GrRemote"
        Me.GrRemote.Size = New System.Drawing.Size(553, 76)
        Me.GrRemote.TabIndex = 17
        Me.GrRemote.TabStop = False
        Me.GrRemote.Text = "Enterprise Remote Device Transfer Settings"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChS3Refresh)
        Me.Panel1.Controls.Add(Me.CmbS3Refresh)
        Me.Panel1.Controls.Add(Me.LblS3Status)
        Me.Panel1.Controls.Add(Me.PbS3Status)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 24)
        Me.Panel1.TabIndex = 17
        '
        'ChS3Refresh
        '
        Me.ChS3Refresh.AutoSize = True
        Me.ChS3Refresh.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.S3Refresh", True))
        Me.ChS3Refresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChS3Refresh.Location = New System.Drawing.Point(358, 0)
        Me.ChS3Refresh.Margin = New System.Windows.Forms.Padding(0)
        Me.ChS3Refresh.Name = "ChS3Refresh"
        Me.ChS3Refresh.Size = New System.Drawing.Size(126, 24)
        Me.ChS3Refresh.TabIndex = 15
        Me.ChS3Refresh.Text = "Auto-download every"
        Me.ChS3Refresh.UseVisualStyleBackColor = True
        '
        'CmbS3Refresh
        '
        Me.CmbS3Refresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmbS3Refresh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbS3Refresh.FormattingEnabled = True
        Me.CmbS3Refresh.Items.AddRange(New Object() {"15 minutes", "30 minutes", "hour"})
        Me.CmbS3Refresh.Location = New System.Drawing.Point(484, 0)
        Me.CmbS3Refresh.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.CmbS3Refresh.Name = "CmbS3Refresh"
        Me.CmbS3Refresh.Size = New System.Drawing.Size(63, 21)
        Me.CmbS3Refresh.TabIndex = 16
        '
        'LblS3Status
        '
        Me.LblS3Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblS3Status.Location = New System.Drawing.Point(64, 0)
        Me.LblS3Status.Name = "LblS3Status"
        Me.LblS3Status.Size = New System.Drawing.Size(483, 24)
        Me.LblS3Status.TabIndex = 1
        Me.LblS3Status.Text = "Cloud Connection Credentials Untested"
        Me.LblS3Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbS3Status
        '
        Me.PbS3Status.Dock = System.Windows.Forms.DockStyle.Left
        Me.PbS3Status.Image = Global.Verification.My.Resources.Resources.HELP
        Me.PbS3Status.Location = New System.Drawing.Point(40, 0)
        Me.PbS3Status.Name = "PbS3Status"
        Me.PbS3Status.Size = New System.Drawing.Size(24, 24)
        Me.PbS3Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbS3Status.TabIndex = 14
        Me.PbS3Status.TabStop = False
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 24)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Status:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanS3
        '
        Me.PanS3.Controls.Add(Me.TxtPassword)
        Me.PanS3.Controls.Add(Me.BtNewPassword)
        Me.PanS3.Controls.Add(Me.BtS3Test)
        Me.PanS3.Controls.Add(Me.Label37)
        Me.PanS3.Controls.Add(Me.NudCopyNumber)
        Me.PanS3.Controls.Add(Me.TxtUserPrefix)
        Me.PanS3.Controls.Add(Me.Label36)
        Me.PanS3.Controls.Add(Me.ChEnableS3)
        Me.PanS3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanS3.Location = New System.Drawing.Point(3, 40)
        Me.PanS3.Name = "PanS3"
        Me.PanS3.Size = New System.Drawing.Size(547, 24)
        Me.PanS3.TabIndex = 16
        '
        'TxtPassword
        '
        Me.TxtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.S3Pass", True))
        Me.TxtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPassword.Location = New System.Drawing.Point(339, 0)
        Me.TxtPassword.MaxLength = 20
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(75, 20)
        Me.TxtPassword.TabIndex = 12
        '
        'BtNewPassword
        '
        Me.BtNewPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtNewPassword.Enabled = False
        Me.BtNewPassword.Location = New System.Drawing.Point(414, 0)
        Me.BtNewPassword.Name = "BtNewPassword"
        Me.BtNewPassword.Size = New System.Drawing.Size(91, 24)
        Me.BtNewPassword.TabIndex = 13
        Me.BtNewPassword.Text = "New Password"
        Me.BtNewPassword.UseVisualStyleBackColor = True
        '
        'BtS3Test
        '
        Me.BtS3Test.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtS3Test.Location = New System.Drawing.Point(505, 0)
        Me.BtS3Test.Name = "BtS3Test"
        Me.BtS3Test.Size = New System.Drawing.Size(42, 24)
        Me.BtS3Test.TabIndex = 15
        Me.BtS3Test.Text = "Test"
        Me.BtS3Test.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Location = New System.Drawing.Point(278, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 24)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "Password:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NudCopyNumber
        '
        Me.NudCopyNumber.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsPropertiesData, "DataCF.S3UserCopy", True))
        Me.NudCopyNumber.Dock = System.Windows.Forms.DockStyle.Left
        Me.NudCopyNumber.Location = New System.Drawing.Point(221, 0)
        Me.NudCopyNumber.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NudCopyNumber.Name = "NudCopyNumber"
        Me.NudCopyNumber.Size = New System.Drawing.Size(57, 20)
        Me.NudCopyNumber.TabIndex = 10
        '
        'TxtUserPrefix
        '
        Me.TxtUserPrefix.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtUserPrefix.Location = New System.Drawing.Point(124, 0)
        Me.TxtUserPrefix.MaxLength = 20
        Me.TxtUserPrefix.Name = "TxtUserPrefix"
        Me.TxtUserPrefix.ReadOnly = True
        Me.TxtUserPrefix.Size = New System.Drawing.Size(97, 20)
        Me.TxtUserPrefix.TabIndex = 9
        Me.TxtUserPrefix.Text = "SSPOVV5_00000"
        Me.TxtUserPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Location = New System.Drawing.Point(89, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 24)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "User:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChEnableS3
        '
        Me.ChEnableS3.AutoSize = True
        Me.ChEnableS3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.S3Enabled", True))
        Me.ChEnableS3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChEnableS3.Location = New System.Drawing.Point(0, 0)
        Me.ChEnableS3.Name = "ChEnableS3"
        Me.ChEnableS3.Size = New System.Drawing.Size(89, 24)
        Me.ChEnableS3.TabIndex = 0
        Me.ChEnableS3.Text = "Enable Cloud"
        Me.ChEnableS3.UseVisualStyleBackColor = True
        '
        'PanFtp
        '
        Me.PanFtp.Controls.Add(Me.Label35)
        Me.PanFtp.Controls.Add(Me.NudFtpPort)
        Me.PanFtp.Controls.Add(Me.TxtFtpUrl)
        Me.PanFtp.Controls.Add(Me.Label34)
        Me.PanFtp.Controls.Add(Me.TxtFtpUser)
        Me.PanFtp.Controls.Add(Me.Label33)
        Me.PanFtp.Controls.Add(Me.TxtFtpPass)
        Me.PanFtp.Controls.Add(Me.Label32)
        Me.PanFtp.Controls.Add(Me.ChFTPPassive)
        Me.PanFtp.Controls.Add(Me.Label31)
        Me.PanFtp.Controls.Add(Me.ChEnableRemote)
        Me.PanFtp.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanFtp.Enabled = False
        Me.PanFtp.Location = New System.Drawing.Point(3, 16)
        Me.PanFtp.Name = "PanFtp"
        Me.PanFtp.Size = New System.Drawing.Size(547, 24)
        Me.PanFtp.TabIndex = 15
        Me.PanFtp.Visible = False
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label35.Location = New System.Drawing.Point(208, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 24)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "Port:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NudFtpPort
        '
        Me.NudFtpPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsPropertiesData, "DataCF.FtpPort", True))
        Me.NudFtpPort.Dock = System.Windows.Forms.DockStyle.Right
        Me.NudFtpPort.Location = New System.Drawing.Point(243, 0)
        Me.NudFtpPort.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudFtpPort.Name = "NudFtpPort"
        Me.NudFtpPort.Size = New System.Drawing.Size(50, 20)
        Me.NudFtpPort.TabIndex = 14
        Me.NudFtpPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NudFtpPort.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'TxtFtpUrl
        '
        Me.TxtFtpUrl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.FtpPath", True))
        Me.TxtFtpUrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFtpUrl.Location = New System.Drawing.Point(120, 0)
        Me.TxtFtpUrl.MaxLength = 1024
        Me.TxtFtpUrl.Name = "TxtFtpUrl"
        Me.TxtFtpUrl.Size = New System.Drawing.Size(173, 20)
        Me.TxtFtpUrl.TabIndex = 8
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label34.Location = New System.Drawing.Point(293, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 24)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "User:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFtpUser
        '
        Me.TxtFtpUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.FtpUser", True))
        Me.TxtFtpUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtFtpUser.Location = New System.Drawing.Point(328, 0)
        Me.TxtFtpUser.MaxLength = 20
        Me.TxtFtpUser.Name = "TxtFtpUser"
        Me.TxtFtpUser.Size = New System.Drawing.Size(50, 20)
        Me.TxtFtpUser.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label33.Location = New System.Drawing.Point(378, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 24)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Password:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFtpPass
        '
        Me.TxtFtpPass.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.FtpPass", True))
        Me.TxtFtpPass.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtFtpPass.Location = New System.Drawing.Point(436, 0)
        Me.TxtFtpPass.MaxLength = 20
        Me.TxtFtpPass.Name = "TxtFtpPass"
        Me.TxtFtpPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtFtpPass.Size = New System.Drawing.Size(45, 20)
        Me.TxtFtpPass.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Location = New System.Drawing.Point(481, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(3, 24)
        Me.Label32.TabIndex = 4
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChFTPPassive
        '
        Me.ChFTPPassive.AutoSize = True
        Me.ChFTPPassive.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.FtpPassive", True))
        Me.ChFTPPassive.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChFTPPassive.Location = New System.Drawing.Point(484, 0)
        Me.ChFTPPassive.Name = "ChFTPPassive"
        Me.ChFTPPassive.Size = New System.Drawing.Size(63, 24)
        Me.ChFTPPassive.TabIndex = 2
        Me.ChFTPPassive.Text = "Passive"
        Me.ChFTPPassive.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Location = New System.Drawing.Point(82, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 24)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = " Host:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChEnableRemote
        '
        Me.ChEnableRemote.AutoSize = True
        Me.ChEnableRemote.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.FtpEnabled", True))
        Me.ChEnableRemote.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChEnableRemote.Location = New System.Drawing.Point(0, 0)
        Me.ChEnableRemote.Name = "ChEnableRemote"
        Me.ChEnableRemote.Size = New System.Drawing.Size(82, 24)
        Me.ChEnableRemote.TabIndex = 0
        Me.ChEnableRemote.Text = "Enable FTP"
        Me.ChEnableRemote.UseVisualStyleBackColor = True
        '
        'TableLayoutPanelBCodeFont
        '
        Me.TableLayoutPanelBCodeFont.ColumnCount = 7
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanelBCodeFont.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanelBCodeFont.Controls.Add(Me.TxtBFStop, 5, 0)
        Me.TableLayoutPanelBCodeFont.Controls.Add(Me.Label29, 1, 0)
        Me.TableLayoutPanelBCodeFont.Controls.Add(Me.Label30, 4, 0)
        Me.TableLayoutPanelBCodeFont.Controls.Add(Me.TxtBFStart, 2, 0)
        Me.TableLayoutPanelBCodeFont.Enabled = False
        Me.TableLayoutPanelBCodeFont.Location = New System.Drawing.Point(309, 82)
        Me.TableLayoutPanelBCodeFont.Name = "TableLayoutPanelBCodeFont"
        Me.TableLayoutPanelBCodeFont.RowCount = 1
        Me.TableLayoutPanelBCodeFont.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelBCodeFont.Size = New System.Drawing.Size(255, 25)
        Me.TableLayoutPanelBCodeFont.TabIndex = 16
        '
        'TxtBFStop
        '
        Me.TxtBFStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBFStop.Location = New System.Drawing.Point(213, 3)
        Me.TxtBFStop.MaxLength = 5
        Me.TxtBFStop.Name = "TxtBFStop"
        Me.TxtBFStop.Size = New System.Drawing.Size(22, 20)
        Me.TxtBFStop.TabIndex = 3
        Me.TxtBFStop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(19, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 25)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Start Symbol:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(138, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 25)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Stop Symbol:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtBFStart
        '
        Me.TxtBFStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBFStart.Location = New System.Drawing.Point(94, 3)
        Me.TxtBFStart.MaxLength = 5
        Me.TxtBFStart.Name = "TxtBFStart"
        Me.TxtBFStart.Size = New System.Drawing.Size(22, 20)
        Me.TxtBFStart.TabIndex = 2
        Me.TxtBFStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChBCodeFont
        '
        Me.ChBCodeFont.AutoSize = True
        Me.ChBCodeFont.Checked = True
        Me.ChBCodeFont.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChBCodeFont.Location = New System.Drawing.Point(309, 62)
        Me.ChBCodeFont.Name = "ChBCodeFont"
        Me.ChBCodeFont.Size = New System.Drawing.Size(221, 17)
        Me.ChBCodeFont.TabIndex = 15
        Me.ChBCodeFont.Text = "Transaction Numbers Use Barcode Fonts"
        Me.ChBCodeFont.UseVisualStyleBackColor = True
        '
        'NUDDataSavRep
        '
        Me.NUDDataSavRep.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsPropertiesData, "DataCF.SaveRep", True))
        Me.NUDDataSavRep.Location = New System.Drawing.Point(128, 83)
        Me.NUDDataSavRep.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDataSavRep.Name = "NUDDataSavRep"
        Me.NUDDataSavRep.Size = New System.Drawing.Size(40, 20)
        Me.NUDDataSavRep.TabIndex = 13
        Me.NUDDataSavRep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUDDataSavRep.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'GrDataQtyBarcode
        '
        Me.GrDataQtyBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrDataQtyBarcode.Controls.Add(Me.Label23)
        Me.GrDataQtyBarcode.Controls.Add(Me.Label22)
        Me.GrDataQtyBarcode.Controls.Add(Me.TxtDataEnd)
        Me.GrDataQtyBarcode.Controls.Add(Me.TxtDataBegin)
        Me.GrDataQtyBarcode.Controls.Add(Me.Label21)
        Me.HelpProvider.SetHelpNavigator(Me.GrDataQtyBarcode, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrDataQtyBarcode, "Enter Rules for Quantity Barcodes")
        Me.GrDataQtyBarcode.Location = New System.Drawing.Point(342, 227)
        Me.GrDataQtyBarcode.Name = "GrDataQtyBarcode"
        Me.HelpProvider.SetShowHelp(Me.GrDataQtyBarcode, True)
        Me.GrDataQtyBarcode.Size = New System.Drawing.Size(221, 89)
        Me.GrDataQtyBarcode.TabIndex = 12
        Me.GrDataQtyBarcode.TabStop = False
        Me.GrDataQtyBarcode.Text = "Qty Barcode Rules"
        '
        'Label23
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label23, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label23, "The Remaining is Numeric")
        Me.Label23.Location = New System.Drawing.Point(8, 64)
        Me.Label23.Name = "Label23"
        Me.HelpProvider.SetShowHelp(Me.Label23, True)
        Me.Label23.Size = New System.Drawing.Size(144, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "The Remaining is Numeric"
        '
        'Label22
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label22, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label22, "Enter Quantity Barcode Suffix")
        Me.Label22.Location = New System.Drawing.Point(8, 44)
        Me.Label22.Name = "Label22"
        Me.HelpProvider.SetShowHelp(Me.Label22, True)
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Ends With:"
        '
        'TxtDataEnd
        '
        Me.TxtDataEnd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxtDataEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.QtyEnd", True))
        Me.HelpProvider.SetHelpNavigator(Me.TxtDataEnd, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtDataEnd, "Enter Quantity Barcode Suffix")
        Me.TxtDataEnd.Location = New System.Drawing.Point(80, 40)
        Me.TxtDataEnd.MaxLength = 20
        Me.TxtDataEnd.Name = "TxtDataEnd"
        Me.HelpProvider.SetShowHelp(Me.TxtDataEnd, True)
        Me.TxtDataEnd.Size = New System.Drawing.Size(133, 20)
        Me.TxtDataEnd.TabIndex = 3
        '
        'TxtDataBegin
        '
        Me.TxtDataBegin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxtDataBegin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.QtyBegin", True))
        Me.HelpProvider.SetHelpNavigator(Me.TxtDataBegin, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtDataBegin, "Enter Quantity Barcode Prefix")
        Me.TxtDataBegin.Location = New System.Drawing.Point(80, 16)
        Me.TxtDataBegin.MaxLength = 20
        Me.TxtDataBegin.Name = "TxtDataBegin"
        Me.HelpProvider.SetShowHelp(Me.TxtDataBegin, True)
        Me.TxtDataBegin.Size = New System.Drawing.Size(133, 20)
        Me.TxtDataBegin.TabIndex = 1
        '
        'Label21
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label21, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label21, "Enter Quantity Barcode Prefix")
        Me.Label21.Location = New System.Drawing.Point(8, 20)
        Me.Label21.Name = "Label21"
        Me.HelpProvider.SetShowHelp(Me.Label21, True)
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Begins With:"
        '
        'ChDataQtyScans
        '
        Me.ChDataQtyScans.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChDataQtyScans.Checked = True
        Me.ChDataQtyScans.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChDataQtyScans.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.QtyBarcode", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChDataQtyScans, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChDataQtyScans, "Check to Enable Quantity Barcode Scanning to Set the Quantity Field")
        Me.ChDataQtyScans.Location = New System.Drawing.Point(343, 207)
        Me.ChDataQtyScans.Name = "ChDataQtyScans"
        Me.HelpProvider.SetShowHelp(Me.ChDataQtyScans, True)
        Me.ChDataQtyScans.Size = New System.Drawing.Size(128, 19)
        Me.ChDataQtyScans.TabIndex = 11
        Me.ChDataQtyScans.Text = "Enable Qty Scans"
        '
        'ChDataMutiScan
        '
        Me.ChDataMutiScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChDataMutiScan.Checked = True
        Me.ChDataMutiScan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChDataMutiScan.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.MultiScan", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChDataMutiScan, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChDataMutiScan, "Check to Show Quantity Field on the Detail Screen")
        Me.ChDataMutiScan.Location = New System.Drawing.Point(342, 186)
        Me.ChDataMutiScan.Name = "ChDataMutiScan"
        Me.HelpProvider.SetShowHelp(Me.ChDataMutiScan, True)
        Me.ChDataMutiScan.Size = New System.Drawing.Size(189, 19)
        Me.ChDataMutiScan.TabIndex = 10
        Me.ChDataMutiScan.Text = "Allow Multiple Items in One Scan"
        '
        'CmbDataFreq
        '
        Me.CmbDataFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbDataFreq, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbDataFreq, "Set How Long to Store Collected Data")
        Me.CmbDataFreq.Items.AddRange(New Object() {"ever", "Year(s)", "Month(s)", "Week(s)", "Day(s)"})
        Me.CmbDataFreq.Location = New System.Drawing.Point(204, 4)
        Me.CmbDataFreq.Name = "CmbDataFreq"
        Me.HelpProvider.SetShowHelp(Me.CmbDataFreq, True)
        Me.CmbDataFreq.Size = New System.Drawing.Size(60, 21)
        Me.CmbDataFreq.TabIndex = 2
        '
        'BtDataItemRefresh
        '
        Me.BtDataItemRefresh.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtDataItemRefresh, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDataItemRefresh, "Press to Fetch Item List")
        Me.BtDataItemRefresh.Location = New System.Drawing.Point(309, 37)
        Me.BtDataItemRefresh.Name = "BtDataItemRefresh"
        Me.HelpProvider.SetShowHelp(Me.BtDataItemRefresh, True)
        Me.BtDataItemRefresh.Size = New System.Drawing.Size(255, 24)
        Me.BtDataItemRefresh.TabIndex = 9
        Me.BtDataItemRefresh.Text = "Refresh Item List"
        '
        'BtDataViewItems
        '
        Me.BtDataViewItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtDataViewItems, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDataViewItems, "Press to View Item List")
        Me.BtDataViewItems.Location = New System.Drawing.Point(309, 8)
        Me.BtDataViewItems.Name = "BtDataViewItems"
        Me.HelpProvider.SetShowHelp(Me.BtDataViewItems, True)
        Me.BtDataViewItems.Size = New System.Drawing.Size(255, 24)
        Me.BtDataViewItems.TabIndex = 8
        Me.BtDataViewItems.Text = "View Item List"
        '
        'GrDataCFMaps
        '
        Me.GrDataCFMaps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrDataCFMaps.Controls.Add(Me.PanBar)
        Me.GrDataCFMaps.Controls.Add(Me.PanLoc)
        Me.GrDataCFMaps.Controls.Add(Me.BtReloadCFData)
        Me.GrDataCFMaps.Controls.Add(Me.PanOth2)
        Me.HelpProvider.SetHelpNavigator(Me.GrDataCFMaps, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrDataCFMaps, "Enter Custom Field Mapping")
        Me.GrDataCFMaps.Location = New System.Drawing.Point(8, 186)
        Me.GrDataCFMaps.Name = "GrDataCFMaps"
        Me.HelpProvider.SetShowHelp(Me.GrDataCFMaps, True)
        Me.GrDataCFMaps.Size = New System.Drawing.Size(326, 130)
        Me.GrDataCFMaps.TabIndex = 7
        Me.GrDataCFMaps.TabStop = False
        Me.GrDataCFMaps.Text = "Map Custom Fields"
        '
        'PanBar
        '
        Me.PanBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBar.Controls.Add(Me.Label17)
        Me.PanBar.Controls.Add(Me.CmbDataBarcode)
        Me.HelpProvider.SetHelpNavigator(Me.PanBar, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanBar, "Select the Field to Map From")
        Me.PanBar.Location = New System.Drawing.Point(8, 16)
        Me.PanBar.Name = "PanBar"
        Me.HelpProvider.SetShowHelp(Me.PanBar, True)
        Me.PanBar.Size = New System.Drawing.Size(309, 24)
        Me.PanBar.TabIndex = 11
        '
        'Label17
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label17, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label17, "Select the Field to Map From")
        Me.Label17.Location = New System.Drawing.Point(0, 4)
        Me.Label17.Name = "Label17"
        Me.HelpProvider.SetShowHelp(Me.Label17, True)
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Barcode:"
        '
        'CmbDataBarcode
        '
        Me.CmbDataBarcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDataBarcode.DisplayMember = "Name"
        Me.HelpProvider.SetHelpNavigator(Me.CmbDataBarcode, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbDataBarcode, "Select the Field to Map From")
        Me.CmbDataBarcode.Location = New System.Drawing.Point(56, 0)
        Me.CmbDataBarcode.Name = "CmbDataBarcode"
        Me.HelpProvider.SetShowHelp(Me.CmbDataBarcode, True)
        Me.CmbDataBarcode.Size = New System.Drawing.Size(252, 21)
        Me.CmbDataBarcode.TabIndex = 2
        Me.CmbDataBarcode.ValueMember = "Name"
        '
        'PanLoc
        '
        Me.PanLoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanLoc.Controls.Add(Me.CmbDataLoc)
        Me.PanLoc.Controls.Add(Me.Label18)
        Me.HelpProvider.SetHelpNavigator(Me.PanLoc, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanLoc, "Select the Field to Map From")
        Me.PanLoc.Location = New System.Drawing.Point(8, 70)
        Me.PanLoc.Name = "PanLoc"
        Me.HelpProvider.SetShowHelp(Me.PanLoc, True)
        Me.PanLoc.Size = New System.Drawing.Size(309, 24)
        Me.PanLoc.TabIndex = 10
        '
        'CmbDataLoc
        '
        Me.CmbDataLoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDataLoc.DisplayMember = "Name"
    End Sub
End Class
