' Edits the program's settings by copying them into single-row tables of a properties dataset on
' load. Controls bound to those tables change the rows, and Save writes back only the table groups
' that have pending changes. Those changes go to My.Settings, to `base`, or to the database
' through the data adapters. Load ends with AcceptChanges, so later HasChanges checks see only the
' user's edits; Clear All rejects them and Closing asks whether to save them. The DsQb setter
' supplies the item, site and custom field data that Save and Clear All also work on.
Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

#Region " Properties "
    ''' <summary>
    ''' Becomes True as soon as Save is clicked, whether or not anything was actually written.
    ''' </summary>
    Public ReadOnly Property Saved As Boolean
        Get
            Return m_saved
        End Get
    End Property

    ''' <summary>
    ''' Stores the dataset and calls CustomFieldsRowChanged before pointing the item and site
    ''' binding sources at its ItemList and Sites tables; Save, Clear All and Closing all read
    ''' DsQbData.
    ''' </summary>
    Public WriteOnly Property DsQb As QBData
        Set(ByVal value As QBData)
            DsQbData = value
            CustomFieldsRowChanged()
            BSItems.DataSource = DsQbData
            BSItems.DataMember = "ItemList"
            BSSites.DataSource = DsQbData
            BSSites.DataMember = "Sites"
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Clears and re-adds all eight pages, which restores any removed page and puts the pages back
    ''' in this fixed order.
    ''' </summary>
    Private Sub ResetTabs()
        Tabs.TabPages.Clear()
        Tabs.TabPages.AddRange(New TabPage() {TabPageList, TabPageDetail, TabPageLineItem, TabPageUpdate, TabPageScanner, TabPageFilters, TabPageData, TabPageUsers})
    End Sub

#Region " Events "

    Private Sub BtClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtClose.Click
        ' Commits any edit still open in a bound control into its row, so that the HasChanges
        ' check in the Closing handler sees it and prompts.
        BindingContext(DsPropertiesData, "LineItems").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Scanner").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Color").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Filter").EndCurrentEdit()
        BindingContext(DsPropertiesData, "ItemFilter").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Users").EndCurrentEdit()
        BindingContext(DsPropertiesData, "UserSet").EndCurrentEdit()
        BindingContext(DsPropertiesData, "UpdateTab").EndCurrentEdit()
        BindingContext(DsPropertiesData, "DataCF").EndCurrentEdit()
        Close()
    End Sub


    ''' <summary>
    ''' Reverts all three datasets to their last accepted state, which is either the values copied
    ''' in at load or the values from the last Save.
    ''' </summary>
    Private Sub BtClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtClearAll.Click
        DsPropertiesData.RejectChanges()
        DsQbData.RejectChanges()
        DsAccount.RejectChanges()
        ' Hiding and reshowing the selected page makes its controls show the reverted values.
        Tabs.SelectedTab.Visible = False
        Tabs.SelectedTab.Visible = True
        ' The Set*Tab helpers run again here, as they did after the rows were built in Load.
        SetReportingTab()
        SetScannerTab()
        SetFilterTab()
        SetDataTab()
    End Sub

    Private Sub BtSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSave.Click
        ' Set first, so Saved reads True even if a later database write fails.
        m_saved = True
        ' Pending control edits must be committed before the GetChanges checks below, or the value
        ' being edited would be neither detected nor saved.
        BindingContext(DsPropertiesData, "LineItems").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Scanner").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Color").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Filter").EndCurrentEdit()
        BindingContext(DsPropertiesData, "ItemFilter").EndCurrentEdit()
        BindingContext(DsPropertiesData, "Users").EndCurrentEdit()
        BindingContext(DsPropertiesData, "UserSet").EndCurrentEdit()
        BindingContext(DsPropertiesData, "UpdateTab").EndCurrentEdit()
        BindingContext(DsPropertiesData, "DataCF").EndCurrentEdit()
        ' When the properties dataset holds no changes, every per-table write below is skipped.
        If DsPropertiesData.HasChanges Then
            If DsPropertiesData.ListGrid.GetChanges IsNot Nothing Then
                ' Each row's Index selects its entry in ListCols, and order and visibility are
                ' written for every row, not only for the changed ones.
                For Each row As PropertiesData.ListGridRow In DsPropertiesData.ListGrid.Rows
                    With My.Settings.ListCols(row.Index)
                        .order = row.Order
                        .visible = row.Shown
                    End With
                Next
            End If
            If DsPropertiesData.DetailGrid.GetChanges IsNot Nothing Then
                For Each row As PropertiesData.DetailGridRow In DsPropertiesData.DetailGrid.Rows
                    With My.Settings.DetailCols(row.Index)
                        .order = row.Order
                        .visible = row.Shown
                    End With
                Next
            End If
            If DsPropertiesData.UpdateTab.GetChanges IsNot Nothing Then
                ' Each of these tables holds only the one row added in Load, so Rows(0) is that
                ' row.
                Dim tmp As PropertiesData.UpdateTabRow = DsPropertiesData.UpdateTab.Rows(0)
                My.Settings.UpdateOn = tmp.UpdateOn
                My.Settings.AutoUpdate = tmp.AutoUpdate
                My.Settings.GreyRpt = tmp.GreyOnReports
                My.Settings.PrintNS = tmp.PrintNonScanable
                My.Settings.UpdateType = tmp.UpdateType
                My.Settings.MemoSource = tmp.MemoSource
                My.Settings.MemoText = tmp.MemoText
                My.Settings.AutoPack = tmp.AutoPackSlip
                My.Settings.BackUpPack = tmp.BackupPackSlip
                My.Settings.ShipDateSrc = tmp.ShipDateSrc
                My.Settings.SLOnToDo = tmp.LIOnToDo
                My.Settings.ToDoOnError = tmp.ToDoOnTaxError
                My.Settings.PickListLoc = tmp.PickListLocation
                My.Settings.SerialPrefix = tmp.SerialPrefix
                My.Settings.LotPrefix = tmp.LotPrefix
                My.Settings.NonePrefix = tmp.NonePrefix
                My.Settings.TxnAccount = tmp.TxnAccount
            End If
            If DsPropertiesData.LineItems.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.LineItemsRow = DsPropertiesData.LineItems.Rows(0)
                ' Line item modes go through base.SetLIMode rather than being written here,
                ' although Load reads them from the Lid* settings.
                base.SetLIMode(tmp.Serial, tmp.LotNumber, tmp.AutoPrompt)
            End If
            If DsPropertiesData.Scanner.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.ScannerRow = DsPropertiesData.Scanner.Rows(0)
                My.Settings.ScSerial = tmp.Type
                My.Settings.ManualEntry = tmp.ManualEntry
                My.Settings.Port = tmp.Port
                My.Settings.Baud = tmp.BaudRate
                My.Settings.Databits = tmp.DataBit
                ' The table keeps Parity and StopBit as integers, and these casts turn them back
                ' into the port enums (the reverse of the casts in Load).
                My.Settings.Parity = CType(tmp.Parity, System.IO.Ports.Parity)
                My.Settings.StopBits = CType(tmp.StopBit, System.IO.Ports.StopBits)
                My.Settings.Flow = tmp.Flow
                My.Settings.CRLF = tmp.BreakCRLF
                My.Settings.Ack = tmp.SendAck
            End If
            If DsPropertiesData.ItemFilter.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.ItemFilterRow = DsPropertiesData.ItemFilter.Rows(0)
                My.Settings.INV = tmp.ItemInv
                My.Settings.NINV = tmp.ItemNInv
                My.Settings.SER = tmp.ItemSer
                My.Settings.OTHER = tmp.ItemOther
                My.Settings.ASM = tmp.ItemAsm
                My.Settings.FAS = tmp.ItemFAs
                My.Settings.GROUP = tmp.ItemGroup
                ' Any change to the item type filter also sets ReloadItems.
                My.Settings.ReloadItems = True
            End If
            If DsPropertiesData.SiteFilter.GetChanges IsNot Nothing Then
                ' The list is rebuilt from scratch, and Select("") returns only current rows, so
                ' rows deleted in the grid are left out while blank ListIDs are skipped.
                base.SiteFilter.Clear()
                For Each row As PropertiesData.SiteFilterRow In DsPropertiesData.SiteFilter.Select("")
                    Dim str As String = row.ListID
                    If Not String.IsNullOrEmpty(str) Then
                        base.SiteFilter.Add(str)
                    End If
                Next
            End If
            If DsPropertiesData.Color.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.ColorRow = DsPropertiesData.Color.Rows(0)
                ' Colors travel through the table as ARGB integers; for example opaque white is
                ' stored as -1 by ToArgb and FromArgb(-1) gives it back.
                My.Settings.NSBack = Color.FromArgb(tmp.NonScanBack)
                My.Settings.NSFore = Color.FromArgb(tmp.NonScanFore)
                My.Settings.CBack = Color.FromArgb(tmp.CompletedBack)
                My.Settings.CFore = Color.FromArgb(tmp.CompletedFore)
                My.Settings.OBack = Color.FromArgb(tmp.OverBack)
                My.Settings.OFore = Color.FromArgb(tmp.OverFore)
                My.Settings.NSOn = tmp.NonScanOn
                My.Settings.ColorSL = tmp.ColorsLIOn
            End If
            If DsPropertiesData.Filter.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.FilterRow = DsPropertiesData.Filter.Rows(0)
                My.Settings.BeepOff = tmp.BeepOff
                My.Settings.ShipVia = tmp.ShipVia
                My.Settings.TBPrint = tmp.TBPrintOn
                My.Settings.TBPrintDir = tmp.TBPrintDir
                My.Settings.SitesOn = tmp.SiteOn
                My.Settings.SiteUnk = tmp.SiteUnknown
                My.Settings.ShowFilterShipDate = tmp.ShipDateOn
                My.Settings.DefaultShipDate = tmp.ShipDateDef
            End If
            If DsPropertiesData.DataCF.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.DataCFRow = DsPropertiesData.DataCF.Rows(0)
                My.Settings.SavePeriod = tmp.SavePer
                My.Settings.SaveFreq = tmp.SaveFreq
                My.Settings.TxnPer = tmp.TxnFetchPer
                My.Settings.UseLastFetch = tmp.UseLastFetch

                ' This mirrors Load: with HasUpc the Barcode column holds Other1 and Other2 is
                ' saved as well; otherwise it holds Barcode and Other2 is not written.
                If base.HasUpc Then
                    My.Settings.Other1 = tmp.Barcode
                    My.Settings.Other2 = tmp.Other2
                Else
                    My.Settings.Barcode = tmp.Barcode
                End If

                My.Settings.Location = tmp.Location
                My.Settings.MultiScan = tmp.MultiScan
                My.Settings.QtyBarcode = tmp.QtyBarcode
                My.Settings.QtyPrefix = tmp.QtyBegin
                My.Settings.QtySuffix = tmp.QtyEnd
                My.Settings.SaveRep = tmp.SaveRep
                My.Settings.UseBCodeFont = tmp.UseBCFont
                My.Settings.BCodeFontStart = tmp.BCFontStart
                My.Settings.BCodeFontStop = tmp.BCFontStop
                My.Settings.FTPEnable = tmp.FTPEnabled
                My.Settings.FTPPath = tmp.FTPPath
                My.Settings.OFtpUser = tmp.FTPUser
                My.Settings.OFtpPassword = tmp.FTPPass
                My.Settings.OFtpPort = tmp.FTPPort
                My.Settings.OFtpPassive = tmp.FTPPassive
                My.Settings.S3Enable = tmp.S3Enabled
                My.Settings.S3CopyN = tmp.S3UserCopy
                My.Settings.S3Password = tmp.S3Pass
                My.Settings.S3Creds = tmp.S3Cred
                My.Settings.S3Refresh = tmp.S3Refresh
                My.Settings.S3Interval = tmp.S3Interval
            End If
            ' User rows are written to the database rather than to settings; an update error is
            ' shown to the user, and the connection is closed afterwards with close errors
            ' ignored.
            If DsPropertiesData.Users.GetChanges IsNot Nothing Then
                Try
                    DbConn.Open()
                    DAUsers.Update(DsPropertiesData.Users)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    DbConn.Close()
                Catch ex As Exception
                End Try
            End If
            If DsPropertiesData.UserSet.GetChanges IsNot Nothing Then
                Dim tmp As PropertiesData.UserSetRow = DsPropertiesData.UserSet.Rows(0)
                My.Settings.LoginOn = tmp.Login
                My.Settings.PasswordOn = tmp.Password
                My.Settings.UserDspCnt = tmp.DspCnt
            End If
        End If
        ' Account changes are saved even when the properties dataset has none.
        If DsAccount.HasChanges Then
            DsAccount.Save(My.Settings.TxnAccounts)
        End If
        ' Persists every setting assigned above, and it runs on every Save.
        My.Settings.Save()
        If DsQbData.HasChanges Then
            ' UpdateTxnItems runs before the adapters. The tables are then written in the order
            ' CustomFields, UOM, ItemList, Sites, and AcceptChanges is reached only if all four
            ' succeed; after a failure the changes stay pending, so the Closing handler will ask
            ' again.
            DsQbData.ItemList.UpdateTxnItems()
            Try
                DbConn.Open()
                DACustomFields.Update(DsQbData.CustomFields)
                DAUom.Update(DsQbData.UOM)
                DAItemList.Update(DsQbData.ItemList)
                DASite.Update(DsQbData.Sites)
                DsQbData.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                Try
                    DbConn.Close()
                Catch ex As Exception
                End Try
            End Try
        End If
        ' Marks the properties rows unchanged so that a later close does not prompt for edits
        ' already handled above.
        DsPropertiesData.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Close errors from the port are ignored so the save prompt below still runs.
    ''' </summary>
    Private Sub FrmProperties_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ComPort.Close()
        Catch ex As Exception
        End Try
        If DsPropertiesData.HasChanges OrElse DsQbData.HasChanges OrElse DsAccount.HasChanges Then
            ' AbortRetryIgnore (2) OR OkCancel (1) gives 3, the Yes/No/Cancel buttons, and
            ' Question (32) adds the icon, so Cancel, Yes and No are the possible answers.
            Select Case MsgBox("Save Changes Before Closing?", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel)
                Case MsgBoxResult.Cancel
                    ' Cancel keeps the form open with all edits still pending.
                    e.Cancel = True
                Case MsgBoxResult.Yes
                    BtSave_Click(sender, e)
                Case Else
                    ' No rejects only the DsQbData changes here.
                    DsQbData.RejectChanges()
            End Select
        End If
    End Sub

    Private Sub FrmProperties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Line Items Tab
        Dim tmpLiRow As PropertiesData.LineItemsRow = DsPropertiesData.LineItems.NewLineItemsRow
        ' Line item modes come from the Lid* settings, but Save writes them through
        ' base.SetLIMode.
        tmpLiRow.Serial = My.Settings.LidSerial
        tmpLiRow.LotNumber = My.Settings.LidLot
        tmpLiRow.AutoPrompt = My.Settings.LidAuto
        DsPropertiesData.LineItems.AddLineItemsRow(tmpLiRow)

        'Update Tab
        AddReportOpts()
        AddMemoOpts()
        Dim tmpUpRow As PropertiesData.UpdateTabRow = DsPropertiesData.UpdateTab.NewUpdateTabRow
        tmpUpRow.UpdateOn = My.Settings.UpdateOn
        tmpUpRow.AutoUpdate = My.Settings.AutoUpdate
        tmpUpRow.GreyOnReports = My.Settings.GreyRpt
        tmpUpRow.PrintNonScanable = My.Settings.PrintNS
        tmpUpRow.AutoPackSlip = My.Settings.AutoPack
        tmpUpRow.BackupPackSlip = My.Settings.BackUpPack
        ' ShipDateSrc, UpdateType and MemoSource are held as Short in the table and are copied
        ' back into settings unchanged on Save.
        tmpUpRow.ShipDateSrc = CType(My.Settings.ShipDateSrc, Short)
        tmpUpRow.LIOnToDo = My.Settings.SLOnToDo
        tmpUpRow.PickListLocation = My.Settings.PickListLoc
        tmpUpRow.ToDoOnTaxError = My.Settings.ToDoOnError
        tmpUpRow.UpdateType = CType(My.Settings.UpdateType, Short)
        tmpUpRow.MemoSource = CType(My.Settings.MemoSource, Short)
        tmpUpRow.MemoText = My.Settings.MemoText

        'Shipping tab
        tmpUpRow.SerialPrefix = My.Settings.SerialPrefix
        tmpUpRow.LotPrefix = My.Settings.LotPrefix
        tmpUpRow.NonePrefix = My.Settings.NonePrefix
        tmpUpRow.TxnAccount = My.Settings.TxnAccount
        DsPropertiesData.UpdateTab.AddUpdateTabRow(tmpUpRow)
        ' Runs once the UpdateTab row exists, and runs again after Clear All.
        SetReportingTab()
        'Scanner Tab
        Dim tmpScRow As PropertiesData.ScannerRow = DsPropertiesData.Scanner.NewScannerRow
        tmpScRow.Type = My.Settings.ScSerial
        tmpScRow.ManualEntry = My.Settings.ManualEntry
        tmpScRow.Port = My.Settings.Port
        tmpScRow.BaudRate = My.Settings.Baud
        tmpScRow.DataBit = My.Settings.Databits
        ' Parity and StopBits enums are stored as integers in the table and cast back to the enums
        ' on Save.
        tmpScRow.Parity = CType(My.Settings.Parity, Integer)
        tmpScRow.StopBit = CType(My.Settings.StopBits, Integer)
        tmpScRow.Flow = My.Settings.Flow
        tmpScRow.BreakCRLF = My.Settings.CRLF
        tmpScRow.SendAck = My.Settings.Ack
        DsPropertiesData.Scanner.AddScannerRow(tmpScRow)
        SetScannerTab()

        'Filters Tab
        Dim tmpIFRow As PropertiesData.ItemFilterRow = DsPropertiesData.ItemFilter.NewItemFilterRow
        tmpIFRow.ItemInv = My.Settings.INV
        tmpIFRow.ItemNInv = My.Settings.NINV
        tmpIFRow.ItemSer = My.Settings.SER
        ' Hiding a type checkbox does not drop its setting; the value is still loaded here and
        ' written back on Save.
        ChFilterOther.Visible = Not base.HideOtherType
        tmpIFRow.ItemOther = My.Settings.OTHER
        ChFilterAsm.Visible = Not base.HideAsmType
        tmpIFRow.ItemAsm = My.Settings.ASM
        ChFilterAsset.Visible = Not base.HideAssetType
        tmpIFRow.ItemFAs = My.Settings.FAS
        tmpIFRow.ItemGroup = My.Settings.GROUP
        DsPropertiesData.ItemFilter.AddItemFilterRow(tmpIFRow)
        ' Placeholders in the design-time text ("#DATE#", "##", "#M#") are swapped for terms from
        ' `base`; Load runs once per form, so each replacement happens once.
        ChFilterShipDate.Text = ChFilterShipDate.Text.Replace("#DATE#", base.[Date])
        Label28.Text = Label28.Text.Replace("#DATE#", base.[Date])
        ChFilterShipVia.Text = ChFilterShipVia.Text.Replace("##", base.TxnShort).Replace("#M#", base.ShipMethodName)
        ChFilterTBPrint.Text = base.ToBePrintedPrompt.Replace("##", base.TxnShort)
        LblColorCompleted.Text = LblColorCompleted.Text.Replace("##", base.Completed)
        ' The help string for the label gets the same substitution as its text.
        HelpProvider.SetHelpString(LblColorCompleted, HelpProvider.GetHelpString(LblColorCompleted).Replace("##", base.Completed))
        RBFilterGroup.Text = RBFilterGroup.Text.Replace("##", base.GroupName)
        RBFilterScanSub.Text = RBFilterScanSub.Text.Replace("##", base.GroupName)

        'Colors Tab

        Dim tmpColorRow As PropertiesData.ColorRow = DsPropertiesData.Color.NewColorRow
        tmpColorRow.NonScanBack = My.Settings.NSBack.ToArgb
        tmpColorRow.NonScanFore = My.Settings.NSFore.ToArgb
        tmpColorRow.CompletedBack = My.Settings.CBack.ToArgb
        tmpColorRow.CompletedFore = My.Settings.CFore.ToArgb
        tmpColorRow.OverBack = My.Settings.OBack.ToArgb
        tmpColorRow.OverFore = My.Settings.OFore.ToArgb
        tmpColorRow.NonScanOn = My.Settings.NSOn
        tmpColorRow.ColorsLIOn = My.Settings.ColorSL
        DsPropertiesData.Color.AddColorRow(tmpColorRow)

        'Filters Tab
        Dim tmpFltRow As PropertiesData.FilterRow = DsPropertiesData.Filter.NewFilterRow
        tmpFltRow.BeepOff = My.Settings.BeepOff
        tmpFltRow.ShipVia = My.Settings.ShipVia
        tmpFltRow.TBPrintOn = My.Settings.TBPrint
        tmpFltRow.TBPrintDir = My.Settings.TBPrintDir
        tmpFltRow.ShipDateOn = My.Settings.ShowFilterShipDate
        tmpFltRow.ShipDateDef = My.Settings.DefaultShipDate
        ' Without sites, both site options are forced False and the checkbox is disabled, so a
        ' Save of a changed Filter row writes False to SitesOn and SiteUnk.
        If base.HasSites Then
            ChFilterSites.Enabled = True
            tmpFltRow.SiteOn = My.Settings.SitesOn
            tmpFltRow.SiteUnknown = My.Settings.SiteUnk
        Else
            tmpFltRow.SiteOn = False
            tmpFltRow.SiteUnknown = False
            ChFilterSites.Enabled = False
        End If
        ' The site group box is enabled only when site filtering is on.
        GrFiterSite.Enabled = tmpFltRow.SiteOn
        DsPropertiesData.Filter.AddFilterRow(tmpFltRow)
        ' A Nothing list is tolerated, and blank entries are skipped, as they are on Save.
        If base.SiteFilter IsNot Nothing Then
            For Each site As String In base.SiteFilter
                If Not String.IsNullOrEmpty(site) Then
                    DsPropertiesData.SiteFilter.AddSiteFilterRow(site)
                End If
            Next
        End If
        SetFilterTab()

        'Data Collection Tab
        ChDataUseLastFetch.Text = ChDataUseLastFetch.Text.Replace("##", base.TxnShort)
        LblTxn.Text = LblTxn.Text.Replace("##", base.TxnShort)
        Dim tmpDCRow As PropertiesData.DataCFRow = DsPropertiesData.DataCF.NewDataCFRow
        tmpDCRow.SavePer = My.Settings.SavePeriod
        tmpDCRow.SaveFreq = My.Settings.SaveFreq
        tmpDCRow.TxnFetchPer = My.Settings.TxnPer
        tmpDCRow.UseLastFetch = My.Settings.UseLastFetch
        ' With HasUpc, the second barcode panel is shown and the Barcode column carries Other1
        ' under the renamed label. Otherwise the panel is hidden and the location panel moves up;
        ' for example Top 100 and Height 40 put PanLoc at 120.
        If base.HasUpc Then
            PanOth2.Visible = True
            tmpDCRow.Barcode = My.Settings.Other1
            Label17.Text = "Other 1:"
        Else
            PanOth2.Visible = False
            PanLoc.Top = PanOth2.Top + PanOth2.Height / 2
            tmpDCRow.Barcode = My.Settings.Barcode
        End If
        tmpDCRow.Other2 = My.Settings.Other2
        tmpDCRow.Location = My.Settings.Location
        tmpDCRow.MultiScan = My.Settings.MultiScan
        tmpDCRow.QtyBarcode = My.Settings.QtyBarcode
        tmpDCRow.QtyBegin = My.Settings.QtyPrefix
        tmpDCRow.QtyEnd = My.Settings.QtySuffix
        tmpDCRow.SaveRep = My.Settings.SaveRep
        tmpDCRow.UseBCFont = My.Settings.UseBCodeFont
        tmpDCRow.BCFontStart = My.Settings.BCodeFontStart
        tmpDCRow.BCFontStop = My.Settings.BCodeFontStop
        tmpDCRow.FTPEnabled = My.Settings.FTPEnable
        tmpDCRow.FTPPath = My.Settings.FTPPath
        tmpDCRow.FTPUser = My.Settings.OFtpUser
        tmpDCRow.FTPPass = My.Settings.OFtpPassword
        tmpDCRow.FTPPort = My.Settings.OFtpPort
        tmpDCRow.FTPPassive = My.Settings.OFtpPassive
        tmpDCRow.S3Enabled = My.Settings.S3Enable
        ' A CopyNumber above -1 takes the place of the stored setting and locks the control; for
        ' example 3 gives S3UserCopy 3, while -1 uses My.Settings.S3CopyN and leaves the control
        ' editable.
        Dim nNum As Integer = CopyNumber
        If nNum > -1 Then
            NudCopyNumber.Enabled = False
        Else
            nNum = My.Settings.S3CopyN
            NudCopyNumber.Enabled = True
        End If
        tmpDCRow.S3UserCopy = nNum
        tmpDCRow.S3Pass = My.Settings.S3Password
        tmpDCRow.S3Cred = My.Settings.S3Creds
        tmpDCRow.S3Refresh = My.Settings.S3Refresh
        tmpDCRow.S3Interval = My.Settings.S3Interval
        DsPropertiesData.DataCF.AddDataCFRow(tmpDCRow)
        ' The FTP panel starts collapsed.
        PanFtp.Height = 0
        SetDataTab()
        ' Fill errors are ignored, which leaves the Users table as it was, and the connection
        ' close is attempted whether or not the fill succeeded.
        Try
            DbConn.Open()
            DAUsers.Fill(DsPropertiesData)
        Catch ex As Exception
        End Try
        Try
            DbConn.Close()
        Catch ex As Exception
        End Try

        Dim tmpUsRow As PropertiesData.UserSetRow = DsPropertiesData.UserSet.NewUserSetRow
        ' Login is stored as 1 only when `base` has users and LoginOn is set, and as 0 in every
        ' other case.
        tmpUsRow.Login = If(base.HasUsers AndAlso My.Settings.LoginOn, 1, 0)
        tmpUsRow.Password = My.Settings.PasswordOn
        tmpUsRow.DspCnt = CType(My.Settings.UserDspCnt, Byte)
        DsPropertiesData.UserSet.AddUserSetRow(tmpUsRow)
        ' All rows added above are marked unchanged, so HasChanges reflects only user edits;
        ' without this, closing would always prompt and Save would rewrite every group.
        DsPropertiesData.AcceptChanges()
    End Sub

    Private Sub DASite_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        ' Runs for a site row written by an adapter update and lets the row refresh site names
        ' elsewhere in the dataset.
        CType(e.Row, QBData.SitesRow).UpdateDataSetSiteNames()
    End Sub
#End Region

End Class
