Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  	
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.CmbShipDateSrc.Size = New System.Drawing.Size(164, 21)
        Me.CmbShipDateSrc.TabIndex = 5
        Me.Label27.AutoSize = True
        Me.HelpProvider.SetHelpNavigator(Me.Label27, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label27, "Select whether the Ship Date on the Packing Slip should use the current date or t" & _
                "he Ship Date specified in QuickBooks")
        Me.Label27.Location = New System.Drawing.Point(5, 171)
        Me.Label27.Name = "Label27"
        Me.HelpProvider.SetShowHelp(Me.Label27, True)
        Me.Label27.Size = New System.Drawing.Size(156, 13)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "Packing Slip Ship Date Source:"
        Me.GrNewTxnAcc.Controls.Add(Me.CmbNewTxnAcc)
        Me.GrNewTxnAcc.Location = New System.Drawing.Point(340, 32)
        Me.GrNewTxnAcc.Name = "GrNewTxnAcc"
        Me.GrNewTxnAcc.Size = New System.Drawing.Size(225, 38)
        Me.GrNewTxnAcc.TabIndex = 9
        Me.GrNewTxnAcc.TabStop = False
        Me.GrNewTxnAcc.Text = "New ## Account"
        Me.CmbNewTxnAcc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNewTxnAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNewTxnAcc.FormattingEnabled = True
        Me.CmbNewTxnAcc.Location = New System.Drawing.Point(6, 14)
        Me.CmbNewTxnAcc.Name = "CmbNewTxnAcc"
        Me.CmbNewTxnAcc.Size = New System.Drawing.Size(213, 21)
        Me.CmbNewTxnAcc.TabIndex = 0
        Me.GrPrefixes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrPrefixes.Controls.Add(Me.TxtRepNonePrefix)
        Me.GrPrefixes.Controls.Add(Me.Label26)
        Me.GrPrefixes.Controls.Add(Me.TxtRepLotPrefix)
        Me.GrPrefixes.Controls.Add(Me.Label12)
        Me.GrPrefixes.Controls.Add(Me.TxtRepSerPrefix)
        Me.GrPrefixes.Controls.Add(Me.Label10)
        Me.GrPrefixes.Enabled = False
        Me.GrPrefixes.Location = New System.Drawing.Point(216, 220)
        Me.GrPrefixes.Name = "GrPrefixes"
        Me.GrPrefixes.Size = New System.Drawing.Size(115, 89)
        Me.GrPrefixes.TabIndex = 10
        Me.GrPrefixes.TabStop = False
        Me.GrPrefixes.Text = "Prefixes"
        Me.TxtRepNonePrefix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRepNonePrefix.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "UpdateTab.NonePrefix", True))
        Me.TxtRepNonePrefix.Location = New System.Drawing.Point(37, 65)
        Me.TxtRepNonePrefix.MaxLength = 25
        Me.TxtRepNonePrefix.Name = "TxtRepNonePrefix"
        Me.TxtRepNonePrefix.Size = New System.Drawing.Size(72, 20)
        Me.TxtRepNonePrefix.TabIndex = 5
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "None:"
        Me.TxtRepLotPrefix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRepLotPrefix.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "UpdateTab.LotPrefix", True))
        Me.TxtRepLotPrefix.Location = New System.Drawing.Point(37, 39)
        Me.TxtRepLotPrefix.MaxLength = 25
        Me.TxtRepLotPrefix.Name = "TxtRepLotPrefix"
        Me.TxtRepLotPrefix.Size = New System.Drawing.Size(72, 20)
        Me.TxtRepLotPrefix.TabIndex = 3
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Lot:"
        Me.TxtRepSerPrefix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRepSerPrefix.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "UpdateTab.SerialPrefix", True))
        Me.TxtRepSerPrefix.Location = New System.Drawing.Point(37, 13)
        Me.TxtRepSerPrefix.MaxLength = 25
        Me.TxtRepSerPrefix.Name = "TxtRepSerPrefix"
        Me.TxtRepSerPrefix.Size = New System.Drawing.Size(72, 20)
        Me.TxtRepSerPrefix.TabIndex = 1
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Serial:"
        Me.ChUpdateOn.AutoSize = True
        Me.ChUpdateOn.Checked = True
        Me.ChUpdateOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChUpdateOn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.UpdateOn", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUpdateOn, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUpdateOn, "Check to Enable Reporting")
        Me.ChUpdateOn.Location = New System.Drawing.Point(8, 9)
        Me.ChUpdateOn.Name = "ChUpdateOn"
        Me.HelpProvider.SetShowHelp(Me.ChUpdateOn, True)
        Me.ChUpdateOn.Size = New System.Drawing.Size(146, 17)
        Me.ChUpdateOn.TabIndex = 0
        Me.ChUpdateOn.Text = "Enable Update Reporting"
        Me.ChPickLoc.AutoSize = True
        Me.ChPickLoc.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.PickListLocation", True))
        Me.ChPickLoc.Location = New System.Drawing.Point(8, 236)
        Me.ChPickLoc.Name = "ChPickLoc"
        Me.ChPickLoc.Size = New System.Drawing.Size(147, 17)
        Me.ChPickLoc.TabIndex = 7
        Me.ChPickLoc.Text = "Sort Pick List By Location"
        Me.ChPickLoc.Visible = False
        Me.ChUpdateBackupPackSlip.AutoSize = True
        Me.ChUpdateBackupPackSlip.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.BackupPackSlip", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUpdateBackupPackSlip, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUpdateBackupPackSlip, "Check to save a copy of the Packing Slip when printing it")
        Me.ChUpdateBackupPackSlip.Location = New System.Drawing.Point(8, 150)
        Me.ChUpdateBackupPackSlip.Name = "ChUpdateBackupPackSlip"
        Me.HelpProvider.SetShowHelp(Me.ChUpdateBackupPackSlip, True)
        Me.ChUpdateBackupPackSlip.Size = New System.Drawing.Size(323, 17)
        Me.ChUpdateBackupPackSlip.TabIndex = 4
        Me.ChUpdateBackupPackSlip.Text = "Automatically Save a Copy of the Packing Slip When Printing It"
        Me.ChPrintAutoPackList.AutoSize = True
        Me.ChPrintAutoPackList.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.AutoPackSlip", True))
        Me.HelpProvider.SetHelpString(Me.ChPrintAutoPackList, "Check to automatically Print Packing Slips When Done Scanning")
        Me.ChPrintAutoPackList.Location = New System.Drawing.Point(8, 132)
        Me.ChPrintAutoPackList.Name = "ChPrintAutoPackList"
        Me.HelpProvider.SetShowHelp(Me.ChPrintAutoPackList, True)
        Me.ChPrintAutoPackList.Size = New System.Drawing.Size(292, 17)
        Me.ChPrintAutoPackList.TabIndex = 3
        Me.ChPrintAutoPackList.Text = "Automatically Print a Packing Slip When Done Scanning"
        Me.ChPrintNonScanAble.AutoSize = True
        Me.ChPrintNonScanAble.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.PrintNonScanable", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChPrintNonScanAble, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChPrintNonScanAble, "Select to Print Non-Scanable Items in Printed Reports")
        Me.ChPrintNonScanAble.Location = New System.Drawing.Point(8, 195)
        Me.ChPrintNonScanAble.Name = "ChPrintNonScanAble"
        Me.HelpProvider.SetShowHelp(Me.ChPrintNonScanAble, True)
        Me.ChPrintNonScanAble.Size = New System.Drawing.Size(202, 17)
        Me.ChPrintNonScanAble.TabIndex = 6
        Me.ChPrintNonScanAble.Text = "Print Non-Scannable Line on Reports"
        Me.ChUpdateGrey.Checked = True
        Me.ChUpdateGrey.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChUpdateGrey.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.GreyOnReports", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChUpdateGrey, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChUpdateGrey, "Check to Print Grey Bars in the Detail Section on Printed Reports to Improve Reada" & _
                "bility")
        Me.ChUpdateGrey.Location = New System.Drawing.Point(8, 262)
        Me.ChUpdateGrey.Name = "ChUpdateGrey"
        Me.HelpProvider.SetShowHelp(Me.ChUpdateGrey, True)
        Me.ChUpdateGrey.Size = New System.Drawing.Size(202, 50)
        Me.ChUpdateGrey.TabIndex = 8
        Me.ChUpdateGrey.Text = "Print Every Other Detail Line on Printed Reports With a Grey Background"
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.ChReportInvoiceTax)
        Me.GroupBox4.Controls.Add(Me.RBUpdateBatch)
        Me.GroupBox4.Controls.Add(Me.RBUpdateAutoSend)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.CmbUpdateType)
        Me.HelpProvider.SetHelpNavigator(Me.GroupBox4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GroupBox4, "Enter Report Update Options")
        Me.GroupBox4.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.HelpProvider.SetShowHelp(Me.GroupBox4, True)
        Me.GroupBox4.Size = New System.Drawing.Size(323, 96)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Report Updates"
        Me.ChReportInvoiceTax.AutoSize = True
        Me.ChReportInvoiceTax.Checked = True
        Me.ChReportInvoiceTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChReportInvoiceTax.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.ToDoOnTaxError", True))
        Me.ChReportInvoiceTax.Location = New System.Drawing.Point(110, 9)
        Me.ChReportInvoiceTax.Name = "ChReportInvoiceTax"
        Me.ChReportInvoiceTax.Size = New System.Drawing.Size(188, 17)
        Me.ChReportInvoiceTax.TabIndex = 0
        Me.ChReportInvoiceTax.Text = "Do ToDo Message if Missing Data"
        Me.ChReportInvoiceTax.UseVisualStyleBackColor = True
        Me.RBUpdateBatch.AutoSize = True
        Me.HelpProvider.SetHelpNavigator(Me.RBUpdateBatch, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBUpdateBatch, "Select to Send Reports from the Reporting Tab")
        Me.RBUpdateBatch.Location = New System.Drawing.Point(6, 77)
        Me.RBUpdateBatch.Name = "RBUpdateBatch"
        Me.HelpProvider.SetShowHelp(Me.RBUpdateBatch, True)
        Me.RBUpdateBatch.Size = New System.Drawing.Size(288, 17)
        Me.RBUpdateBatch.TabIndex = 3
        Me.RBUpdateBatch.Text = "Report Updates In Batch Form From The Reporting Tab"
        Me.RBUpdateAutoSend.AutoSize = True
        Me.RBUpdateAutoSend.Checked = True
        Me.RBUpdateAutoSend.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.AutoUpdate", True))
        Me.HelpProvider.SetHelpNavigator(Me.RBUpdateAutoSend, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBUpdateAutoSend, "Select to Send Reports When Done Scanning")
        Me.RBUpdateAutoSend.Location = New System.Drawing.Point(6, 59)
        Me.RBUpdateAutoSend.Name = "RBUpdateAutoSend"
        Me.HelpProvider.SetShowHelp(Me.RBUpdateAutoSend, True)
        Me.RBUpdateAutoSend.Size = New System.Drawing.Size(274, 17)
        Me.RBUpdateAutoSend.TabIndex = 2
        Me.RBUpdateAutoSend.TabStop = True
        Me.RBUpdateAutoSend.Text = "Automatically Report Updates When Done Scanning"
        Me.HelpProvider.SetHelpNavigator(Me.Label24, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label24, "Select How to Send Reports")
        Me.Label24.Location = New System.Drawing.Point(6, 16)
        Me.Label24.Name = "Label24"
        Me.HelpProvider.SetShowHelp(Me.Label24, True)
        Me.Label24.Size = New System.Drawing.Size(104, 16)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Report Updates By:"
        Me.CmbUpdateType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbUpdateType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbUpdateType, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbUpdateType, "Select How to Send Reports")
        Me.CmbUpdateType.Location = New System.Drawing.Point(6, 32)
        Me.CmbUpdateType.Name = "CmbUpdateType"
        Me.HelpProvider.SetShowHelp(Me.CmbUpdateType, True)
        Me.CmbUpdateType.Size = New System.Drawing.Size(311, 21)
        Me.CmbUpdateType.TabIndex = 1
        Me.ChUpdateLIToDo.AutoSize = True
        Me.ChUpdateLIToDo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "UpdateTab.LIOnToDo", True))
        Me.ChUpdateLIToDo.Location = New System.Drawing.Point(160, 9)
        Me.ChUpdateLIToDo.Name = "ChUpdateLIToDo"
        Me.ChUpdateLIToDo.Size = New System.Drawing.Size(212, 17)
        Me.ChUpdateLIToDo.TabIndex = 1
        Me.ChUpdateLIToDo.Text = "Show Serial && Lot Numbers on Updates"
        Me.TabPageScanner.Controls.Add(Me.GroupBox2)
        Me.TabPageScanner.Controls.Add(Me.GrScannerSerialSettings)
        Me.TabPageScanner.Controls.Add(Me.GroupBox1)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageScanner, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageScanner, "Enter Scanner Info")
        Me.TabPageScanner.Location = New System.Drawing.Point(4, 25)
        Me.TabPageScanner.Name = "TabPageScanner"
        Me.HelpProvider.SetShowHelp(Me.TabPageScanner, True)
        Me.TabPageScanner.Size = New System.Drawing.Size(573, 319)
        Me.TabPageScanner.TabIndex = 4
        Me.TabPageScanner.Text = "Scanner "
        Me.TabPageScanner.UseVisualStyleBackColor = True
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TxtScanTextHistory)
        Me.GroupBox2.Controls.Add(Me.TxtScanText)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.BtScanTest)
        Me.HelpProvider.SetHelpNavigator(Me.GroupBox2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GroupBox2, "Test the Scanner")
        Me.GroupBox2.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.HelpProvider.SetShowHelp(Me.GroupBox2, True)
        Me.GroupBox2.Size = New System.Drawing.Size(219, 228)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Scanner Test Area"
        Me.TxtScanTextHistory.AcceptsReturn = True
        Me.TxtScanTextHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.TxtScanTextHistory, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtScanTextHistory, "View Scanning Results")
        Me.TxtScanTextHistory.Location = New System.Drawing.Point(8, 40)
        Me.TxtScanTextHistory.Multiline = True
        Me.TxtScanTextHistory.Name = "TxtScanTextHistory"
        Me.TxtScanTextHistory.ReadOnly = True
        Me.TxtScanTextHistory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider.SetShowHelp(Me.TxtScanTextHistory, True)
        Me.TxtScanTextHistory.Size = New System.Drawing.Size(203, 186)
        Me.TxtScanTextHistory.TabIndex = 1
        Me.TxtScanTextHistory.WordWrap = False
        Me.HelpProvider.SetHelpNavigator(Me.TxtScanText, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtScanText, "Enter Scan Value")
        Me.TxtScanText.Location = New System.Drawing.Point(8, 40)
        Me.TxtScanText.Name = "TxtScanText"
        Me.HelpProvider.SetShowHelp(Me.TxtScanText, True)
        Me.TxtScanText.Size = New System.Drawing.Size(168, 20)
        Me.TxtScanText.TabIndex = 3
        Me.HelpProvider.SetHelpNavigator(Me.Label11, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label11, "View Scanning Results")
        Me.Label11.Location = New System.Drawing.Point(8, 24)
        Me.Label11.Name = "Label11"
        Me.HelpProvider.SetShowHelp(Me.Label11, True)
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Scan Values:"
        Me.BtScanTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtScanTest, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtScanTest, "Press to Toggle the Scanner Testing On and Off")
        Me.BtScanTest.Location = New System.Drawing.Point(139, 12)
        Me.BtScanTest.Name = "BtScanTest"
        Me.HelpProvider.SetShowHelp(Me.BtScanTest, True)
        Me.BtScanTest.Size = New System.Drawing.Size(72, 24)
        Me.BtScanTest.TabIndex = 0
        Me.BtScanTest.Text = "Test"
        Me.GrScannerSerialSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrScannerSerialSettings.Controls.Add(Me.ChFlow)
        Me.GrScannerSerialSettings.Controls.Add(Me.ChSendAck)
        Me.GrScannerSerialSettings.Controls.Add(Me.ChCRLF)
        Me.GrScannerSerialSettings.Controls.Add(Me.CmbScannerStopBits)
        Me.GrScannerSerialSettings.Controls.Add(Me.Label9)
        Me.GrScannerSerialSettings.Controls.Add(Me.CmbScannerParity)
        Me.GrScannerSerialSettings.Controls.Add(Me.Label8)
        Me.GrScannerSerialSettings.Controls.Add(Me.CmbScannerDataBits)
        Me.GrScannerSerialSettings.Controls.Add(Me.Label7)
        Me.GrScannerSerialSettings.Controls.Add(Me.CmbScannerBaud)
        Me.GrScannerSerialSettings.Controls.Add(Me.Label6)
        Me.GrScannerSerialSettings.Controls.Add(Me.CmbScannerPort)
        Me.GrScannerSerialSettings.Controls.Add(Me.Label5)
        Me.HelpProvider.SetHelpNavigator(Me.GrScannerSerialSettings, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrScannerSerialSettings, "Enter Port Settings for Serial Scanner")
        Me.GrScannerSerialSettings.Location = New System.Drawing.Point(246, 8)
        Me.GrScannerSerialSettings.Name = "GrScannerSerialSettings"
        Me.HelpProvider.SetShowHelp(Me.GrScannerSerialSettings, True)
        Me.GrScannerSerialSettings.Size = New System.Drawing.Size(318, 300)
        Me.GrScannerSerialSettings.TabIndex = 1
        Me.GrScannerSerialSettings.TabStop = False
        Me.GrScannerSerialSettings.Text = "Serial Scanner Settings"
        Me.ChFlow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChFlow.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Scanner.Flow", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFlow, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFlow, "Check to Enable Xon/Xoff Flow Control (See Scanner Manual)")
        Me.ChFlow.Location = New System.Drawing.Point(16, 154)
        Me.ChFlow.Name = "ChFlow"
        Me.HelpProvider.SetShowHelp(Me.ChFlow, True)
        Me.ChFlow.Size = New System.Drawing.Size(136, 16)
        Me.ChFlow.TabIndex = 14
        Me.ChFlow.Text = "Use Xon / Xoff"
        Me.ChSendAck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChSendAck.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Scanner.SendAck", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChSendAck, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChSendAck, "Check to Send an Ack When the Scan has Been Processed  (See Scanner Manual)")
        Me.ChSendAck.Location = New System.Drawing.Point(16, 198)
        Me.ChSendAck.Name = "ChSendAck"
        Me.HelpProvider.SetShowHelp(Me.ChSendAck, True)
        Me.ChSendAck.Size = New System.Drawing.Size(88, 16)
        Me.ChSendAck.TabIndex = 13
        Me.ChSendAck.Text = "Send Ack"
        Me.ChCRLF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChCRLF.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Scanner.BreakCRLF", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChCRLF, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChCRLF, """Check if Scanner Appends CR/LF to the End of a Scan (Recommend if Available,  See Scann" & _
                "er Manual)""")
        Me.ChCRLF.Location = New System.Drawing.Point(16, 176)
        Me.ChCRLF.Name = "ChCRLF"
        Me.HelpProvider.SetShowHelp(Me.ChCRLF, True)
        Me.ChCRLF.Size = New System.Drawing.Size(128, 16)
        Me.ChCRLF.TabIndex = 12
        Me.ChCRLF.Text = "Break On CR / LF"
        Me.CmbScannerStopBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScannerStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbScannerStopBits, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbScannerStopBits, "Enter Scanner Stop Bits (See Scanner Manual)")
        Me.CmbScannerStopBits.Location = New System.Drawing.Point(104, 112)
        Me.CmbScannerStopBits.Name = "CmbScannerStopBits"
        Me.HelpProvider.SetShowHelp(Me.CmbScannerStopBits, True)
        Me.CmbScannerStopBits.Size = New System.Drawing.Size(203, 21)
        Me.CmbScannerStopBits.TabIndex = 9
        Me.HelpProvider.SetHelpNavigator(Me.Label9, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label9, "Enter Scanner Stop Bits (See Scanner Manual)")
        Me.Label9.Location = New System.Drawing.Point(16, 116)
        Me.Label9.Name = "Label9"
        Me.HelpProvider.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Stop Bits:"
        Me.CmbScannerParity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScannerParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider.SetHelpNavigator(Me.CmbScannerParity, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbScannerParity, "Enter Scanner Parity Value (See Scanner Manual)")
        Me.CmbScannerParity.Location = New System.Drawing.Point(104, 88)
        Me.CmbScannerParity.Name = "CmbScannerParity"
        Me.HelpProvider.SetShowHelp(Me.CmbScannerParity, True)
        Me.CmbScannerParity.Size = New System.Drawing.Size(203, 21)
        Me.CmbScannerParity.TabIndex = 7
        Me.HelpProvider.SetHelpNavigator(Me.Label8, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label8, "Enter Scanner Parity Value (See Scanner Manual)")
        Me.Label8.Location = New System.Drawing.Point(16, 92)
        Me.Label8.Name = "Label8"
        Me.HelpProvider.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Parity:"
        Me.CmbScannerDataBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScannerDataBits.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "Scanner.DataBit", True))
        Me.HelpProvider.SetHelpNavigator(Me.CmbScannerDataBits, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbScannerDataBits, "Enter Data Bits Per Character Sent (See Scanner Manual)")
        Me.CmbScannerDataBits.Items.AddRange(New Object() {"8", "7", "6", "5", "4"})
        Me.CmbScannerDataBits.Location = New System.Drawing.Point(104, 64)
        Me.CmbScannerDataBits.Name = "CmbScannerDataBits"
        Me.HelpProvider.SetShowHelp(Me.CmbScannerDataBits, True)
        Me.CmbScannerDataBits.Size = New System.Drawing.Size(203, 21)
        Me.CmbScannerDataBits.TabIndex = 5
        Me.HelpProvider.SetHelpNavigator(Me.Label7, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label7, "Enter Data Bits Per Character Sent (See Scanner Manual)")
        Me.Label7.Location = New System.Drawing.Point(16, 68)
        Me.Label7.Name = "Label7"
        Me.HelpProvider.SetShowHelp(Me.Label7, True)
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Data Bits:"
        Me.CmbScannerBaud.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScannerBaud.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "Scanner.BaudRate", True))
        Me.HelpProvider.SetHelpNavigator(Me.CmbScannerBaud, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbScannerBaud, "Enter Bits Per Second or Baud Rate (See Scanner Manual)")
        Me.CmbScannerBaud.Items.AddRange(New Object() {"9600", "4800"})
        Me.CmbScannerBaud.Location = New System.Drawing.Point(104, 40)
        Me.CmbScannerBaud.Name = "CmbScannerBaud"
        Me.HelpProvider.SetShowHelp(Me.CmbScannerBaud, True)
        Me.CmbScannerBaud.Size = New System.Drawing.Size(203, 21)
        Me.CmbScannerBaud.TabIndex = 3
        Me.HelpProvider.SetHelpNavigator(Me.Label6, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label6, "Enter Bits Per Second or Baud Rate (See Scanner Manual)")
        Me.Label6.Location = New System.Drawing.Point(16, 44)
        Me.Label6.Name = "Label6"
        Me.HelpProvider.SetShowHelp(Me.Label6, True)
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Bits Per Second:"
        Me.CmbScannerPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbScannerPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsPropertiesData, "Scanner.Port", True))
        Me.HelpProvider.SetHelpNavigator(Me.CmbScannerPort, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.CmbScannerPort, "Enter Com Port Number")
        Me.CmbScannerPort.Location = New System.Drawing.Point(104, 16)
        Me.CmbScannerPort.Name = "CmbScannerPort"
        Me.HelpProvider.SetShowHelp(Me.CmbScannerPort, True)
        Me.CmbScannerPort.Size = New System.Drawing.Size(203, 21)
        Me.CmbScannerPort.TabIndex = 1
        Me.HelpProvider.SetHelpNavigator(Me.Label5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label5, "Enter Com Port Number")
        Me.Label5.Location = New System.Drawing.Point(16, 20)
        Me.Label5.Name = "Label5"
        Me.HelpProvider.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Com Port:"
        Me.GroupBox1.Controls.Add(Me.ChScannerManual)
        Me.GroupBox1.Controls.Add(Me.RbScannerSerial)
        Me.GroupBox1.Controls.Add(Me.RbScannerKey)
        Me.HelpProvider.SetHelpNavigator(Me.GroupBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GroupBox1, "Select Scanner Type")
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider.SetShowHelp(Me.GroupBox1, True)
        Me.GroupBox1.Size = New System.Drawing.Size(219, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scanner Type"
        Me.ChScannerManual.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Scanner.ManualEntry", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChScannerManual, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChScannerManual, "Check to Enable Entry Using the Mouse")
        Me.ChScannerManual.Location = New System.Drawing.Point(16, 48)
        Me.ChScannerManual.Name = "ChScannerManual"
        Me.HelpProvider.SetShowHelp(Me.ChScannerManual, True)
        Me.ChScannerManual.Size = New System.Drawing.Size(128, 16)
        Me.ChScannerManual.TabIndex = 2
        Me.ChScannerManual.Text = "Enable Manual Entry"
        Me.HelpProvider.SetHelpNavigator(Me.RbScannerSerial, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RbScannerSerial, "Select if Using a Serial Scanner")
        Me.RbScannerSerial.Location = New System.Drawing.Point(16, 32)
        Me.RbScannerSerial.Name = "RbScannerSerial"
        Me.HelpProvider.SetShowHelp(Me.RbScannerSerial, True)
        Me.RbScannerSerial.Size = New System.Drawing.Size(104, 16)
        Me.RbScannerSerial.TabIndex = 1
        Me.RbScannerSerial.Tag = "1"
        Me.RbScannerSerial.Text = "Serial "
        Me.HelpProvider.SetHelpNavigator(Me.RbScannerKey, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RbScannerKey, "Select if Using a Keyboard Wedge Scanner or no Scanner.")
        Me.RbScannerKey.Location = New System.Drawing.Point(16, 16)
        Me.RbScannerKey.Name = "RbScannerKey"
        Me.HelpProvider.SetShowHelp(Me.RbScannerKey, True)
        Me.RbScannerKey.Size = New System.Drawing.Size(112, 16)
        Me.RbScannerKey.TabIndex = 0
        Me.RbScannerKey.Tag = "0"
        Me.RbScannerKey.Text = "Keyboard Wedge"
        Me.TabPageFilters.Controls.Add(Me.Label28)
        Me.TabPageFilters.Controls.Add(Me.CmbFilterShipDefault)
        Me.TabPageFilters.Controls.Add(Me.ChFilterShipDate)
        Me.TabPageFilters.Controls.Add(Me.ChFilterSites)
        Me.TabPageFilters.Controls.Add(Me.GrFiterSite)
        Me.TabPageFilters.Controls.Add(Me.ChFilterColorLI)
        Me.TabPageFilters.Controls.Add(Me.ChDisableBeeps)
        Me.TabPageFilters.Controls.Add(Me.ChFilterNonScanable)
        Me.TabPageFilters.Controls.Add(Me.GrColors)
        Me.TabPageFilters.Controls.Add(Me.CmbFilterTbPrint)
        Me.TabPageFilters.Controls.Add(Me.ChFilterTBPrint)
        Me.TabPageFilters.Controls.Add(Me.ChFilterShipVia)
        Me.TabPageFilters.Controls.Add(Me.GroupBox3)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageFilters, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageFilters, "Enter Import Filtering Options")
        Me.TabPageFilters.Location = New System.Drawing.Point(4, 25)
        Me.TabPageFilters.Name = "TabPageFilters"
        Me.HelpProvider.SetShowHelp(Me.TabPageFilters, True)
        Me.TabPageFilters.Size = New System.Drawing.Size(573, 319)
        Me.TabPageFilters.TabIndex = 6
        Me.TabPageFilters.Text = "Filters"
        Me.TabPageFilters.UseVisualStyleBackColor = True
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(265, 187)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Default #DATE#:"
        Me.CmbFilterShipDefault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilterShipDefault.Enabled = False
        Me.CmbFilterShipDefault.FormattingEnabled = True
        Me.CmbFilterShipDefault.Items.AddRange(New Object() {"Today", "Tomorrow"})
        Me.CmbFilterShipDefault.Location = New System.Drawing.Point(427, 179)
        Me.CmbFilterShipDefault.Name = "CmbFilterShipDefault"
        Me.CmbFilterShipDefault.Size = New System.Drawing.Size(90, 21)
        Me.CmbFilterShipDefault.TabIndex = 11
        Me.ChFilterShipDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterShipDate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.ShipDateOn", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterShipDate, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider.SetHelpString(Me.ChFilterShipDate, "")
        Me.ChFilterShipDate.Location = New System.Drawing.Point(268, 214)
        Me.ChFilterShipDate.Name = "ChFilterShipDate"
        Me.HelpProvider.SetShowHelp(Me.ChFilterShipDate, False)
        Me.ChFilterShipDate.Size = New System.Drawing.Size(229, 19)
        Me.ChFilterShipDate.TabIndex = 10
        Me.ChFilterShipDate.Text = "Show Only Items On Selected #DATE#"
        Me.ChFilterSites.AutoSize = True
        Me.ChFilterSites.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.SiteOn", True))
        Me.ChFilterSites.Location = New System.Drawing.Point(8, 109)
        Me.ChFilterSites.Name = "ChFilterSites"
        Me.ChFilterSites.Size = New System.Drawing.Size(130, 17)
        Me.ChFilterSites.TabIndex = 9
        Me.ChFilterSites.Text = "Filter by Inventory Site"
        Me.ChFilterSites.UseVisualStyleBackColor = True
        Me.GrFiterSite.Controls.Add(Me.BtFilterSiteDown)
        Me.GrFiterSite.Controls.Add(Me.BtFilterSiteUp)
        Me.GrFiterSite.Controls.Add(Me.ChFilterSiteUnk)
        Me.GrFiterSite.Controls.Add(Me.LBSites)
        Me.GrFiterSite.Location = New System.Drawing.Point(0, 125)
        Me.GrFiterSite.Name = "GrFiterSite"
        Me.GrFiterSite.Size = New System.Drawing.Size(254, 180)
        Me.GrFiterSite.TabIndex = 8
        Me.GrFiterSite.TabStop = False
        Me.GrFiterSite.Text = "Scan These  Sites && Bins In This Order"
        Me.BtFilterSiteDown.Image = My.Resources.Resources.ArrowDown
        Me.BtFilterSiteDown.Location = New System.Drawing.Point(226, 118)
        Me.BtFilterSiteDown.Name = "BtFilterSiteDown"
        Me.BtFilterSiteDown.Size = New System.Drawing.Size(25, 25)
        Me.BtFilterSiteDown.TabIndex = 3
        Me.BtFilterSiteDown.UseVisualStyleBackColor = True
        Me.BtFilterSiteUp.Image = My.Resources.Resources.ArrowUp
        Me.BtFilterSiteUp.Location = New System.Drawing.Point(226, 19)
        Me.BtFilterSiteUp.Name = "BtFilterSiteUp"
        Me.BtFilterSiteUp.Size = New System.Drawing.Size(25, 25)
        Me.BtFilterSiteUp.TabIndex = 2
        Me.BtFilterSiteUp.UseVisualStyleBackColor = True
        Me.ChFilterSiteUnk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChFilterSiteUnk.AutoSize = True
        Me.ChFilterSiteUnk.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.SiteUnknown", True))
        Me.ChFilterSiteUnk.Location = New System.Drawing.Point(8, 157)
        Me.ChFilterSiteUnk.Name = "ChFilterSiteUnk"
        Me.ChFilterSiteUnk.Size = New System.Drawing.Size(192, 17)
        Me.ChFilterSiteUnk.TabIndex = 1
        Me.ChFilterSiteUnk.Text = "Scan Items Without Inventory Sites"
        Me.ChFilterSiteUnk.UseVisualStyleBackColor = True
        Me.LBSites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBSites.FormattingEnabled = True
        Me.LBSites.Location = New System.Drawing.Point(8, 19)
        Me.LBSites.Name = "LBSites"
        Me.LBSites.Size = New System.Drawing.Size(218, 124)
        Me.LBSites.TabIndex = 0
        Me.ChFilterColorLI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterColorLI.Checked = True
        Me.ChFilterColorLI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChFilterColorLI.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Color.ColorsLIOn", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterColorLI, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterColorLI, "Check to Color Line Items")
        Me.ChFilterColorLI.Location = New System.Drawing.Point(472, 262)
        Me.ChFilterColorLI.Name = "ChFilterColorLI"
        Me.HelpProvider.SetShowHelp(Me.ChFilterColorLI, True)
        Me.ChFilterColorLI.Size = New System.Drawing.Size(120, 16)
        Me.ChFilterColorLI.TabIndex = 7
        Me.ChFilterColorLI.Text = "Color Line Items"
        Me.ChDisableBeeps.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChDisableBeeps.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Filter.BeepOff", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChDisableBeeps, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChDisableBeeps, "Check to Disable Beeps")
        Me.ChDisableBeeps.Location = New System.Drawing.Point(472, 239)
        Me.ChDisableBeeps.Name = "ChDisableBeeps"
        Me.HelpProvider.SetShowHelp(Me.ChDisableBeeps, True)
        Me.ChDisableBeeps.Size = New System.Drawing.Size(120, 16)
        Me.ChDisableBeeps.TabIndex = 6
        Me.ChDisableBeeps.Text = "Disable Beeps"
        Me.ChFilterNonScanable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFilterNonScanable.Checked = True
        Me.ChFilterNonScanable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChFilterNonScanable.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsPropertiesData, "Color.NonScanOn", True))
        Me.HelpProvider.SetHelpNavigator(Me.ChFilterNonScanable, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFilterNonScanable, "Check to Show Non-Scanable Items")
        Me.ChFilterNonScanable.Location = New System.Drawing.Point(268, 239)
        Me.ChFilterNonScanable.Name = "ChFilterNonScanable"
        Me.HelpProvider.SetShowHelp(Me.ChFilterNonScanable, True)
        Me.ChFilterNonScanable.Size = New System.Drawing.Size(168, 16)
        Me.ChFilterNonScanable.TabIndex = 5
        Me.ChFilterNonScanable.Text = "Show Non-Scannable Items"
        Me.GrColors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrColors.Controls.Add(Me.PanLineItems)
        Me.GrColors.Controls.Add(Me.Label15)
        Me.GrColors.Controls.Add(Me.Label14)
        Me.GrColors.Controls.Add(Me.PanNonScan)
        Me.HelpProvider.SetHelpNavigator(Me.GrColors, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrColors, "Select Colors Used For Marking")
        Me.GrColors.Location = New System.Drawing.Point(260, 0)
        Me.GrColors.Name = "GrColors"
        Me.HelpProvider.SetShowHelp(Me.GrColors, True)
        Me.GrColors.Size = New System.Drawing.Size(310, 143)
        Me.GrColors.TabIndex = 4
        Me.GrColors.TabStop = False
        Me.GrColors.Text = "Detail Grid Colors"
        Me.PanLineItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanLineItems.Controls.Add(Me.LblColorOver)
        Me.PanLineItems.Controls.Add(Me.BtColorOverB)
        Me.PanLineItems.Controls.Add(Me.BtColorOverF)
        Me.PanLineItems.Controls.Add(Me.LblColorCompleted)
        Me.PanLineItems.Controls.Add(Me.BtColorCompB)
        Me.PanLineItems.Controls.Add(Me.BtColorCompF)
        Me.HelpProvider.SetHelpNavigator(Me.PanLineItems, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.PanLineItems, "Select Colors Used For Marking")
        Me.PanLineItems.Location = New System.Drawing.Point(8, 71)
        Me.PanLineItems.Name = "PanLineItems"
        Me.HelpProvider.SetShowHelp(Me.PanLineItems, True)
        Me.PanLineItems.Size = New System.Drawing.Size(293, 64)
        Me.PanLineItems.TabIndex = 13
        Me.LblColorOver.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblColorOver.BackColor = System.Drawing.Color.Blue
        Me.LblColorOver.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblColorOver.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColorOver.ForeColor = System.Drawing.Color.White
        Me.HelpProvider.SetHelpNavigator(Me.LblColorOver, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblColorOver, "View Colors for Over Lines")
        Me.LblColorOver.Location = New System.Drawing.Point(0, 40)
        Me.LblColorOver.Name = "LblColorOver"
        Me.HelpProvider.SetShowHelp(Me.LblColorOver, True)
        Me.LblColorOver.Size = New System.Drawing.Size(148, 24)
        Me.LblColorOver.TabIndex = 17
        Me.LblColorOver.Text = "Line Over"
        Me.LblColorOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtColorOverB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtColorOverB, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorOverB, "Press to Change Background Color")
        Me.BtColorOverB.Location = New System.Drawing.Point(228, 40)
        Me.BtColorOverB.Name = "BtColorOverB"
        Me.HelpProvider.SetShowHelp(Me.BtColorOverB, True)
        Me.BtColorOverB.Size = New System.Drawing.Size(64, 24)
        Me.BtColorOverB.TabIndex = 16
        Me.BtColorOverB.Text = "Change"
        Me.BtColorOverF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtColorOverF, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorOverF, "Press to Change Foreground Color")
        Me.BtColorOverF.Location = New System.Drawing.Point(156, 40)
        Me.BtColorOverF.Name = "BtColorOverF"
        Me.HelpProvider.SetShowHelp(Me.BtColorOverF, True)
        Me.BtColorOverF.Size = New System.Drawing.Size(64, 24)
        Me.BtColorOverF.TabIndex = 15
        Me.BtColorOverF.Text = "Change"
        Me.LblColorCompleted.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblColorCompleted.BackColor = System.Drawing.Color.Red
        Me.LblColorCompleted.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblColorCompleted.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColorCompleted.ForeColor = System.Drawing.Color.White
        Me.HelpProvider.SetHelpNavigator(Me.LblColorCompleted, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblColorCompleted, "View Colors for ## Lines")
        Me.LblColorCompleted.Location = New System.Drawing.Point(0, 0)
        Me.LblColorCompleted.Name = "LblColorCompleted"
        Me.HelpProvider.SetShowHelp(Me.LblColorCompleted, True)
        Me.LblColorCompleted.Size = New System.Drawing.Size(148, 24)
        Me.LblColorCompleted.TabIndex = 14
        Me.LblColorCompleted.Text = "Line ##"
        Me.LblColorCompleted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtColorCompB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtColorCompB, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtColorCompB, "Press to Change Background Color")
        Me.BtColorCompB.Location = New System.Drawing.Point(228, 0)
        Me.BtColorCompB.Name = "BtColorCompB"
        Me.HelpProvider.SetShowHelp(Me.BtColorCompB, True)
        Me.BtColorCompB.Size = New System.Drawing.Size(64, 24)
        Me.BtColorCompB.TabIndex = 13
        Me.BtColorCompB.Text = "Change"
        Me.BtColorCompF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
