Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProperties))
        'DAItemList
        '
        Me.DAItemList.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ItemList", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Type", "Type"), New System.Data.Common.DataColumnMapping("CF1", "CF1"), New System.Data.Common.DataColumnMapping("CF2", "CF2"), New System.Data.Common.DataColumnMapping("CF3", "CF3"), New System.Data.Common.DataColumnMapping("CF4", "CF4"), New System.Data.Common.DataColumnMapping("CF5", "CF5"), New System.Data.Common.DataColumnMapping("CF6", "CF6"), New System.Data.Common.DataColumnMapping("CF7", "CF7"), New System.Data.Common.DataColumnMapping("CF8", "CF8"), New System.Data.Common.DataColumnMapping("CF9", "CF9"), New System.Data.Common.DataColumnMapping("HasSerial", "HasSerial"), New System.Data.Common.DataColumnMapping("HasLot", "HasLot"), New System.Data.Common.DataColumnMapping("UOM", "UOM"), New System.Data.Common.DataColumnMapping("CF10", "CF10"), New System.Data.Common.DataColumnMapping("CF11", "CF11"), New System.Data.Common.DataColumnMapping("CF12", "CF12"), New System.Data.Common.DataColumnMapping("CF13", "CF13"), New System.Data.Common.DataColumnMapping("CF14", "CF14"), New System.Data.Common.DataColumnMapping("CF15", "CF15"), New System.Data.Common.DataColumnMapping("CF16", "CF16"), New System.Data.Common.DataColumnMapping("CF17", "CF17")})})
        Me.DAItemList.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM ItemList WHERE (Name = ?)"
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 159, "Name"), New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 30, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 30, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 30, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 30, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 30, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 30, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 30, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 30, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 30, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.[Boolean], 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Name, Type, CF1, CF2, CF3, CF4, CF5, CF6, CF7, CF8, CF9, CF10, CF11, CF12," & _
            " CF13, CF14, CF15, CF16, CF17, HasSerial, HasLot, UOM FROM ItemList"
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 20, "Type"), New System.Data.OleDb.OleDbParameter("CF1", System.Data.OleDb.OleDbType.VarWChar, 30, "CF1"), New System.Data.OleDb.OleDbParameter("CF2", System.Data.OleDb.OleDbType.VarWChar, 30, "CF2"), New System.Data.OleDb.OleDbParameter("CF3", System.Data.OleDb.OleDbType.VarWChar, 30, "CF3"), New System.Data.OleDb.OleDbParameter("CF4", System.Data.OleDb.OleDbType.VarWChar, 30, "CF4"), New System.Data.OleDb.OleDbParameter("CF5", System.Data.OleDb.OleDbType.VarWChar, 30, "CF5"), New System.Data.OleDb.OleDbParameter("CF6", System.Data.OleDb.OleDbType.VarWChar, 30, "CF6"), New System.Data.OleDb.OleDbParameter("CF7", System.Data.OleDb.OleDbType.VarWChar, 30, "CF7"), New System.Data.OleDb.OleDbParameter("CF8", System.Data.OleDb.OleDbType.VarWChar, 30, "CF8"), New System.Data.OleDb.OleDbParameter("CF9", System.Data.OleDb.OleDbType.VarWChar, 0, "CF9"), New System.Data.OleDb.OleDbParameter("CF10", System.Data.OleDb.OleDbType.VarWChar, 0, "CF10"), New System.Data.OleDb.OleDbParameter("CF11", System.Data.OleDb.OleDbType.VarWChar, 0, "CF11"), New System.Data.OleDb.OleDbParameter("CF12", System.Data.OleDb.OleDbType.VarWChar, 0, "CF12"), New System.Data.OleDb.OleDbParameter("CF13", System.Data.OleDb.OleDbType.VarWChar, 0, "CF13"), New System.Data.OleDb.OleDbParameter("CF14", System.Data.OleDb.OleDbType.VarWChar, 0, "CF14"), New System.Data.OleDb.OleDbParameter("CF15", System.Data.OleDb.OleDbType.VarWChar, 0, "CF15"), New System.Data.OleDb.OleDbParameter("CF16", System.Data.OleDb.OleDbType.VarWChar, 0, "CF16"), New System.Data.OleDb.OleDbParameter("CF17", System.Data.OleDb.OleDbType.VarWChar, 0, "CF17"), New System.Data.OleDb.OleDbParameter("HasSerial", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerial"), New System.Data.OleDb.OleDbParameter("HasLot", System.Data.OleDb.OleDbType.[Boolean], 0, "HasLot"), New System.Data.OleDb.OleDbParameter("UOM", System.Data.OleDb.OleDbType.VarWChar, 50, "UOM"), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'BSAccListFiltered
        '
        Me.BSAccListFiltered.AllowNew = False
        Me.BSAccListFiltered.DataMember = "AccList"
        Me.BSAccListFiltered.DataSource = Me.DsAccount
        '
        'DASite
        '
        Me.DASite.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DASite.InsertCommand = Me.OleDbInsertCommand1
        Me.DASite.SelectCommand = Me.OleDbSelectCommand1
        Me.DASite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Sites", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ListID", "ListID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("PID", "PID"), New System.Data.Common.DataColumnMapping("Ord", "Ord")})})
        Me.DASite.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Sites WHERE ListID = ?"
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Sites (ListID, Name, PID, Ord) VALUES (?, ?,?,?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, "ListID"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("PID", System.Data.OleDb.OleDbType.VarWChar, 0, "PID"), New System.Data.OleDb.OleDbParameter("Ord", System.Data.OleDb.OleDbType.[Integer], 0, "Ord")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ListID, Name, PID, Ord FROM Sites"
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Sites SET NAME = ?, PID = ?, Ord = ? WHERE ListID = ?"
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("PID", System.Data.OleDb.OleDbType.VarWChar, 0, "PID"), New System.Data.OleDb.OleDbParameter("Ord", System.Data.OleDb.OleDbType.[Integer], 0, "Ord"), New System.Data.OleDb.OleDbParameter("ListID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'BSSites
        '
        Me.BSSites.DataMember = "Sites"
        Me.BSSites.DataSource = Me.DsQbData
        Me.BSSites.Filter = ""
        '
        'FrmProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(581, 379)
        Me.Controls.Add(Me.BtClearAll)
        Me.Controls.Add(Me.BtSave)
        Me.Controls.Add(Me.BtClose)
        Me.Controls.Add(Me.Tabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Enter Program Options")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProperties"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tabs.ResumeLayout(False)
        Me.TabPageList.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.DVLA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPropertiesData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVLS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDetail.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DVDA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLineItem.ResumeLayout(False)
        Me.TabPageLineItem.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DGItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsQbData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageUpdate.ResumeLayout(False)
        Me.TabPageUpdate.PerformLayout()
        Me.GrNewTxnAccs.ResumeLayout(False)
        CType(Me.DGRepCurAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAccList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrNewTxnAcc.ResumeLayout(False)
        Me.GrPrefixes.ResumeLayout(False)
        Me.GrPrefixes.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPageScanner.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrScannerSerialSettings.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPageFilters.ResumeLayout(False)
        Me.TabPageFilters.PerformLayout()
        Me.GrFiterSite.ResumeLayout(False)
        Me.GrFiterSite.PerformLayout()
        Me.GrColors.ResumeLayout(False)
        Me.PanLineItems.ResumeLayout(False)
        Me.PanNonScan.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPageData.ResumeLayout(False)
        Me.TabPageData.PerformLayout()
        Me.GrRemote.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PbS3Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanS3.ResumeLayout(False)
        Me.PanS3.PerformLayout()
        CType(Me.NudCopyNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanFtp.ResumeLayout(False)
        Me.PanFtp.PerformLayout()
        CType(Me.NudFtpPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanelBCodeFont.ResumeLayout(False)
        Me.TableLayoutPanelBCodeFont.PerformLayout()
        CType(Me.NUDDataSavRep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrDataQtyBarcode.ResumeLayout(False)
        Me.GrDataQtyBarcode.PerformLayout()
        Me.GrDataCFMaps.ResumeLayout(False)
        Me.PanBar.ResumeLayout(False)
        Me.PanLoc.ResumeLayout(False)
        Me.PanOth2.ResumeLayout(False)
        Me.TabPageUsers.ResumeLayout(False)
        Me.GrUser.ResumeLayout(False)
        Me.GrUser.PerformLayout()
        Me.PanUserPer.ResumeLayout(False)
        CType(Me.BSAccListFiltered, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSites, System.ComponentModel.ISupportInitialize).EndInit()
        ' Sorted once the binding sources are initialized (Mono checks the sort columns at once).
        Me.BSAccList.Sort = "Display"
        Me.BSAccount.Sort = "Currency"
        Me.BSAccListFiltered.Sort = "Display"
        Me.BSSites.Sort = "Ord, Name"
        Me.ResumeLayout(False)

    End Sub

End Class
