Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'CmbDataLoc
        '
        Me.HelpProvider.SetHelpNavigator(Me.CmbDataLoc, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbDataLoc, "Select the custom field to map to")
        Me.CmbDataLoc.Location = New System.Drawing.Point(56, 0)
        Me.CmbDataLoc.Name = "CmbDataLoc"
        Me.HelpProvider.SetShowHelp(Me.CmbDataLoc, True)
        Me.CmbDataLoc.Size = New System.Drawing.Size(252, 21)
        Me.CmbDataLoc.TabIndex = 3
        Me.CmbDataLoc.ValueMember = "Name"
        '
        'Label18
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label18, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label18, "Select the Fields to Map From")
        Me.Label18.Location = New System.Drawing.Point(0, 3)
        Me.Label18.Name = "Label18"
        Me.HelpProvider.SetShowHelp(Me.Label18, True)
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Location:"
        '
        'BtReloadCFData
        '
        Me.BtReloadCFData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtReloadCFData, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtReloadCFData, "Press to Update Field Names")
        Me.BtReloadCFData.Location = New System.Drawing.Point(8, 100)
        Me.BtReloadCFData.Name = "BtReloadCFData"
        Me.HelpProvider.SetShowHelp(Me.BtReloadCFData, True)
        Me.BtReloadCFData.Size = New System.Drawing.Size(309, 24)
        Me.BtReloadCFData.TabIndex = 9
        Me.BtReloadCFData.Text = "Reload Custom Fields"
        '
        'PanOth2
        '
        Me.PanOth2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOth2.Controls.Add(Me.Label25)
        Me.PanOth2.Controls.Add(Me.CmbDataOther2)
        Me.HelpProvider.SetHelpNavigator(Me.PanOth2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanOth2, "Select the Field to Map From")
        Me.PanOth2.Location = New System.Drawing.Point(8, 43)
        Me.PanOth2.Name = "PanOth2"
        Me.HelpProvider.SetShowHelp(Me.PanOth2, True)
        Me.PanOth2.Size = New System.Drawing.Size(309, 24)
        Me.PanOth2.TabIndex = 12
        '
        'Label25
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label25, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label25, "Select the Field to Map From")
        Me.Label25.Location = New System.Drawing.Point(0, 4)
        Me.Label25.Name = "Label25"
        Me.HelpProvider.SetShowHelp(Me.Label25, True)
        Me.Label25.Size = New System.Drawing.Size(56, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Other 2:"
        '
        'CmbDataOther2
        '
        Me.CmbDataOther2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDataOther2.DisplayMember = "Name"
        Me.HelpProvider.SetHelpNavigator(Me.CmbDataOther2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbDataOther2, "Select the Field to Map From")
        Me.CmbDataOther2.Location = New System.Drawing.Point(56, 0)
        Me.CmbDataOther2.Name = "CmbDataOther2"
        Me.HelpProvider.SetShowHelp(Me.CmbDataOther2, True)
        Me.CmbDataOther2.Size = New System.Drawing.Size(252, 21)
        Me.CmbDataOther2.TabIndex = 2
        Me.CmbDataOther2.ValueMember = "Name"
        '
        'ChDataUseLastFetch
        '
        Me.ChDataUseLastFetch.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "DataCF.UseLastFetch", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChDataUseLastFetch, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChDataUseLastFetch, "Check to Default to Last Used Fetching Options")
        Me.ChDataUseLastFetch.Location = New System.Drawing.Point(8, 61)
        Me.ChDataUseLastFetch.Name = "ChDataUseLastFetch"
        Me.HelpProvider.SetShowHelp(Me.ChDataUseLastFetch, True)
        Me.ChDataUseLastFetch.Size = New System.Drawing.Size(288, 19)
        Me.ChDataUseLastFetch.TabIndex = 6
        Me.ChDataUseLastFetch.Text = "Use the Last ## Date Range After the First Time "
        '
        'LblTxn
        '
        Me.HelpProvider.SetHelpNavigator(Me.LblTxn, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblTxn, "Enter the Default Document Fetching Date Range")
        Me.LblTxn.Location = New System.Drawing.Point(168, 39)
        Me.LblTxn.Name = "LblTxn"
        Me.HelpProvider.SetShowHelp(Me.LblTxn, True)
        Me.LblTxn.Size = New System.Drawing.Size(128, 16)
        Me.LblTxn.TabIndex = 5
        Me.LblTxn.Text = "For ## Date Range"
        '
        'CmbDataTxnFetchPer
        '
        Me.CmbDataTxnFetchPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbDataTxnFetchPer, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbDataTxnFetchPer, "Enter the Default Document Fetching Date Range")
        Me.CmbDataTxnFetchPer.Items.AddRange(New Object() {"Day", "Work Day", "Week", "Month"})
        Me.CmbDataTxnFetchPer.Location = New System.Drawing.Point(100, 34)
        Me.CmbDataTxnFetchPer.Name = "CmbDataTxnFetchPer"
        Me.HelpProvider.SetShowHelp(Me.CmbDataTxnFetchPer, True)
        Me.CmbDataTxnFetchPer.Size = New System.Drawing.Size(68, 21)
        Me.CmbDataTxnFetchPer.TabIndex = 4
        '
        'Label16
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label16, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label16, "Enter the Default Document Fetching Date Range")
        Me.Label16.Location = New System.Drawing.Point(8, 39)
        Me.Label16.Name = "Label16"
        Me.HelpProvider.SetShowHelp(Me.Label16, True)
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Default to the Last"
        '
        'TxtDataPeriod
        '
        Me.TxtDataPeriod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "DataCF.SavePer", True))
        Me.HelpProvider.SetHelpNavigator(Me.TxtDataPeriod, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtDataPeriod, "Set How Long to Store Collected Data")
        Me.TxtDataPeriod.Location = New System.Drawing.Point(168, 4)
        Me.TxtDataPeriod.Name = "TxtDataPeriod"
        Me.HelpProvider.SetShowHelp(Me.TxtDataPeriod, True)
        Me.TxtDataPeriod.Size = New System.Drawing.Size(32, 20)
        Me.TxtDataPeriod.TabIndex = 1
        Me.TxtDataPeriod.Text = "1"
        Me.TxtDataPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label13, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label13, "Set How Long to Store Collected Data")
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.HelpProvider.SetShowHelp(Me.Label13, True)
        Me.Label13.Size = New System.Drawing.Size(168, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Store Scan && Line Item Data For "
        '
        'LblDataSaveRep
        '
        Me.LblDataSaveRep.Location = New System.Drawing.Point(8, 85)
        Me.LblDataSaveRep.Name = "LblDataSaveRep"
        Me.LblDataSaveRep.Size = New System.Drawing.Size(200, 16)
        Me.LblDataSaveRep.TabIndex = 14
        Me.LblDataSaveRep.Text = "Store Packing Slips For                Days"
        '
        'TabPageUsers
        '
        Me.TabPageUsers.Controls.Add(Me.ChUserPassOn)
        Me.TabPageUsers.Controls.Add(Me.GrUser)
        Me.TabPageUsers.Controls.Add(Me.ChUserOn)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageUsers, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageUsers, "Enter User Options")
        Me.TabPageUsers.Location = New System.Drawing.Point(4, 25)
        Me.TabPageUsers.Name = "TabPageUsers"
        Me.HelpProvider.SetShowHelp(Me.TabPageUsers, True)
        Me.TabPageUsers.Size = New System.Drawing.Size(573, 319)
        Me.TabPageUsers.TabIndex = 5
        Me.TabPageUsers.Text = "Users"
        Me.TabPageUsers.UseVisualStyleBackColor = True
        '
        'ChUserPassOn
        '
        Me.ChUserPassOn.Checked = True
        Me.ChUserPassOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChUserPassOn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UserSet.Password", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserPassOn, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserPassOn, "Check to Require Passwords on Log-On")
        Me.ChUserPassOn.Location = New System.Drawing.Point(160, 8)
        Me.ChUserPassOn.Name = "ChUserPassOn"
        Me.HelpProvider.SetShowHelp(Me.ChUserPassOn, True)
        Me.ChUserPassOn.Size = New System.Drawing.Size(128, 16)
        Me.ChUserPassOn.TabIndex = 2
        Me.ChUserPassOn.Text = "Require Passwords"
        '
        'GrUser
        '
        Me.GrUser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrUser.Controls.Add(Me.TxtUserDisplay)
        Me.GrUser.Controls.Add(Me.Label20)
        Me.GrUser.Controls.Add(Me.BtUserRemove)
        Me.GrUser.Controls.Add(Me.BtUserAdd)
        Me.GrUser.Controls.Add(Me.BtUserClearPassword)
        Me.GrUser.Controls.Add(Me.PanUserPer)
        Me.GrUser.Controls.Add(Me.LstUsers)
        Me.GrUser.Controls.Add(Me.TxtUserName)
        Me.GrUser.Controls.Add(Me.Label19)
        Me.HelpProvider.SetHelpNavigator(Me.GrUser, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrUser, "Enter User Options")
        Me.GrUser.Location = New System.Drawing.Point(8, 24)
        Me.GrUser.Name = "GrUser"
        Me.HelpProvider.SetShowHelp(Me.GrUser, True)
        Me.GrUser.Size = New System.Drawing.Size(555, 292)
        Me.GrUser.TabIndex = 1
        Me.GrUser.TabStop = False
        Me.GrUser.Text = "User Information"
        '
        'TxtUserDisplay
        '
        Me.TxtUserDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUserDisplay.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "UserSet.DspCnt", True))
        Me.HelpProvider.SetHelpNavigator(Me.TxtUserDisplay, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtUserDisplay, "Enter the Number of Users Displayed in the Dropdown List for Log-On")
        Me.TxtUserDisplay.Location = New System.Drawing.Point(394, 230)
        Me.TxtUserDisplay.MaxLength = 2
        Me.TxtUserDisplay.Name = "TxtUserDisplay"
        Me.HelpProvider.SetShowHelp(Me.TxtUserDisplay, True)
        Me.TxtUserDisplay.Size = New System.Drawing.Size(20, 20)
        Me.TxtUserDisplay.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.Label20, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label20, "Enter the Number of Users Displayed in the Dropdown List for Log-On")
        Me.Label20.Location = New System.Drawing.Point(308, 233)
        Me.Label20.Name = "Label20"
        Me.HelpProvider.SetShowHelp(Me.Label20, True)
        Me.Label20.Size = New System.Drawing.Size(200, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Display The Last         Users For Login"
        '
        'BtUserRemove
        '
        Me.BtUserRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtUserRemove, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtUserRemove, "Press to Remove the User from the List")
        Me.BtUserRemove.Location = New System.Drawing.Point(311, 72)
        Me.BtUserRemove.Name = "BtUserRemove"
        Me.HelpProvider.SetShowHelp(Me.BtUserRemove, True)
        Me.BtUserRemove.Size = New System.Drawing.Size(72, 24)
        Me.BtUserRemove.TabIndex = 6
        Me.BtUserRemove.Text = "&Remove"
        '
        'BtUserAdd
        '
        Me.BtUserAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtUserAdd, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtUserAdd, "Press to Add the User to the List")
        Me.BtUserAdd.Location = New System.Drawing.Point(311, 32)
        Me.BtUserAdd.Name = "BtUserAdd"
        Me.HelpProvider.SetShowHelp(Me.BtUserAdd, True)
        Me.BtUserAdd.Size = New System.Drawing.Size(72, 24)
        Me.BtUserAdd.TabIndex = 5
        Me.BtUserAdd.Text = "&Add"
        '
        'BtUserClearPassword
        '
        Me.BtUserClearPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtUserClearPassword, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtUserClearPassword, "Press to Reset the Users Password")
        Me.BtUserClearPassword.Location = New System.Drawing.Point(311, 112)
        Me.BtUserClearPassword.Name = "BtUserClearPassword"
        Me.HelpProvider.SetShowHelp(Me.BtUserClearPassword, True)
        Me.BtUserClearPassword.Size = New System.Drawing.Size(72, 48)
        Me.BtUserClearPassword.TabIndex = 4
        Me.BtUserClearPassword.Text = "&Clear Password"
        '
        'PanUserPer
        '
        Me.PanUserPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanUserPer.Controls.Add(Me.ChUserUsers)
        Me.PanUserPer.Controls.Add(Me.ChUserData)
        Me.PanUserPer.Controls.Add(Me.ChUserFilters)
        Me.PanUserPer.Controls.Add(Me.ChUserScanner)
        Me.PanUserPer.Controls.Add(Me.ChUserUpdate)
        Me.PanUserPer.Controls.Add(Me.ChUserLIDetail)
        Me.PanUserPer.Controls.Add(Me.ChUserDetail)
        Me.PanUserPer.Controls.Add(Me.ChUserList)
        Me.PanUserPer.Enabled = False
        Me.HelpProvider.SetHelpNavigator(Me.PanUserPer, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanUserPer, "Check if the User can Access this Properties Tab")
        Me.PanUserPer.Location = New System.Drawing.Point(398, 32)
        Me.PanUserPer.Name = "PanUserPer"
        Me.HelpProvider.SetShowHelp(Me.PanUserPer, True)
        Me.PanUserPer.Size = New System.Drawing.Size(138, 183)
        Me.PanUserPer.TabIndex = 3
        '
        'ChUserUsers
        '
        Me.ChUserUsers.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.UserSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserUsers, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserUsers, "Check if the User can Access the Users Properties Tab")
        Me.ChUserUsers.Location = New System.Drawing.Point(0, 164)
        Me.ChUserUsers.Name = "ChUserUsers"
        Me.HelpProvider.SetShowHelp(Me.ChUserUsers, True)
        Me.ChUserUsers.Size = New System.Drawing.Size(104, 16)
        Me.ChUserUsers.TabIndex = 7
        Me.ChUserUsers.Text = "&8 Users"
        '
        'ChUserData
        '
        Me.ChUserData.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.DataSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserData, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserData, "Check if the User can Access the Data Properties Tab")
        Me.ChUserData.Location = New System.Drawing.Point(0, 142)
        Me.ChUserData.Name = "ChUserData"
        Me.HelpProvider.SetShowHelp(Me.ChUserData, True)
        Me.ChUserData.Size = New System.Drawing.Size(88, 16)
        Me.ChUserData.TabIndex = 6
        Me.ChUserData.Text = "&7 Data"
        '
        'ChUserFilters
        '
        Me.ChUserFilters.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.FilterSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserFilters, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserFilters, "Check if the User can Access the Filters Properties Tab")
        Me.ChUserFilters.Location = New System.Drawing.Point(0, 120)
        Me.ChUserFilters.Name = "ChUserFilters"
        Me.HelpProvider.SetShowHelp(Me.ChUserFilters, True)
        Me.ChUserFilters.Size = New System.Drawing.Size(88, 16)
        Me.ChUserFilters.TabIndex = 5
        Me.ChUserFilters.Text = "&6 Filters"
        '
        'ChUserScanner
        '
        Me.ChUserScanner.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.ScannerSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserScanner, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserScanner, "Check if the User can Access the Scanner Properties Tab")
        Me.ChUserScanner.Location = New System.Drawing.Point(0, 97)
        Me.ChUserScanner.Name = "ChUserScanner"
        Me.HelpProvider.SetShowHelp(Me.ChUserScanner, True)
        Me.ChUserScanner.Size = New System.Drawing.Size(104, 16)
        Me.ChUserScanner.TabIndex = 4
        Me.ChUserScanner.Text = "&5 Scanner"
        '
        'ChUserUpdate
        '
        Me.ChUserUpdate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.UpdateSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserUpdate, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserUpdate, "Check if the User can Access the Reporting Properties Tab")
        Me.ChUserUpdate.Location = New System.Drawing.Point(0, 75)
        Me.ChUserUpdate.Name = "ChUserUpdate"
        Me.HelpProvider.SetShowHelp(Me.ChUserUpdate, True)
        Me.ChUserUpdate.Size = New System.Drawing.Size(104, 16)
        Me.ChUserUpdate.TabIndex = 3
        Me.ChUserUpdate.Text = "&4 Reporting"
        '
        'ChUserLIDetail
        '
        Me.ChUserLIDetail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.LISet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserLIDetail, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserLIDetail, "Check if the User can Access the Line Item Detail Properties Tab")
        Me.ChUserLIDetail.Location = New System.Drawing.Point(0, 48)
        Me.ChUserLIDetail.Name = "ChUserLIDetail"
        Me.HelpProvider.SetShowHelp(Me.ChUserLIDetail, True)
        Me.ChUserLIDetail.Size = New System.Drawing.Size(146, 16)
        Me.ChUserLIDetail.TabIndex = 2
        Me.ChUserLIDetail.Text = "&3 Serial && Lot Number"
        '
        'ChUserDetail
        '
        Me.ChUserDetail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.DetailSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserDetail, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserDetail, "Check if the User can Access the Detail Properties Tab")
        Me.ChUserDetail.Location = New System.Drawing.Point(0, 22)
        Me.ChUserDetail.Name = "ChUserDetail"
        Me.HelpProvider.SetShowHelp(Me.ChUserDetail, True)
        Me.ChUserDetail.Size = New System.Drawing.Size(104, 16)
        Me.ChUserDetail.TabIndex = 1
        Me.ChUserDetail.Text = "&2 Detail"
        '
        'ChUserList
        '
        Me.ChUserList.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Users.ListSet", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserList, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserList, "Check if the User can Access the List Properties Tab")
        Me.ChUserList.Location = New System.Drawing.Point(0, 0)
        Me.ChUserList.Name = "ChUserList"
        Me.HelpProvider.SetShowHelp(Me.ChUserList, True)
        Me.ChUserList.Size = New System.Drawing.Size(104, 16)
        Me.ChUserList.TabIndex = 0
        Me.ChUserList.Text = "&1 List"
        '
        'LstUsers
        '
        Me.LstUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstUsers.DataSource = Me.DsPropertiesData.Users
        Me.LstUsers.DisplayMember = "Name"
        Me.HelpProvider.SetHelpNavigator(Me.LstUsers, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LstUsers, "User List")
        Me.LstUsers.Location = New System.Drawing.Point(8, 50)
        Me.LstUsers.Name = "LstUsers"
        Me.HelpProvider.SetShowHelp(Me.LstUsers, True)
        Me.LstUsers.Size = New System.Drawing.Size(288, 238)
        Me.LstUsers.TabIndex = 2
        Me.LstUsers.ValueMember = "Name"
        '
        'TxtUserName
        '
        Me.TxtUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.TxtUserName, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtUserName, "Enter Username")
        Me.TxtUserName.Location = New System.Drawing.Point(8, 32)
        Me.TxtUserName.MaxLength = 50
        Me.TxtUserName.Name = "TxtUserName"
        Me.HelpProvider.SetShowHelp(Me.TxtUserName, True)
        Me.TxtUserName.Size = New System.Drawing.Size(288, 20)
        Me.TxtUserName.TabIndex = 1
        '
        'Label19
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label19, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label19, "Selected Username")
        Me.Label19.Location = New System.Drawing.Point(8, 16)
        Me.Label19.Name = "Label19"
        Me.HelpProvider.SetShowHelp(Me.Label19, True)
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "User Name:"
        '
        'ChUserOn
        '
        Me.ChUserOn.Checked = True
        Me.ChUserOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChUserOn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UserSet.Login", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUserOn, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUserOn, "Check to Enable Logon and Users")
        Me.ChUserOn.Location = New System.Drawing.Point(8, 8)
        Me.ChUserOn.Name = "ChUserOn"
        Me.HelpProvider.SetShowHelp(Me.ChUserOn, True)
        Me.ChUserOn.Size = New System.Drawing.Size(152, 16)
        Me.ChUserOn.TabIndex = 0
        Me.ChUserOn.Text = "Require Users to Logon"
        '
        'BtClose
        '
        Me.BtClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtClose, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtClose, "Press to Close")
        Me.BtClose.Location = New System.Drawing.Point(476, 354)
        Me.BtClose.Name = "BtClose"
        Me.HelpProvider.SetShowHelp(Me.BtClose, True)
        Me.BtClose.Size = New System.Drawing.Size(104, 24)
        Me.BtClose.TabIndex = 1
        Me.BtClose.Text = "&Close"
        '
        'BtSave
        '
        Me.BtSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtSave, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtSave, "Press to Save All Changes Made")
        Me.BtSave.Location = New System.Drawing.Point(366, 354)
        Me.BtSave.Name = "BtSave"
        Me.HelpProvider.SetShowHelp(Me.BtSave, True)
        Me.BtSave.Size = New System.Drawing.Size(104, 24)
        Me.BtSave.TabIndex = 2
        Me.BtSave.Text = "&Save"
        '
        'BtClearAll
        '
        Me.BtClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtClearAll, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtClearAll, "Press to Clear All Changes Made")
        Me.BtClearAll.Location = New System.Drawing.Point(0, 354)
        Me.BtClearAll.Name = "BtClearAll"
        Me.HelpProvider.SetShowHelp(Me.BtClearAll, True)
        Me.BtClearAll.Size = New System.Drawing.Size(104, 24)
        Me.BtClearAll.TabIndex = 3
        Me.BtClearAll.Text = "C&lear All"
        '
        'ScanTimer
        '
        Me.ScanTimer.Interval = 10
        '
        'ColorBox
        '
        Me.ColorBox.AnyColor = True
        Me.ColorBox.SolidColorOnly = True
        '
        'DACustomFields
        '
        Me.DACustomFields.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DACustomFields.InsertCommand = Me.OleDbInsertCommand2
        Me.DACustomFields.SelectCommand = Me.OleDbSelectCommand2
        Me.DACustomFields.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CustomFields", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Index", "Index"), New System.Data.Common.DataColumnMapping("Name", "Name")})})
        Me.DACustomFields.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM CustomFields WHERE ([Index] = ?)"
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO CustomFields([Index], Name) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.SmallInt, 0, "Index"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 31, "Name")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [Index], Name FROM CustomFields"
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE CustomFields SET Name = ? WHERE ([Index] = ?)"
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 31, "Name"), New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DAUsers
        '
        Me.DAUsers.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DAUsers.InsertCommand = Me.OleDbInsertCommand4
        Me.DAUsers.SelectCommand = Me.OleDbSelectCommand4
        Me.DAUsers.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Users", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Password", "Password"), New System.Data.Common.DataColumnMapping("ListSet", "ListSet"), New System.Data.Common.DataColumnMapping("DetailSet", "DetailSet"), New System.Data.Common.DataColumnMapping("LISet", "LISet"), New System.Data.Common.DataColumnMapping("UpdateSet", "UpdateSet"), New System.Data.Common.DataColumnMapping("ScannerSet", "ScannerSet"), New System.Data.Common.DataColumnMapping("FilterSet", "FilterSet"), New System.Data.Common.DataColumnMapping("DataSet", "DataSet"), New System.Data.Common.DataColumnMapping("UserSet", "UserSet")})})
        Me.DAUsers.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM Users WHERE (Name = ?)"
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO Users(Name, [Password], ListSet, DetailSet, LISet, UpdateSet, Scanner" & _
            "Set, FilterSet, DataSet, UserSet) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.Integer, 0, "Password"), New System.Data.OleDb.OleDbParameter("ListSet", System.Data.OleDb.OleDbType.Boolean, 2, "ListSet"), New System.Data.OleDb.OleDbParameter("DetailSet", System.Data.OleDb.OleDbType.Boolean, 2, "DetailSet"), New System.Data.OleDb.OleDbParameter("LISet", System.Data.OleDb.OleDbType.Boolean, 2, "LISet"), New System.Data.OleDb.OleDbParameter("UpdateSet", System.Data.OleDb.OleDbType.Boolean, 2, "UpdateSet"), New System.Data.OleDb.OleDbParameter("ScannerSet", System.Data.OleDb.OleDbType.Boolean, 2, "ScannerSet"), New System.Data.OleDb.OleDbParameter("FilterSet", System.Data.OleDb.OleDbType.Boolean, 2, "FilterSet"), New System.Data.OleDb.OleDbParameter("DataSet", System.Data.OleDb.OleDbType.Boolean, 2, "DataSet"), New System.Data.OleDb.OleDbParameter("UserSet", System.Data.OleDb.OleDbType.Boolean, 2, "UserSet")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT Name, [Password], ListSet, DetailSet, LISet, UpdateSet, ScannerSet, Filter" & _
            "Set, DataSet, UserSet FROM Users"
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE Users SET [Password] = ?, ListSet = ?, DetailSet = ?, LISet = ?, UpdateSet" & _
            " = ?, ScannerSet = ?, FilterSet = ?, DataSet = ?, UserSet = ? WHERE (Name = ?)"
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.Integer, 0, "Password"), New System.Data.OleDb.OleDbParameter("ListSet", System.Data.OleDb.OleDbType.Boolean, 2, "ListSet"), New System.Data.OleDb.OleDbParameter("DetailSet", System.Data.OleDb.OleDbType.Boolean, 2, "DetailSet"), New System.Data.OleDb.OleDbParameter("LISet", System.Data.OleDb.OleDbType.Boolean, 2, "LISet"), New System.Data.OleDb.OleDbParameter("UpdateSet", System.Data.OleDb.OleDbType.Boolean, 2, "UpdateSet"), New System.Data.OleDb.OleDbParameter("ScannerSet", System.Data.OleDb.OleDbType.Boolean, 2, "ScannerSet"), New System.Data.OleDb.OleDbParameter("FilterSet", System.Data.OleDb.OleDbType.Boolean, 2, "FilterSet"), New System.Data.OleDb.OleDbParameter("DataSet", System.Data.OleDb.OleDbType.Boolean, 2, "DataSet"), New System.Data.OleDb.OleDbParameter("UserSet", System.Data.OleDb.OleDbType.Boolean, 2, "UserSet"), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbCommand5.CommandText = "DELETE FROM UOM WHERE (ListID = ? AND UnitName = ?)"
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
        'DAItemList
        '
        Me.DAItemList.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DAItemList.InsertCommand = Me.OleDbInsertCommand3
        Me.DAItemList.SelectCommand = Me.OleDbSelectCommand3
    End Sub
End Class
