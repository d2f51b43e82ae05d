Imports System.Data.OleDb
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'MuContactUs
        '
        Me.MuContactUs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuContactInfo, Me.MuSendEmail})
        Me.MuContactUs.Image = My.Resources.Resources.PHONE13
        Me.MuContactUs.Name = "MuContactUs"
        Me.MuContactUs.Size = New System.Drawing.Size(173, 22)
        Me.MuContactUs.Text = "Contact &Us"
        '
        'MuContactInfo
        '
        Me.MuContactInfo.Image = My.Resources.Resources.PHONE01
        Me.MuContactInfo.Name = "MuContactInfo"
        Me.MuContactInfo.Size = New System.Drawing.Size(152, 22)
        Me.MuContactInfo.Text = "&Contact Info ..."
        '
        'MuSendEmail
        '
        Me.MuSendEmail.Image = My.Resources.Resources.MAIL03
        Me.MuSendEmail.Name = "MuSendEmail"
        Me.MuSendEmail.Size = New System.Drawing.Size(152, 22)
        Me.MuSendEmail.Text = "Send &Email ..."
        '
        'MuRegInfo
        '
        Me.MuRegInfo.Image = My.Resources.Resources.CHECKMRK
        Me.MuRegInfo.Name = "MuRegInfo"
        Me.MuRegInfo.Size = New System.Drawing.Size(173, 22)
        Me.MuRegInfo.Text = "&Registration Info ..."
        '
        'MenuItem7
        '
        Me.MenuItem7.Name = "MenuItem7"
        Me.MenuItem7.Size = New System.Drawing.Size(170, 6)
        '
        'MuAbout
        '
        Me.MuAbout.Image = My.Resources.Resources.InvoiceTracker
        Me.MuAbout.Name = "MuAbout"
        Me.MuAbout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MuAbout.Size = New System.Drawing.Size(173, 22)
        Me.MuAbout.Text = "&About ..."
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
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM CustomFields WHERE ([Index] = ?) AND (Name = ? OR ? IS NULL AND Name" & _
            " IS NULL)"
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbUpdateCommand2.CommandText = "UPDATE CustomFields SET [Index] = ?, Name = ? WHERE ([Index] = ?) AND (Name = ? " & _
            "OR ? IS NULL AND Name IS NULL)"
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.SmallInt, 0, "Index"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 31, "Name"), New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 31, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DAItemList
        '
        Me.DAItemList.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DAItemList.InsertCommand = Me.OleDbInsertCommand3
        Me.DAItemList.SelectCommand = Me.OleDbSelectCommand3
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
        'ComDelete
        '
        Me.ComDelete.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("@Date", System.Data.OleDb.OleDbType.[Date])})
        '
        'DVScanChanges
        '
        Me.DVScanChanges.AllowDelete = False
        Me.DVScanChanges.AllowEdit = False
        Me.DVScanChanges.AllowNew = False
        Me.DVScanChanges.RowStateFilter = System.Data.DataViewRowState.ModifiedCurrent
        '
        'DVScanErrors
        '
        Me.DVScanErrors.AllowDelete = False
        Me.DVScanErrors.AllowEdit = False
        Me.DVScanErrors.AllowNew = False
        Me.DVScanErrors.RowStateFilter = CType((System.Data.DataViewRowState.Added Or System.Data.DataViewRowState.ModifiedCurrent), System.Data.DataViewRowState)
        '
        'DetailScanTimer
        '
        Me.DetailScanTimer.Interval = 10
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
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO [Update]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (Entity, Item, Qty, RefN, tStamp, TxnID, Who, Unit, Conversio" & _
            "n, Site, OrgSite, ItemType, Bin, OrgBin)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES     (?, ?, ?, ?, ?, ?, ?,?,?,?,?,?,?,?)"
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 15, "RefN"), New System.Data.OleDb.OleDbParameter("tStamp", System.Data.OleDb.OleDbType.[Date], 0, "tStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Who", System.Data.OleDb.OleDbType.VarWChar, 50, "Who"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("OrgSite", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgSite"), New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.VarWChar, 50, "ItemType"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(50, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("OrgBin", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgBin")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE [Update] SET Item = ?, Qty = ?, RefN = ?, tStamp = ?, TxnID = ?, Who = ?, " & _
            "Entity = ?, Unit =?, Conversion =?, Site = ?, OrgSite=?, ItemType=?, Bin = ?, Org" & _
            "Bin = ?  WHERE (ID = ?)"
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 15, "RefN"), New System.Data.OleDb.OleDbParameter("tStamp", System.Data.OleDb.OleDbType.[Date], 0, "tStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Who", System.Data.OleDb.OleDbType.VarWChar, 50, "Who"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Unit", System.Data.OleDb.OleDbType.VarWChar, 31, "Unit"), New System.Data.OleDb.OleDbParameter("Conversion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Conversion", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("OrgSite", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgSite"), New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.VarWChar, 50, "ItemType"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("OrgBin", System.Data.OleDb.OleDbType.VarWChar, 50, "OrgBin"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO LineDetailData(Item, Qty, TStamp, TxnID, [Value], RefN, Entity, Class" & _
            ", TxnDeleted, Site, SiteName, Bin, BinName) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            "?,?,?)"
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.VarWChar, 159, "Item"), New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, "TxnID"), New System.Data.OleDb.OleDbParameter("Value", System.Data.OleDb.OleDbType.VarWChar, 40, "Value"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.[Boolean], 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("Site", System.Data.OleDb.OleDbType.VarWChar, 50, "Site"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("Bin", System.Data.OleDb.OleDbType.VarWChar, 50, "Bin"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Double], 0, "Qty"), New System.Data.OleDb.OleDbParameter("TStamp", System.Data.OleDb.OleDbType.[Date], 0, "TStamp"), New System.Data.OleDb.OleDbParameter("RefN", System.Data.OleDb.OleDbType.VarWChar, 25, "RefN"), New System.Data.OleDb.OleDbParameter("Entity", System.Data.OleDb.OleDbType.VarWChar, 209, "Entity"), New System.Data.OleDb.OleDbParameter("Class", System.Data.OleDb.OleDbType.VarWChar, 159, "Class"), New System.Data.OleDb.OleDbParameter("TxnDeleted", System.Data.OleDb.OleDbType.[Boolean], 0, "TxnDeleted"), New System.Data.OleDb.OleDbParameter("SiteName", System.Data.OleDb.OleDbType.VarWChar, 31, "SiteName"), New System.Data.OleDb.OleDbParameter("BinName", System.Data.OleDb.OleDbType.VarWChar, 31, "BinName"), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.VarWChar, 159, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Value", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Value", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Site", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Site", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Bin", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Bin", System.Data.DataRowVersion.Original, Nothing)})
        '
        'comGetIDValue
        '
        Me.comGetIDValue.CommandText = "SELECT @@IDENTITY"
        '
        'Tabs
        '
        Me.Tabs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Tabs.Controls.Add(Me.TabPageList)
        Me.Tabs.Controls.Add(Me.TabPageDetail)
        Me.Tabs.Controls.Add(Me.TabPageLineItems)
        Me.Tabs.Controls.Add(Me.TabPageReport)
        Me.Tabs.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.HelpProvider.SetHelpNavigator(Me.Tabs, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Tabs, "")
        Me.Tabs.HotTrack = True
        Me.Tabs.Location = New System.Drawing.Point(3, 181)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.HelpProvider.SetShowHelp(Me.Tabs, True)
        Me.Tabs.Size = New System.Drawing.Size(629, 240)
        Me.Tabs.TabIndex = 0
        '
        'TabPageList
        '
        Me.TabPageList.Controls.Add(Me.CmbBin)
        Me.TabPageList.Controls.Add(Me.DPShip)
        Me.TabPageList.Controls.Add(Me.ChShowShipDate)
        Me.TabPageList.Controls.Add(Me.LblBin)
        Me.TabPageList.Controls.Add(Me.CmbSite)
        Me.TabPageList.Controls.Add(Me.LblSite)
        Me.TabPageList.Controls.Add(Me.LblToDate)
        Me.TabPageList.Controls.Add(Me.LblFromDate)
        Me.TabPageList.Controls.Add(Me.LblToDateLab)
        Me.TabPageList.Controls.Add(Me.LblFromDateLab)
        Me.TabPageList.Controls.Add(Me.BtGetTxns)
        Me.TabPageList.Controls.Add(Me.ChShowOpen)
        Me.TabPageList.Controls.Add(Me.ChShowClosed)
        Me.TabPageList.Controls.Add(Me.ChShowFilled)
        Me.TabPageList.Controls.Add(Me.ChCheckedOut)
        Me.TabPageList.Controls.Add(Me.ChShowOver)
        Me.TabPageList.Controls.Add(Me.ChShowShort)
        Me.TabPageList.Controls.Add(Me.GridList)
        Me.TabPageList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider.SetHelpNavigator(Me.TabPageList, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageList, "Get and Select Transactions")
        Me.TabPageList.Location = New System.Drawing.Point(4, 25)
        Me.TabPageList.Name = "TabPageList"
        Me.HelpProvider.SetShowHelp(Me.TabPageList, True)
        Me.TabPageList.Size = New System.Drawing.Size(621, 211)
        Me.TabPageList.TabIndex = 0
        Me.TabPageList.Text = " List  "
        Me.ToolTip.SetToolTip(Me.TabPageList, "Get and Select Transactions")
        Me.TabPageList.UseVisualStyleBackColor = True
        '
        'CmbBin
        '
        Me.CmbBin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbBin.DataSource = Me.BSBin
        Me.CmbBin.DisplayMember = "Name"
        Me.CmbBin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBin.FormattingEnabled = True
        Me.CmbBin.Location = New System.Drawing.Point(373, 39)
        Me.CmbBin.Name = "CmbBin"
        Me.CmbBin.Size = New System.Drawing.Size(105, 21)
        Me.CmbBin.TabIndex = 19
        Me.CmbBin.ValueMember = "ListID"
        Me.CmbBin.Visible = False
        '
        'BSBin
        '
        Me.BSBin.DataMember = "Sites"
        Me.BSBin.DataSource = Me.DsQbData
        Me.BSBin.Filter = "PID = '##ERROR##'"
        '
        'DsQbData
        '
        Me.DsQbData.DataSetName = "QBData"
        Me.DsQbData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsQbData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DPShip
        '
        Me.DPShip.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DPShip.Location = New System.Drawing.Point(168, 40)
        Me.DPShip.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DPShip.Name = "DPShip"
        Me.DPShip.Size = New System.Drawing.Size(103, 20)
        Me.DPShip.TabIndex = 17
        Me.DPShip.Visible = False
        '
        'ChShowShipDate
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowShipDate, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowShipDate, "Check to Show Short Documents")
        Me.ChShowShipDate.Location = New System.Drawing.Point(1, 41)
        Me.ChShowShipDate.Name = "ChShowShipDate"
        Me.HelpProvider.SetShowHelp(Me.ChShowShipDate, False)
        Me.ChShowShipDate.Size = New System.Drawing.Size(161, 20)
        Me.ChShowShipDate.TabIndex = 16
        Me.ChShowShipDate.Text = "Show With #DATE#:"
        Me.ToolTip.SetToolTip(Me.ChShowShipDate, "Check to Show Only  Documents On Date Selected")
        Me.ChShowShipDate.Visible = False
        '
        'LblBin
        '
        Me.HelpProvider.SetHelpNavigator(Me.LblBin, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblBin.Location = New System.Drawing.Point(306, 42)
        Me.LblBin.Name = "LblBin"
        Me.HelpProvider.SetShowHelp(Me.LblBin, True)
        Me.LblBin.Size = New System.Drawing.Size(73, 16)
        Me.LblBin.TabIndex = 18
        Me.LblBin.Text = "Bin Location:"
        Me.LblBin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblBin.Visible = False
        '
        'CmbSite
        '
        Me.CmbSite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSite.FormattingEnabled = True
        Me.CmbSite.Location = New System.Drawing.Point(309, 17)
        Me.CmbSite.Name = "CmbSite"
        Me.CmbSite.Size = New System.Drawing.Size(55, 21)
        Me.CmbSite.TabIndex = 15
        '
        'LblSite
        '
        Me.HelpProvider.SetHelpNavigator(Me.LblSite, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblSite.Location = New System.Drawing.Point(306, 0)
        Me.LblSite.Name = "LblSite"
        Me.HelpProvider.SetShowHelp(Me.LblSite, True)
        Me.LblSite.Size = New System.Drawing.Size(28, 16)
        Me.LblSite.TabIndex = 14
        Me.LblSite.Text = "Site:"
        Me.LblSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblToDate
        '
        Me.LblToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.LblToDate, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblToDate.Location = New System.Drawing.Point(400, 19)
        Me.LblToDate.Name = "LblToDate"
        Me.HelpProvider.SetShowHelp(Me.LblToDate, True)
        Me.LblToDate.Size = New System.Drawing.Size(78, 19)
        Me.LblToDate.TabIndex = 5
        Me.LblToDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFromDate
        '
        Me.LblFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.LblFromDate, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblFromDate.Location = New System.Drawing.Point(400, 1)
        Me.LblFromDate.Name = "LblFromDate"
        Me.HelpProvider.SetShowHelp(Me.LblFromDate, True)
        Me.LblFromDate.Size = New System.Drawing.Size(78, 16)
        Me.LblFromDate.TabIndex = 4
        Me.LblFromDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblToDateLab
        '
        Me.LblToDateLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.LblToDateLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblToDateLab.Location = New System.Drawing.Point(370, 19)
        Me.LblToDateLab.Name = "LblToDateLab"
        Me.HelpProvider.SetShowHelp(Me.LblToDateLab, True)
        Me.LblToDateLab.Size = New System.Drawing.Size(40, 16)
        Me.LblToDateLab.TabIndex = 3
        Me.LblToDateLab.Text = "To:"
        Me.LblToDateLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToDateLab.Visible = False
        '
        'LblFromDateLab
        '
        Me.LblFromDateLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.LblFromDateLab, System.Windows.Forms.HelpNavigator.Topic)
        Me.LblFromDateLab.Location = New System.Drawing.Point(370, 1)
        Me.LblFromDateLab.Name = "LblFromDateLab"
        Me.HelpProvider.SetShowHelp(Me.LblFromDateLab, True)
        Me.LblFromDateLab.Size = New System.Drawing.Size(40, 16)
        Me.LblFromDateLab.TabIndex = 2
        Me.LblFromDateLab.Text = "From:"
        Me.LblFromDateLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFromDateLab.Visible = False
        '
        'BtGetTxns
        '
        Me.BtGetTxns.AllowDrop = True
        Me.BtGetTxns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider.SetHelpNavigator(Me.BtGetTxns, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtGetTxns, "Press to Get Documents from the Accounting System")
        Me.BtGetTxns.Location = New System.Drawing.Point(482, 3)
        Me.BtGetTxns.Name = "BtGetTxns"
        Me.HelpProvider.SetShowHelp(Me.BtGetTxns, True)
        Me.BtGetTxns.Size = New System.Drawing.Size(136, 24)
        Me.BtGetTxns.TabIndex = 1
        Me.BtGetTxns.Text = "&Get Txns"
        Me.ToolTip.SetToolTip(Me.BtGetTxns, "Press to Get Documents from the Accounting System")
        '
        'ChShowOpen
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowOpen, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowOpen, "Check to Show Open Documents")
        Me.ChShowOpen.Location = New System.Drawing.Point(222, 1)
        Me.ChShowOpen.Name = "ChShowOpen"
        Me.HelpProvider.SetShowHelp(Me.ChShowOpen, True)
        Me.ChShowOpen.Size = New System.Drawing.Size(96, 20)
        Me.ChShowOpen.TabIndex = 6
        Me.ChShowOpen.Text = "Show Open"
        Me.ToolTip.SetToolTip(Me.ChShowOpen, "Check to Show Open Documents")
        '
        'ChShowClosed
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowClosed, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowClosed, "Check to Show Closed Documents")
        Me.ChShowClosed.Location = New System.Drawing.Point(222, 19)
        Me.ChShowClosed.Name = "ChShowClosed"
        Me.HelpProvider.SetShowHelp(Me.ChShowClosed, True)
        Me.ChShowClosed.Size = New System.Drawing.Size(96, 16)
        Me.ChShowClosed.TabIndex = 7
        Me.ChShowClosed.Text = "Show Closed"
        Me.ToolTip.SetToolTip(Me.ChShowClosed, "Check to Show Closed Documents")
        '
        'ChShowFilled
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowFilled, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowFilled, "Check to Show ## Documents")
        Me.ChShowFilled.Location = New System.Drawing.Point(84, 1)
        Me.ChShowFilled.Name = "ChShowFilled"
        Me.HelpProvider.SetShowHelp(Me.ChShowFilled, True)
        Me.ChShowFilled.Size = New System.Drawing.Size(136, 20)
        Me.ChShowFilled.TabIndex = 10
        Me.ChShowFilled.Text = "Show Filled"
        Me.ToolTip.SetToolTip(Me.ChShowFilled, "Check to Show ## Documents")
        '
        'ChCheckedOut
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChCheckedOut, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChCheckedOut, "Check to Show Checked Out Documents")
        Me.ChCheckedOut.Location = New System.Drawing.Point(84, 19)
        Me.ChCheckedOut.Name = "ChCheckedOut"
        Me.HelpProvider.SetShowHelp(Me.ChCheckedOut, True)
        Me.ChCheckedOut.Size = New System.Drawing.Size(120, 16)
        Me.ChCheckedOut.TabIndex = 11
        Me.ChCheckedOut.Text = "Show Checked Out"
        Me.ToolTip.SetToolTip(Me.ChCheckedOut, "Check to Show Checked Out Documents")
        '
        'ChShowOver
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowOver, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowOver, "Check to Show Over Documents")
        Me.ChShowOver.Location = New System.Drawing.Point(1, 1)
        Me.ChShowOver.Name = "ChShowOver"
        Me.HelpProvider.SetShowHelp(Me.ChShowOver, True)
        Me.ChShowOver.Size = New System.Drawing.Size(88, 16)
        Me.ChShowOver.TabIndex = 8
        Me.ChShowOver.Text = "Show Over"
        Me.ToolTip.SetToolTip(Me.ChShowOver, "Check to Show Over Documents")
        '
        'ChShowShort
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChShowShort, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChShowShort, "Check to Show Short Documents")
        Me.ChShowShort.Location = New System.Drawing.Point(1, 19)
        Me.ChShowShort.Name = "ChShowShort"
        Me.HelpProvider.SetShowHelp(Me.ChShowShort, True)
        Me.ChShowShort.Size = New System.Drawing.Size(88, 16)
        Me.ChShowShort.TabIndex = 9
        Me.ChShowShort.Text = "Show Short"
        Me.ToolTip.SetToolTip(Me.ChShowShort, "Check to Show Short Documents")
        '
        'GridList
        '
        Me.GridList.AllowUserToAddRows = False
        Me.GridList.AllowUserToDeleteRows = False
        Me.GridList.AllowUserToResizeRows = False
        Me.GridList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GridList.AutoGenerateColumns = False
        Me.GridList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCListPON, Me.DGCListName, Me.DGCListRefN, Me.DGCListClass, Me.DGCListModify, Me.DGCListDDate, Me.DGCListA1L1, Me.DGCListA1L2, Me.DGCListA1L3, Me.DGCListA1L4, Me.DGCListA1City, Me.DGCListA1State, Me.DGCListA1Zip, Me.DGCListA2L1, Me.DGCListA2L2, Me.DGCListA2L3, Me.DGCListA2L4, Me.DGCListA2City, Me.DGCListA2State, Me.DGCListA2Zip, Me.DGCListDueDate, Me.DGCListMemo, Me.DGCListMsg, Me.DGCListItemCount, Me.DGCListTotalAmount, Me.DGCListStatus, Me.DGCListOther})
        Me.GridList.DataSource = Me.DVList
        Me.GridList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.GridList, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GridList, "Click to Select the Current Document")
        Me.GridList.Location = New System.Drawing.Point(3, 62)
        Me.GridList.MultiSelect = False
        Me.GridList.Name = "GridList"
        Me.GridList.ReadOnly = True
        Me.GridList.RowHeadersVisible = False
        Me.GridList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridList.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.GridList, True)
        Me.GridList.Size = New System.Drawing.Size(615, 146)
        Me.GridList.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.GridList, "Click to Select the Current Document")
        '
        'DGCListPON
        '
        Me.DGCListPON.DataPropertyName = "PON"
        Me.DGCListPON.HeaderText = "P.O. Number"
        Me.DGCListPON.MaxInputLength = 25
        Me.DGCListPON.Name = "DGCListPON"
        Me.DGCListPON.ReadOnly = True
        Me.DGCListPON.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGCListPON.Visible = False
        Me.DGCListPON.Width = 93
        '
        'DGCListName
        '
        Me.DGCListName.DataPropertyName = "Name"
        Me.DGCListName.HeaderText = "Name"
        Me.DGCListName.Name = "DGCListName"
        Me.DGCListName.ReadOnly = True
        '
        'DGCListRefN
        '
        Me.DGCListRefN.DataPropertyName = "RefN"
        Me.DGCListRefN.HeaderText = "RefN"
        Me.DGCListRefN.Name = "DGCListRefN"
        Me.DGCListRefN.ReadOnly = True
        '
        'DGCListClass
        '
        Me.DGCListClass.DataPropertyName = "Class"
        Me.DGCListClass.HeaderText = "Class"
        Me.DGCListClass.Name = "DGCListClass"
        Me.DGCListClass.ReadOnly = True
        '
        'DGCListModify
        '
        Me.DGCListModify.DataPropertyName = "ModDate"
        DataGridViewCellStyle1.Format = "g"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DGCListModify.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGCListModify.HeaderText = "Last Modified"
        Me.DGCListModify.Name = "DGCListModify"
        Me.DGCListModify.ReadOnly = True
        '
        'DGCListDDate
        '
        Me.DGCListDDate.DataPropertyName = "DDate"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DGCListDDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGCListDDate.HeaderText = "DDate"
        Me.DGCListDDate.Name = "DGCListDDate"
        Me.DGCListDDate.ReadOnly = True
        '
        'DGCListA1L1
        '
        Me.DGCListA1L1.DataPropertyName = "Addr1Line1"
        Me.DGCListA1L1.HeaderText = "Addr1Line1"
        Me.DGCListA1L1.Name = "DGCListA1L1"
        Me.DGCListA1L1.ReadOnly = True
        Me.DGCListA1L1.Visible = False
        '
        'DGCListA1L2
        '
        Me.DGCListA1L2.DataPropertyName = "Addr1Line2"
        Me.DGCListA1L2.HeaderText = "Addr1Line2"
        Me.DGCListA1L2.Name = "DGCListA1L2"
        Me.DGCListA1L2.ReadOnly = True
        Me.DGCListA1L2.Visible = False
        '
        'DGCListA1L3
        '
        Me.DGCListA1L3.DataPropertyName = "Addr1Line3"
        Me.DGCListA1L3.HeaderText = "Addr1Line3"
        Me.DGCListA1L3.Name = "DGCListA1L3"
        Me.DGCListA1L3.ReadOnly = True
        Me.DGCListA1L3.Visible = False
        '
        'DGCListA1L4
        '
        Me.DGCListA1L4.DataPropertyName = "Addr1Line4"
        Me.DGCListA1L4.HeaderText = "Addr1Line4"
        Me.DGCListA1L4.Name = "DGCListA1L4"
        Me.DGCListA1L4.ReadOnly = True
        Me.DGCListA1L4.Visible = False
        '
        'DGCListA1City
        '
        Me.DGCListA1City.DataPropertyName = "Addr1City"
        Me.DGCListA1City.HeaderText = "Addr1City"
        Me.DGCListA1City.Name = "DGCListA1City"
        Me.DGCListA1City.ReadOnly = True
        Me.DGCListA1City.Visible = False
        '
        'DGCListA1State
        '
        Me.DGCListA1State.DataPropertyName = "Addr1State"
        Me.DGCListA1State.HeaderText = "Addr1State"
        Me.DGCListA1State.Name = "DGCListA1State"
        Me.DGCListA1State.ReadOnly = True
        Me.DGCListA1State.Visible = False
        '
        'DGCListA1Zip
        '
        Me.DGCListA1Zip.DataPropertyName = "Addr1Zip"
        Me.DGCListA1Zip.HeaderText = "Addr1Zip"
        Me.DGCListA1Zip.Name = "DGCListA1Zip"
        Me.DGCListA1Zip.ReadOnly = True
        Me.DGCListA1Zip.Visible = False
        '
        'DGCListA2L1
        '
        Me.DGCListA2L1.DataPropertyName = "Addr2Line1"
        Me.DGCListA2L1.HeaderText = "Addr2Line1"
        Me.DGCListA2L1.Name = "DGCListA2L1"
        Me.DGCListA2L1.ReadOnly = True
        Me.DGCListA2L1.Visible = False
        '
        'DGCListA2L2
        '
        Me.DGCListA2L2.DataPropertyName = "Addr2Line2"
        Me.DGCListA2L2.HeaderText = "Addr2Line2"
        Me.DGCListA2L2.Name = "DGCListA2L2"
        Me.DGCListA2L2.ReadOnly = True
        Me.DGCListA2L2.Visible = False
        '
        'DGCListA2L3
        '
        Me.DGCListA2L3.DataPropertyName = "Addr2Line3"
        Me.DGCListA2L3.HeaderText = "Addr2Line3"
        Me.DGCListA2L3.Name = "DGCListA2L3"
        Me.DGCListA2L3.ReadOnly = True
        Me.DGCListA2L3.Visible = False
        '
        'DGCListA2L4
        '
        Me.DGCListA2L4.DataPropertyName = "Addr2Line4"
        Me.DGCListA2L4.HeaderText = "Addr2Line4"
        Me.DGCListA2L4.Name = "DGCListA2L4"
        Me.DGCListA2L4.ReadOnly = True
        Me.DGCListA2L4.Visible = False
        '
        'DGCListA2City
        '
        Me.DGCListA2City.DataPropertyName = "Addr2City"
        Me.DGCListA2City.HeaderText = "Addr2City"
        Me.DGCListA2City.Name = "DGCListA2City"
        Me.DGCListA2City.ReadOnly = True
        Me.DGCListA2City.Visible = False
        '
        'DGCListA2State
        '
        Me.DGCListA2State.DataPropertyName = "Addr2State"
        Me.DGCListA2State.HeaderText = "Addr2State"
        Me.DGCListA2State.Name = "DGCListA2State"
        Me.DGCListA2State.ReadOnly = True
        Me.DGCListA2State.Visible = False
        '
        'DGCListA2Zip
        '
        Me.DGCListA2Zip.DataPropertyName = "Addr2Zip"
        Me.DGCListA2Zip.HeaderText = "Addr2Zip"
        Me.DGCListA2Zip.Name = "DGCListA2Zip"
        Me.DGCListA2Zip.ReadOnly = True
        Me.DGCListA2Zip.Visible = False
        '
        'DGCListDueDate
        '
        Me.DGCListDueDate.DataPropertyName = "DueDate"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DGCListDueDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGCListDueDate.HeaderText = "Due Date"
        Me.DGCListDueDate.Name = "DGCListDueDate"
        Me.DGCListDueDate.ReadOnly = True
        '
        'DGCListMemo
        '
        Me.DGCListMemo.DataPropertyName = "Memo"
        Me.DGCListMemo.HeaderText = "Memo"
        Me.DGCListMemo.Name = "DGCListMemo"
        Me.DGCListMemo.ReadOnly = True
        '
        'DGCListMsg
        '
        Me.DGCListMsg.DataPropertyName = "Msg"
        Me.DGCListMsg.HeaderText = "Msg"
        Me.DGCListMsg.Name = "DGCListMsg"
        Me.DGCListMsg.ReadOnly = True
        '
        'DGCListItemCount
        '
        Me.DGCListItemCount.DataPropertyName = "ItemCount"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0.####"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DGCListItemCount.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGCListItemCount.HeaderText = "Total Items"
        Me.DGCListItemCount.Name = "DGCListItemCount"
        Me.DGCListItemCount.ReadOnly = True
        '
        'DGCListTotalAmount
        '
        Me.DGCListTotalAmount.DataPropertyName = "TotalAmount"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DGCListTotalAmount.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGCListTotalAmount.HeaderText = "Total Amount"
        Me.DGCListTotalAmount.Name = "DGCListTotalAmount"
        Me.DGCListTotalAmount.ReadOnly = True
        '
        'DGCListStatus
        '
        Me.DGCListStatus.DataPropertyName = "Status"
        Me.DGCListStatus.HeaderText = "Status"
        Me.DGCListStatus.Name = "DGCListStatus"
        Me.DGCListStatus.ReadOnly = True
        Me.DGCListStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGCListStatus.ShowNonScan = True
        '
        'DGCListOther
        '
        Me.DGCListOther.DataPropertyName = "Other"
        Me.DGCListOther.HeaderText = "Other"
        Me.DGCListOther.Name = "DGCListOther"
        Me.DGCListOther.ReadOnly = True
        '
        'DVList
        '
        Me.DVList.AllowDelete = False
        Me.DVList.AllowNew = False
        Me.DVList.RowStateFilter = System.Data.DataViewRowState.Unchanged
        Me.DVList.Table = Me.DsQbData.Transaction
        '
        'TabPageDetail
        '
        Me.TabPageDetail.Controls.Add(Me.TableLayoutPanel2)
        Me.HelpProvider.SetHelpNavigator(Me.TabPageDetail, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TabPageDetail, "Scan Items")
        Me.TabPageDetail.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDetail.Name = "TabPageDetail"
        Me.HelpProvider.SetShowHelp(Me.TabPageDetail, True)
        Me.TabPageDetail.Size = New System.Drawing.Size(621, 211)
        Me.TabPageDetail.TabIndex = 1
        Me.TabPageDetail.Text = " Detail  "
        Me.ToolTip.SetToolTip(Me.TabPageDetail, "Scan Items")
        Me.TabPageDetail.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    End Sub

End Class
