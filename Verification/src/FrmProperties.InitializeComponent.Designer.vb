Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Tabs = New Verification.TabControlEx
        Me.TabPageList = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.BtListAdd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LBListAvailible = New System.Windows.Forms.ListBox
        Me.DVLA = New System.Data.DataView
        Me.DsPropertiesData = New Verification.PropertiesData
        Me.LBListShown = New System.Windows.Forms.ListBox
        Me.DVLS = New System.Data.DataView
        Me.BtListDown = New System.Windows.Forms.Button
        Me.BtListUp = New System.Windows.Forms.Button
        Me.BtListRemove = New System.Windows.Forms.Button
        Me.TabPageDetail = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BtDetailAdd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LBDetailAvailible = New System.Windows.Forms.ListBox
        Me.DVDA = New System.Data.DataView
        Me.LBDetailShown = New System.Windows.Forms.ListBox
        Me.DVDS = New System.Data.DataView
        Me.BtDetailDown = New System.Windows.Forms.Button
        Me.BtDetailUp = New System.Windows.Forms.Button
        Me.BtDetailRemove = New System.Windows.Forms.Button
        Me.TabPageLineItem = New Verification.TabPageEx
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.BtLIReloadItems = New System.Windows.Forms.Button
        Me.BtLIClearAll = New System.Windows.Forms.Button
        Me.BtLISetLot = New System.Windows.Forms.Button
        Me.BtLISetSer = New System.Windows.Forms.Button
        Me.DGItems = New System.Windows.Forms.DataGridView
        Me.DGCLIName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCLISerial = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DGCLILot = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.BSItems = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsQbData = New Verification.QBData
        Me.ChLIAuto = New System.Windows.Forms.CheckBox
        Me.ChLILot = New System.Windows.Forms.CheckBox
        Me.ChLISerial = New System.Windows.Forms.CheckBox
        Me.TabPageUpdate = New System.Windows.Forms.TabPage
        Me.TxtMemo = New System.Windows.Forms.TextBox
        Me.CmbMemoSource = New System.Windows.Forms.ComboBox
        Me.LblMemo = New System.Windows.Forms.Label
        Me.GrNewTxnAccs = New System.Windows.Forms.GroupBox
        Me.DGRepCurAccounts = New System.Windows.Forms.DataGridView
        Me.DGCAccCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCAccAccount = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.BSAccList = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsAccount = New Verification.AccountData
        Me.BSAccount = New System.Windows.Forms.BindingSource(Me.components)
        Me.CmbShipDateSrc = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.GrNewTxnAcc = New System.Windows.Forms.GroupBox
        Me.CmbNewTxnAcc = New System.Windows.Forms.ComboBox
        Me.GrPrefixes = New System.Windows.Forms.GroupBox
        Me.TxtRepNonePrefix = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtRepLotPrefix = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtRepSerPrefix = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ChUpdateOn = New System.Windows.Forms.CheckBox
        Me.ChPickLoc = New System.Windows.Forms.CheckBox
        Me.ChUpdateBackupPackSlip = New System.Windows.Forms.CheckBox
        Me.ChPrintAutoPackList = New System.Windows.Forms.CheckBox
        Me.ChPrintNonScanAble = New System.Windows.Forms.CheckBox
        Me.ChUpdateGrey = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ChReportInvoiceTax = New System.Windows.Forms.CheckBox
        Me.RBUpdateBatch = New System.Windows.Forms.RadioButton
        Me.RBUpdateAutoSend = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.CmbUpdateType = New System.Windows.Forms.ComboBox
        Me.ChUpdateLIToDo = New System.Windows.Forms.CheckBox
        Me.TabPageScanner = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtScanTextHistory = New System.Windows.Forms.TextBox
        Me.TxtScanText = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtScanTest = New System.Windows.Forms.Button
        Me.GrScannerSerialSettings = New System.Windows.Forms.GroupBox
        Me.ChFlow = New System.Windows.Forms.CheckBox
        Me.ChSendAck = New System.Windows.Forms.CheckBox
        Me.ChCRLF = New System.Windows.Forms.CheckBox
        Me.CmbScannerStopBits = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbScannerParity = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbScannerDataBits = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbScannerBaud = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbScannerPort = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChScannerManual = New System.Windows.Forms.CheckBox
        Me.RbScannerSerial = New System.Windows.Forms.RadioButton
        Me.RbScannerKey = New System.Windows.Forms.RadioButton
        Me.TabPageFilters = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.CmbFilterShipDefault = New System.Windows.Forms.ComboBox
        Me.ChFilterShipDate = New System.Windows.Forms.CheckBox
        Me.ChFilterSites = New System.Windows.Forms.CheckBox
        Me.GrFiterSite = New System.Windows.Forms.GroupBox
        Me.BtFilterSiteDown = New System.Windows.Forms.Button
        Me.BtFilterSiteUp = New System.Windows.Forms.Button
        Me.ChFilterSiteUnk = New System.Windows.Forms.CheckBox
        Me.LBSites = New System.Windows.Forms.CheckedListBox
        Me.ChFilterColorLI = New System.Windows.Forms.CheckBox
        Me.ChDisableBeeps = New System.Windows.Forms.CheckBox
        Me.ChFilterNonScanable = New System.Windows.Forms.CheckBox
        Me.GrColors = New System.Windows.Forms.GroupBox
        Me.PanLineItems = New System.Windows.Forms.Panel
        Me.LblColorOver = New System.Windows.Forms.Label
        Me.BtColorOverB = New System.Windows.Forms.Button
        Me.BtColorOverF = New System.Windows.Forms.Button
        Me.LblColorCompleted = New System.Windows.Forms.Label
        Me.BtColorCompB = New System.Windows.Forms.Button
        Me.BtColorCompF = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanNonScan = New System.Windows.Forms.Panel
        Me.BtColorNScanB = New System.Windows.Forms.Button
        Me.BtColorNScanF = New System.Windows.Forms.Button
        Me.LblColorNonScan = New System.Windows.Forms.Label
        Me.CmbFilterTbPrint = New System.Windows.Forms.ComboBox
        Me.ChFilterTBPrint = New System.Windows.Forms.CheckBox
        Me.ChFilterShipVia = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chActiveOnly = New System.Windows.Forms.CheckBox
        Me.RBFilterScanSub = New System.Windows.Forms.RadioButton
        Me.RBFilterGroup = New System.Windows.Forms.RadioButton
        Me.ChFilterAsm = New System.Windows.Forms.CheckBox
        Me.ChFilterAsset = New System.Windows.Forms.CheckBox
        Me.ChFilterOther = New System.Windows.Forms.CheckBox
        Me.ChFilterSer = New System.Windows.Forms.CheckBox
        Me.ChFilterNonInv = New System.Windows.Forms.CheckBox
        Me.ChFilterInv = New System.Windows.Forms.CheckBox
        Me.TabPageData = New System.Windows.Forms.TabPage
        Me.GrRemote = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChS3Refresh = New System.Windows.Forms.CheckBox
        Me.CmbS3Refresh = New System.Windows.Forms.ComboBox
        Me.LblS3Status = New System.Windows.Forms.Label
        Me.PbS3Status = New System.Windows.Forms.PictureBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.PanS3 = New System.Windows.Forms.Panel
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.BtNewPassword = New System.Windows.Forms.Button
        Me.BtS3Test = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.NudCopyNumber = New System.Windows.Forms.NumericUpDown
        Me.TxtUserPrefix = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.ChEnableS3 = New System.Windows.Forms.CheckBox
        Me.PanFtp = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.NudFtpPort = New System.Windows.Forms.NumericUpDown
        Me.TxtFtpUrl = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TxtFtpUser = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TxtFtpPass = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ChFTPPassive = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.ChEnableRemote = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanelBCodeFont = New System.Windows.Forms.TableLayoutPanel
        Me.TxtBFStop = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TxtBFStart = New System.Windows.Forms.TextBox
        Me.ChBCodeFont = New System.Windows.Forms.CheckBox
        Me.NUDDataSavRep = New System.Windows.Forms.NumericUpDown
        Me.GrDataQtyBarcode = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtDataEnd = New System.Windows.Forms.TextBox
        Me.TxtDataBegin = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ChDataQtyScans = New System.Windows.Forms.CheckBox
        Me.ChDataMutiScan = New System.Windows.Forms.CheckBox
        Me.CmbDataFreq = New System.Windows.Forms.ComboBox
        Me.BtDataItemRefresh = New System.Windows.Forms.Button
        Me.BtDataViewItems = New System.Windows.Forms.Button
        Me.GrDataCFMaps = New System.Windows.Forms.GroupBox
        Me.PanBar = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.CmbDataBarcode = New System.Windows.Forms.ComboBox
        Me.PanLoc = New System.Windows.Forms.Panel
        Me.CmbDataLoc = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.BtReloadCFData = New System.Windows.Forms.Button
        Me.PanOth2 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.CmbDataOther2 = New System.Windows.Forms.ComboBox
        Me.ChDataUseLastFetch = New System.Windows.Forms.CheckBox
        Me.LblTxn = New System.Windows.Forms.Label
        Me.CmbDataTxnFetchPer = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtDataPeriod = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.LblDataSaveRep = New System.Windows.Forms.Label
        Me.TabPageUsers = New System.Windows.Forms.TabPage
        Me.ChUserPassOn = New System.Windows.Forms.CheckBox
        Me.GrUser = New System.Windows.Forms.GroupBox
        Me.TxtUserDisplay = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.BtUserRemove = New System.Windows.Forms.Button
        Me.BtUserAdd = New System.Windows.Forms.Button
        Me.BtUserClearPassword = New System.Windows.Forms.Button
        Me.PanUserPer = New System.Windows.Forms.Panel
        Me.ChUserUsers = New System.Windows.Forms.CheckBox
        Me.ChUserData = New System.Windows.Forms.CheckBox
        Me.ChUserFilters = New System.Windows.Forms.CheckBox
        Me.ChUserScanner = New System.Windows.Forms.CheckBox
        Me.ChUserUpdate = New System.Windows.Forms.CheckBox
        Me.ChUserLIDetail = New System.Windows.Forms.CheckBox
        Me.ChUserDetail = New System.Windows.Forms.CheckBox
        Me.ChUserList = New System.Windows.Forms.CheckBox
        Me.LstUsers = New System.Windows.Forms.ListBox
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ChUserOn = New System.Windows.Forms.CheckBox
        Me.BtClose = New System.Windows.Forms.Button
        Me.BtSave = New System.Windows.Forms.Button
        Me.BtClearAll = New System.Windows.Forms.Button
        Me.ScanTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ColorBox = New System.Windows.Forms.ColorDialog
        Me.DACustomFields = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DAUsers = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.DAUom = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand
        Me.DAItemList = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.BSAccListFiltered = New System.Windows.Forms.BindingSource(Me.components)
        Me.DASite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.BSSites = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tabs.SuspendLayout()
        Me.TabPageList.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DVLA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPropertiesData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVLS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDetail.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DVDA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLineItem.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DGItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsQbData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageUpdate.SuspendLayout()
        Me.GrNewTxnAccs.SuspendLayout()
        CType(Me.DGRepCurAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAccList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrNewTxnAcc.SuspendLayout()
        Me.GrPrefixes.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPageScanner.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrScannerSerialSettings.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageFilters.SuspendLayout()
        Me.GrFiterSite.SuspendLayout()
        Me.GrColors.SuspendLayout()
        Me.PanLineItems.SuspendLayout()
        Me.PanNonScan.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageData.SuspendLayout()
        Me.GrRemote.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PbS3Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanS3.SuspendLayout()
        CType(Me.NudCopyNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanFtp.SuspendLayout()
        CType(Me.NudFtpPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanelBCodeFont.SuspendLayout()
        CType(Me.NUDDataSavRep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrDataQtyBarcode.SuspendLayout()
        Me.GrDataCFMaps.SuspendLayout()
        Me.PanBar.SuspendLayout()
        Me.PanLoc.SuspendLayout()
        Me.PanOth2.SuspendLayout()
        Me.TabPageUsers.SuspendLayout()
        Me.GrUser.SuspendLayout()
        Me.PanUserPer.SuspendLayout()
        CType(Me.BSAccListFiltered, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSites, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tabs
        '
        Me.Tabs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tabs.Controls.Add(Me.TabPageList)
        Me.Tabs.Controls.Add(Me.TabPageDetail)
        Me.Tabs.Controls.Add(Me.TabPageLineItem)
        Me.Tabs.Controls.Add(Me.TabPageUpdate)
        Me.Tabs.Controls.Add(Me.TabPageScanner)
        Me.Tabs.Controls.Add(Me.TabPageFilters)
        Me.Tabs.Controls.Add(Me.TabPageData)
        Me.Tabs.Controls.Add(Me.TabPageUsers)
        Me.Tabs.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.HelpProvider.SetHelpNavigator(Me.Tabs, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Tabs, "Enter Program Options")
        Me.Tabs.Location = New System.Drawing.Point(0, 0)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.HelpProvider.SetShowHelp(Me.Tabs, True)
        Me.Tabs.Size = New System.Drawing.Size(581, 348)
        Me.Tabs.TabIndex = 0
        '
        'TabPageList
        '
        Me.TabPageList.Controls.Add(Me.TableLayoutPanel2)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageList, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageList, "Select the Columns for the List Screen")
        Me.TabPageList.Location = New System.Drawing.Point(4, 25)
        Me.TabPageList.Name = "TabPageList"
        Me.HelpProvider.SetShowHelp(Me.TabPageList, True)
        Me.TabPageList.Size = New System.Drawing.Size(573, 319)
        Me.TabPageList.TabIndex = 1
        Me.TabPageList.Text = "List"
        Me.TabPageList.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtListAdd, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LBListAvailible, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LBListShown, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BtListDown, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.BtListUp, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.BtListRemove, 2, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(573, 319)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'BtListAdd
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.BtListAdd, 2)
        Me.BtListAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtListAdd, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtListAdd, "Press to Add the Selected Column Above to the Columns Shown")
        Me.BtListAdd.Location = New System.Drawing.Point(3, 290)
        Me.BtListAdd.Name = "BtListAdd"
        Me.HelpProvider.SetShowHelp(Me.BtListAdd, True)
        Me.BtListAdd.Size = New System.Drawing.Size(278, 26)
        Me.BtListAdd.TabIndex = 7
        Me.BtListAdd.Text = "&Add >>"
        '
        'Label1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "Columns that will be Displayed in Order")
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(278, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Columns Remaining:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label2, 3)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label2, "Columns that will not be Displayed")
        Me.Label2.Location = New System.Drawing.Point(287, 0)
        Me.Label2.Name = "Label2"
        Me.HelpProvider.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(283, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Columns Shown:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBListAvailible
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.LBListAvailible, 2)
        Me.LBListAvailible.DataSource = Me.DVLA
        Me.LBListAvailible.DisplayMember = "Name"
        Me.LBListAvailible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LBListAvailible, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LBListAvailible, "Columns that will not be Displayed")
        Me.LBListAvailible.Location = New System.Drawing.Point(3, 23)
        Me.LBListAvailible.Name = "LBListAvailible"
        Me.HelpProvider.SetShowHelp(Me.LBListAvailible, True)
        Me.LBListAvailible.Size = New System.Drawing.Size(278, 251)
        Me.LBListAvailible.TabIndex = 6
        Me.LBListAvailible.ValueMember = "Name"
        '
        'DVLA
        '
        Me.DVLA.AllowDelete = False
        Me.DVLA.AllowNew = False
        Me.DVLA.RowFilter = "Shown = False"
        Me.DVLA.Sort = "Index"
        Me.DVLA.Table = Me.DsPropertiesData.ListGrid
        '
        'DsPropertiesData
        '
        Me.DsPropertiesData.DataSetName = "PropertiesData"
        Me.DsPropertiesData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsPropertiesData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LBListShown
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.LBListShown, 3)
        Me.LBListShown.DataSource = Me.DVLS
        Me.LBListShown.DisplayMember = "Name"
        Me.LBListShown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LBListShown, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LBListShown, "Columns that will be Displayed in Order")
        Me.LBListShown.Location = New System.Drawing.Point(287, 23)
        Me.LBListShown.Name = "LBListShown"
        Me.HelpProvider.SetShowHelp(Me.LBListShown, True)
        Me.LBListShown.Size = New System.Drawing.Size(283, 251)
        Me.LBListShown.TabIndex = 4
        Me.LBListShown.ValueMember = "Name"
        '
        'DVLS
        '
        Me.DVLS.AllowDelete = False
        Me.DVLS.AllowNew = False
        Me.DVLS.RowFilter = "Shown = True"
        Me.DVLS.Sort = "Order"
        Me.DVLS.Table = Me.DsPropertiesData.ListGrid
        '
        'BtListDown
        '
        Me.BtListDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtListDown, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtListDown, "Press to Move the Selected Column Above Later in the Sequence")
        Me.BtListDown.Location = New System.Drawing.Point(511, 290)
        Me.BtListDown.Name = "BtListDown"
        Me.HelpProvider.SetShowHelp(Me.BtListDown, True)
        Me.BtListDown.Size = New System.Drawing.Size(59, 26)
        Me.BtListDown.TabIndex = 10
        Me.BtListDown.Text = "&Down"
        '
        'BtListUp
        '
        Me.BtListUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtListUp, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtListUp, "Press to Move the Selected Column Above Earlier in the Sequence")
        Me.BtListUp.Location = New System.Drawing.Point(451, 290)
        Me.BtListUp.Name = "BtListUp"
        Me.HelpProvider.SetShowHelp(Me.BtListUp, True)
        Me.BtListUp.Size = New System.Drawing.Size(54, 26)
        Me.BtListUp.TabIndex = 9
        Me.BtListUp.Text = "&Up"
        '
        'BtListRemove
        '
        Me.BtListRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtListRemove, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtListRemove, "Press to Remove the Selected Column Above from the Columns Shown")
        Me.BtListRemove.Location = New System.Drawing.Point(287, 290)
        Me.BtListRemove.Name = "BtListRemove"
        Me.HelpProvider.SetShowHelp(Me.BtListRemove, True)
        Me.BtListRemove.Size = New System.Drawing.Size(158, 26)
        Me.BtListRemove.TabIndex = 8
        Me.BtListRemove.Text = "<< &Remove"
        '
        'TabPageDetail
        '
        Me.TabPageDetail.Controls.Add(Me.TableLayoutPanel1)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageDetail, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageDetail, "Select the Columns for the Detail Screen")
        Me.TabPageDetail.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDetail.Name = "TabPageDetail"
        Me.HelpProvider.SetShowHelp(Me.TabPageDetail, True)
        Me.TabPageDetail.Size = New System.Drawing.Size(573, 319)
        Me.TabPageDetail.TabIndex = 0
        Me.TabPageDetail.Text = "Detail"
        Me.TabPageDetail.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtDetailAdd, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LBDetailAvailible, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBDetailShown, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BtDetailDown, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtDetailUp, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtDetailRemove, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(573, 319)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'BtDetailAdd
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.BtDetailAdd, 2)
        Me.BtDetailAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtDetailAdd, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDetailAdd, "Press to Add the Selected Column Above to the Columns Shown")
        Me.BtDetailAdd.Location = New System.Drawing.Point(3, 290)
        Me.BtDetailAdd.Name = "BtDetailAdd"
        Me.HelpProvider.SetShowHelp(Me.BtDetailAdd, True)
        Me.BtDetailAdd.Size = New System.Drawing.Size(278, 26)
        Me.BtDetailAdd.TabIndex = 15
        Me.BtDetailAdd.Text = "&Add >>"
        '
        'Label3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label3, "Columns that will be Displayed in Order")
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.HelpProvider.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(278, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Columns Remaining:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 3)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.Label4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label4, "Columns that will not be Displayed")
        Me.Label4.Location = New System.Drawing.Point(287, 0)
        Me.Label4.Name = "Label4"
        Me.HelpProvider.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(283, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Columns Shown:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDetailAvailible
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LBDetailAvailible, 2)
        Me.LBDetailAvailible.DataSource = Me.DVDA
        Me.LBDetailAvailible.DisplayMember = "Name"
        Me.LBDetailAvailible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LBDetailAvailible, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LBDetailAvailible, "Columns that will not be Displayed")
        Me.LBDetailAvailible.Location = New System.Drawing.Point(3, 23)
        Me.LBDetailAvailible.Name = "LBDetailAvailible"
        Me.HelpProvider.SetShowHelp(Me.LBDetailAvailible, True)
        Me.LBDetailAvailible.Size = New System.Drawing.Size(278, 251)
        Me.LBDetailAvailible.TabIndex = 14
        Me.LBDetailAvailible.ValueMember = "Name"
        '
        'DVDA
        '
        Me.DVDA.AllowDelete = False
        Me.DVDA.AllowNew = False
        Me.DVDA.RowFilter = "Shown = False"
        Me.DVDA.Sort = "Index"
        Me.DVDA.Table = Me.DsPropertiesData.DetailGrid
        '
        'LBDetailShown
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LBDetailShown, 3)
        Me.LBDetailShown.DataSource = Me.DVDS
        Me.LBDetailShown.DisplayMember = "Name"
        Me.LBDetailShown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.LBDetailShown, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LBDetailShown, "Columns that will be Displayed in Order")
        Me.LBDetailShown.Location = New System.Drawing.Point(287, 23)
        Me.LBDetailShown.Name = "LBDetailShown"
        Me.HelpProvider.SetShowHelp(Me.LBDetailShown, True)
        Me.LBDetailShown.Size = New System.Drawing.Size(283, 251)
        Me.LBDetailShown.TabIndex = 12
        Me.LBDetailShown.ValueMember = "Name"
        '
        'DVDS
        '
        Me.DVDS.AllowDelete = False
        Me.DVDS.AllowNew = False
        Me.DVDS.RowFilter = "Shown = True"
        Me.DVDS.Sort = "Order"
        Me.DVDS.Table = Me.DsPropertiesData.DetailGrid
        '
        'BtDetailDown
        '
        Me.BtDetailDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtDetailDown, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDetailDown, "Press to Move the Selected Column Above Later in the Sequence")
        Me.BtDetailDown.Location = New System.Drawing.Point(511, 290)
        Me.BtDetailDown.Name = "BtDetailDown"
        Me.HelpProvider.SetShowHelp(Me.BtDetailDown, True)
        Me.BtDetailDown.Size = New System.Drawing.Size(59, 26)
        Me.BtDetailDown.TabIndex = 18
        Me.BtDetailDown.Text = "&Down"
        '
        'BtDetailUp
        '
        Me.BtDetailUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtDetailUp, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDetailUp, "Press to Move the Selected Column Above Earlier in the Sequence")
        Me.BtDetailUp.Location = New System.Drawing.Point(451, 290)
        Me.BtDetailUp.Name = "BtDetailUp"
        Me.HelpProvider.SetShowHelp(Me.BtDetailUp, True)
        Me.BtDetailUp.Size = New System.Drawing.Size(54, 26)
        Me.BtDetailUp.TabIndex = 17
        Me.BtDetailUp.Text = "&Up"
        '
        'BtDetailRemove
        '
        Me.BtDetailRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpNavigator(Me.BtDetailRemove, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtDetailRemove, "Press to Remove the Selected Column Above from the Columns Shown")
        Me.BtDetailRemove.Location = New System.Drawing.Point(287, 290)
        Me.BtDetailRemove.Name = "BtDetailRemove"
        Me.HelpProvider.SetShowHelp(Me.BtDetailRemove, True)
        Me.BtDetailRemove.Size = New System.Drawing.Size(158, 26)
        Me.BtDetailRemove.TabIndex = 16
        Me.BtDetailRemove.Text = "<< &Remove"
        '
        'TabPageLineItem
        '
        Me.TabPageLineItem.Controls.Add(Me.GroupBox5)
        Me.TabPageLineItem.Controls.Add(Me.ChLIAuto)
        Me.TabPageLineItem.Controls.Add(Me.ChLILot)
        Me.TabPageLineItem.Controls.Add(Me.ChLISerial)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageLineItem, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageLineItem, "Enter Options for the Line Item Detail Screen")
        Me.TabPageLineItem.Location = New System.Drawing.Point(4, 25)
        Me.TabPageLineItem.Name = "TabPageLineItem"
        Me.HelpProvider.SetShowHelp(Me.TabPageLineItem, True)
        Me.TabPageLineItem.Size = New System.Drawing.Size(573, 319)
        Me.TabPageLineItem.TabIndex = 2
        Me.TabPageLineItem.Text = "Serial & Lot Numbers  "
        Me.TabPageLineItem.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.BtLIReloadItems)
        Me.GroupBox5.Controls.Add(Me.BtLIClearAll)
        Me.GroupBox5.Controls.Add(Me.BtLISetLot)
        Me.GroupBox5.Controls.Add(Me.BtLISetSer)
        Me.GroupBox5.Controls.Add(Me.DGItems)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(556, 292)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Serial && Lot Tracking Type By Item"
        '
        'BtLIReloadItems
        '
        Me.BtLIReloadItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtLIReloadItems.Location = New System.Drawing.Point(452, 77)
        Me.BtLIReloadItems.Name = "BtLIReloadItems"
        Me.BtLIReloadItems.Size = New System.Drawing.Size(97, 23)
        Me.BtLIReloadItems.TabIndex = 4
        Me.BtLIReloadItems.Text = "Reload Items"
        Me.BtLIReloadItems.UseVisualStyleBackColor = True
        '
        'BtLIClearAll
        '
        Me.BtLIClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtLIClearAll.Location = New System.Drawing.Point(452, 269)
        Me.BtLIClearAll.Name = "BtLIClearAll"
        Me.BtLIClearAll.Size = New System.Drawing.Size(97, 23)
        Me.BtLIClearAll.TabIndex = 3
        Me.BtLIClearAll.Text = "Clear All"
        Me.BtLIClearAll.UseVisualStyleBackColor = True
        '
        'BtLISetLot
        '
        Me.BtLISetLot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtLISetLot.Location = New System.Drawing.Point(452, 48)
        Me.BtLISetLot.Name = "BtLISetLot"
        Me.BtLISetLot.Size = New System.Drawing.Size(97, 23)
        Me.BtLISetLot.TabIndex = 2
        Me.BtLISetLot.Text = "Set All Lot"
        Me.BtLISetLot.UseVisualStyleBackColor = True
        '
        'BtLISetSer
        '
        Me.BtLISetSer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtLISetSer.Location = New System.Drawing.Point(452, 19)
        Me.BtLISetSer.Name = "BtLISetSer"
        Me.BtLISetSer.Size = New System.Drawing.Size(97, 23)
        Me.BtLISetSer.TabIndex = 1
        Me.BtLISetSer.Text = "Set All Serial"
        Me.BtLISetSer.UseVisualStyleBackColor = True
        '
        'DGItems
        '
        Me.DGItems.AllowUserToAddRows = False
        Me.DGItems.AllowUserToDeleteRows = False
        Me.DGItems.AllowUserToResizeColumns = False
        Me.DGItems.AllowUserToResizeRows = False
        Me.DGItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGItems.AutoGenerateColumns = False
        Me.DGItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCLIName, Me.DGCLISerial, Me.DGCLILot})
        Me.DGItems.DataSource = Me.BSItems
        Me.DGItems.Location = New System.Drawing.Point(6, 19)
        Me.DGItems.Name = "DGItems"
        Me.DGItems.RowHeadersVisible = False
        Me.DGItems.Size = New System.Drawing.Size(440, 273)
        Me.DGItems.TabIndex = 0
        '
        'DGCLIName
        '
        Me.DGCLIName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGCLIName.DataPropertyName = "Name"
        Me.DGCLIName.HeaderText = "Item Name"
        Me.DGCLIName.Name = "DGCLIName"
        Me.DGCLIName.ReadOnly = True
        '
        'DGCLISerial
        '
        Me.DGCLISerial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGCLISerial.DataPropertyName = "HasSerial"
        Me.DGCLISerial.HeaderText = "Serial"
        Me.DGCLISerial.Name = "DGCLISerial"
        Me.DGCLISerial.Width = 40
        '
        'DGCLILot
        '
        Me.DGCLILot.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGCLILot.DataPropertyName = "HasLot"
        Me.DGCLILot.HeaderText = "Lot"
        Me.DGCLILot.Name = "DGCLILot"
        Me.DGCLILot.Width = 40
        '
        'BSItems
        '
        Me.BSItems.DataMember = "ItemList"
        Me.BSItems.DataSource = Me.DsQbData
        '
        'DsQbData
        '
        Me.DsQbData.DataSetName = "QBData"
        Me.DsQbData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsQbData.SchemaSerializationMode = System.Data.SchemaSerializationMode.ExcludeSchema
        '
        'ChLIAuto
        '
        Me.ChLIAuto.AutoSize = True
        Me.ChLIAuto.Checked = True
        Me.ChLIAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChLIAuto.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "LineItems.AutoPrompt", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChLIAuto, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChLIAuto, "Check to Allow Barcode Translation")
        Me.ChLIAuto.Location = New System.Drawing.Point(260, 3)
        Me.ChLIAuto.Name = "ChLIAuto"
        Me.HelpProvider.SetShowHelp(Me.ChLIAuto, True)
        Me.ChLIAuto.Size = New System.Drawing.Size(137, 17)
        Me.ChLIAuto.TabIndex = 2
        Me.ChLIAuto.Text = "Auto Prompt For Values"
        '
        'ChLILot
        '
        Me.ChLILot.AutoSize = True
        Me.ChLILot.Checked = True
        Me.ChLILot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChLILot.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "LineItems.LotNumber", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChLILot, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChLILot, "Check to Allow More than One Item of the Same Line to Share the Same Line Item De" & _
                "tail Value")
        Me.ChLILot.Location = New System.Drawing.Point(137, 3)
        Me.ChLILot.Name = "ChLILot"
        Me.HelpProvider.SetShowHelp(Me.ChLILot, True)
        Me.ChLILot.Size = New System.Drawing.Size(117, 17)
        Me.ChLILot.TabIndex = 1
        Me.ChLILot.Text = "Track Lot Numbers"
        '
        'ChLISerial
        '
        Me.ChLISerial.AutoSize = True
        Me.ChLISerial.Checked = True
        Me.ChLISerial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChLISerial.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "LineItems.Serial", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChLISerial, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChLISerial, "Check to Enable Line Item Detail Tracking")
        Me.ChLISerial.Location = New System.Drawing.Point(3, 3)
        Me.ChLISerial.Name = "ChLISerial"
        Me.HelpProvider.SetShowHelp(Me.ChLISerial, True)
        Me.ChLISerial.Size = New System.Drawing.Size(128, 17)
        Me.ChLISerial.TabIndex = 0
        Me.ChLISerial.Text = "Track Serial Numbers"
        '
        'TabPageUpdate
        '
        Me.TabPageUpdate.Controls.Add(Me.TxtMemo)
        Me.TabPageUpdate.Controls.Add(Me.CmbMemoSource)
        Me.TabPageUpdate.Controls.Add(Me.LblMemo)
        Me.TabPageUpdate.Controls.Add(Me.GrNewTxnAccs)
        Me.TabPageUpdate.Controls.Add(Me.CmbShipDateSrc)
        Me.TabPageUpdate.Controls.Add(Me.Label27)
        Me.TabPageUpdate.Controls.Add(Me.GrNewTxnAcc)
        Me.TabPageUpdate.Controls.Add(Me.GrPrefixes)
        Me.TabPageUpdate.Controls.Add(Me.ChUpdateOn)
        Me.TabPageUpdate.Controls.Add(Me.ChPickLoc)
        Me.TabPageUpdate.Controls.Add(Me.ChUpdateBackupPackSlip)
        Me.TabPageUpdate.Controls.Add(Me.ChPrintAutoPackList)
        Me.TabPageUpdate.Controls.Add(Me.ChPrintNonScanAble)
        Me.TabPageUpdate.Controls.Add(Me.ChUpdateGrey)
        Me.TabPageUpdate.Controls.Add(Me.GroupBox4)
        Me.TabPageUpdate.Controls.Add(Me.ChUpdateLIToDo)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageUpdate, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageUpdate, "Enter Options for Printing and Reporting")
        Me.TabPageUpdate.Location = New System.Drawing.Point(4, 25)
        Me.TabPageUpdate.Name = "TabPageUpdate"
        Me.HelpProvider.SetShowHelp(Me.TabPageUpdate, True)
        Me.TabPageUpdate.Size = New System.Drawing.Size(573, 319)
        Me.TabPageUpdate.TabIndex = 3
        Me.TabPageUpdate.Text = "Reporting "
        Me.TabPageUpdate.UseVisualStyleBackColor = True
        '
        'TxtMemo
        '
        Me.TxtMemo.Location = New System.Drawing.Point(362, 285)
        Me.TxtMemo.Name = "TxtMemo"
        Me.TxtMemo.Size = New System.Drawing.Size(203, 20)
        Me.TxtMemo.TabIndex = 14
        '
        'CmbMemoSource
        '
        Me.CmbMemoSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbMemoSource, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbMemoSource, "Select Source for Memo Field on Reports")
        Me.CmbMemoSource.Location = New System.Drawing.Point(412, 262)
        Me.CmbMemoSource.Name = "CmbMemoSource"
        Me.HelpProvider.SetShowHelp(Me.CmbMemoSource, True)
        Me.CmbMemoSource.Size = New System.Drawing.Size(153, 21)
        Me.CmbMemoSource.TabIndex = 13
        '
        'LblMemo
        '
        Me.LblMemo.AutoSize = True
        Me.LblMemo.Location = New System.Drawing.Point(337, 269)
        Me.LblMemo.Name = "LblMemo"
        Me.LblMemo.Size = New System.Drawing.Size(76, 13)
        Me.LblMemo.TabIndex = 12
        Me.LblMemo.Text = "Memo Source:"
        '
        'GrNewTxnAccs
        '
        Me.GrNewTxnAccs.Controls.Add(Me.DGRepCurAccounts)
        Me.GrNewTxnAccs.Location = New System.Drawing.Point(337, 32)
        Me.GrNewTxnAccs.Name = "GrNewTxnAccs"
        Me.GrNewTxnAccs.Size = New System.Drawing.Size(228, 221)
        Me.GrNewTxnAccs.TabIndex = 11
        Me.GrNewTxnAccs.TabStop = False
        Me.GrNewTxnAccs.Text = "New ## Accounts by Currency:"
        '
        'DGRepCurAccounts
        '
        Me.DGRepCurAccounts.AllowUserToAddRows = False
        Me.DGRepCurAccounts.AllowUserToDeleteRows = False
        Me.DGRepCurAccounts.AllowUserToResizeColumns = False
        Me.DGRepCurAccounts.AllowUserToResizeRows = False
        Me.DGRepCurAccounts.AutoGenerateColumns = False
        Me.DGRepCurAccounts.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGRepCurAccounts.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGRepCurAccounts.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DGRepCurAccounts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGRepCurAccounts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCAccCurrency, Me.DGCAccAccount})
        Me.DGRepCurAccounts.DataSource = Me.BSAccount
        Me.DGRepCurAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGRepCurAccounts.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGRepCurAccounts.Location = New System.Drawing.Point(3, 16)
        Me.DGRepCurAccounts.MultiSelect = False
        Me.DGRepCurAccounts.Name = "DGRepCurAccounts"
        Me.DGRepCurAccounts.RowHeadersVisible = False
        Me.DGRepCurAccounts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGRepCurAccounts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGRepCurAccounts.Size = New System.Drawing.Size(222, 202)
        Me.DGRepCurAccounts.TabIndex = 0
        '
        'DGCAccCurrency
        '
        Me.DGCAccCurrency.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCAccCurrency.DataPropertyName = "Currency"
        Me.DGCAccCurrency.HeaderText = "Currency"
        Me.DGCAccCurrency.MaxInputLength = 64
        Me.DGCAccCurrency.Name = "DGCAccCurrency"
        Me.DGCAccCurrency.ReadOnly = True
        Me.DGCAccCurrency.Width = 74
        '
        'DGCAccAccount
        '
        Me.DGCAccAccount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCAccAccount.DataPropertyName = "Account"
        Me.DGCAccAccount.DataSource = Me.BSAccList
        Me.DGCAccAccount.DisplayMember = "Display"
        Me.DGCAccAccount.HeaderText = "Account"
        Me.DGCAccAccount.Name = "DGCAccAccount"
        Me.DGCAccAccount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGCAccAccount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DGCAccAccount.ValueMember = "Account"
        Me.DGCAccAccount.Width = 72
        '
        'BSAccList
        '
        Me.BSAccList.AllowNew = False
        Me.BSAccList.DataMember = "AccList"
        Me.BSAccList.DataSource = Me.DsAccount
        '
        'DsAccount
        '
        Me.DsAccount.DataSetName = "AccountData"
        Me.DsAccount.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BSAccount
        '
        Me.BSAccount.AllowNew = False
        Me.BSAccount.DataMember = "TxnAccounts"
        Me.BSAccount.DataSource = Me.DsAccount
        '
        'CmbShipDateSrc
        '
        Me.CmbShipDateSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbShipDateSrc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbShipDateSrc, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbShipDateSrc, "Select whether the Ship Date on the Packing Slip should use the current date or th" & _
                "e Ship Date specified in QuickBooks")
        Me.CmbShipDateSrc.Items.AddRange(New Object() {"QuickBooks Ship Date", "Current Date"})
        Me.CmbShipDateSrc.Location = New System.Drawing.Point(167, 168)
        Me.CmbShipDateSrc.Name = "CmbShipDateSrc"
        Me.HelpProvider.SetShowHelp(Me.CmbShipDateSrc, True)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
