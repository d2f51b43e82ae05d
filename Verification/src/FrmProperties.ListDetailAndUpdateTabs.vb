' Backs the properties dialog's column pickers and its item, grid, update and scanner tabs,
' copying each control change into the single settings rows DsPropertiesData.UpdateTab(0) and
' Scanner(0). The two column pickers work the same way: each pairs a shown list box with an
' available list box over the views DVLS/DVLA or DVDS/DVDA. Moving a column between them flips the
' row's Shown flag, and reordering swaps the Order values of neighbouring rows. AddReportOpts and
' AddMemoOpts must fill the combos before SetReportingTab, which looks up saved values among those
' items. The scanner handlers skip their writes while the loading flag is set, and SetScannerTab
' sets that flag.
Option Explicit On

Imports System.Data.Common
Imports System.Drawing.Design
Imports System.IO.Ports
Imports Verification.PropertiesData.QBDataTable
Imports Verification.AccountingSystemFactory
Imports Verification.PropertiesData
Imports Verification.PropertiesData.AccessTable
Imports Verification.PropertiesData.SettingsRow

Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

#Region "Private Utils"
#Region "List Management"
    ''' <summary>
    ''' Hides the selected column by clearing its row's Shown flag; the row itself stays in the
    ''' data. The list box index is used directly as the view index, so the list and DVLS must hold
    ''' rows in the same order. With no selection the index is -1, and the exception it raises is
    ''' swallowed.
    ''' </summary>
    Private Sub BtListRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtListRemove.Click
        Try
            DirectCast(DVLS.Item(LBListShown.SelectedIndex).Row, ListGridRow).Shown = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Remove needs a real selection (0 to Count-1). Up is also off at the top and Down at the
    ''' bottom, so with one item, or none, both are off.
    ''' </summary>
    Private Sub LBListShown_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBListShown.SelectedIndexChanged
        BtListRemove.Enabled = LBListShown.SelectedIndex >= 0 AndAlso _
            LBListShown.SelectedIndex < LBListShown.Items.Count

        BtListUp.Enabled = BtListRemove.Enabled AndAlso _
            LBListShown.SelectedIndex <> 0

        BtListDown.Enabled = BtListRemove.Enabled AndAlso _
            LBListShown.SelectedIndex <> LBListShown.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Double-click reuses the Remove button, but only while Remove is enabled, so a double-click
    ''' with nothing selected does nothing.
    ''' </summary>
    Private Sub LBListShown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBListShown.DoubleClick
        If BtListRemove.Enabled Then BtListRemove_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Moves the selected column up one place by swapping the Order values of it and the row above.
    ''' Example: index 3 with Order 7 and index 2 with Order 5 end with 5 and 7, and the selection
    ''' moves to index 2.
    ''' </summary>
    Private Sub BtListUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtListUp.Click
        Dim tmprowa, tmprowb As ListGridRow
        Dim tmp As Integer
        Dim oldIndex As Integer

        Try
            oldIndex = LBListShown.SelectedIndex

            ' At index 0 this asks for row -1 and throws; the Catch ignores it, and the button is
            ' disabled there anyway.
            tmprowa = DirectCast(DVLS.Item(oldIndex - 1).Row, ListGridRow)
            tmprowb = DirectCast(DVLS.Item(oldIndex).Row, ListGridRow)
            tmp = tmprowa.Order
            tmprowa.Order = tmprowb.Order
            tmprowb.Order = tmp

            ' Moves the highlight to the position the row was swapped into, so repeated clicks
            ' keep moving the same column.
            LBListShown.SelectedIndex = oldIndex - 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of the Up handler: swaps Order with the row below and moves the selection down. On
    ''' the last row the +1 lookup throws and is swallowed.
    ''' </summary>
    Private Sub BtListDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtListDown.Click
        Dim tmprowa, tmprowb As ListGridRow
        Dim tmp As Integer
        Dim oldIndex As Integer
        Try
            oldIndex = LBListShown.SelectedIndex
            tmprowa = DirectCast(DVLS.Item(LBListShown.SelectedIndex + 1).Row, ListGridRow)
            tmprowb = DirectCast(DVLS.Item(LBListShown.SelectedIndex).Row, ListGridRow)
            tmp = tmprowa.Order
            tmprowa.Order = tmprowb.Order
            tmprowb.Order = tmp
            LBListShown.SelectedIndex = oldIndex + 1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes the selected available column visible by setting Shown; the index comes from the
    ''' available list box and is applied to DVLA.
    ''' </summary>
    Private Sub BtListAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtListAdd.Click
        Try
            DirectCast(DVLA.Item(LBListAvailible.SelectedIndex).Row, ListGridRow).Shown = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Add is enabled only when an available entry is actually selected.
    ''' </summary>
    Private Sub LBListAvailible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBListAvailible.SelectedIndexChanged
        BtListAdd.Enabled = LBListAvailible.SelectedIndex >= 0 AndAlso _
            LBListAvailible.SelectedIndex < LBListAvailible.Items.Count
    End Sub

    Private Sub LBListAvailible_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBListAvailible.DoubleClick
        If BtListAdd.Enabled Then BtListAdd_Click(sender, e)
    End Sub
#End Region

#Region "Detail Management"
    ''' <summary>
    ''' Same as the list-column Remove, but for the detail columns held in DVDS.
    ''' </summary>
    Private Sub BtDetailRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDetailRemove.Click
        Try
            DirectCast(DVDS.Item(LBDetailShown.SelectedIndex).Row, DetailGridRow).Shown = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same enable rules as the list picker: Remove needs a selection, Up is off at index 0, Down
    ''' is off at the last index.
    ''' </summary>
    Private Sub LBDetailShown_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBDetailShown.SelectedIndexChanged
        BtDetailRemove.Enabled = LBDetailShown.SelectedIndex >= 0 AndAlso _
            LBDetailShown.SelectedIndex < LBDetailShown.Items.Count

        BtDetailUp.Enabled = BtDetailRemove.Enabled AndAlso _
            LBDetailShown.SelectedIndex <> 0

        BtDetailDown.Enabled = BtDetailRemove.Enabled AndAlso _
            LBDetailShown.SelectedIndex <> LBDetailShown.Items.Count - 1
    End Sub

    Private Sub LBDetailShown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBDetailShown.DoubleClick
        If BtDetailRemove.Enabled Then BtDetailRemove_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Swaps Order with the previous detail row, then follows the row upward; index 0 throws and is
    ''' ignored.
    ''' </summary>
    Private Sub BtDetailUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDetailUp.Click
        Dim tmprowa, tmprowb As DetailGridRow
        Dim tmp As Integer
        Dim oldIndex As Integer
        Try
            oldIndex = LBDetailShown.SelectedIndex
            tmprowa = DirectCast(DVDS.Item(oldIndex - 1).Row, DetailGridRow)
            tmprowb = DirectCast(DVDS.Item(oldIndex).Row, DetailGridRow)
            tmp = tmprowa.Order
            tmprowa.Order = tmprowb.Order
            tmprowb.Order = tmp
            LBDetailShown.SelectedIndex = oldIndex - 1
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Swaps Order with the next detail row and moves the selection down one; the last row throws
    ''' and is ignored.
    ''' </summary>
    Private Sub BtDetailDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDetailDown.Click
        Dim tmprowa, tmprowb As DetailGridRow
        Dim tmp As Integer
        Dim oldIndex As Integer
        Try
            oldIndex = LBDetailShown.SelectedIndex
            tmprowa = DirectCast(DVDS.Item(LBDetailShown.SelectedIndex + 1).Row, DetailGridRow)
            tmprowb = DirectCast(DVDS.Item(LBDetailShown.SelectedIndex).Row, DetailGridRow)
            tmp = tmprowa.Order
            tmprowa.Order = tmprowb.Order
            tmprowb.Order = tmp
            LBDetailShown.SelectedIndex = oldIndex + 1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected available detail column by setting its Shown flag in DVDA.
    ''' </summary>
    Private Sub BtDetailAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDetailAdd.Click
        Try
            DirectCast(DVDA.Item(LBDetailAvailible.SelectedIndex).Row, DetailGridRow).Shown = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LBDetailAvailible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBDetailAvailible.SelectedIndexChanged
        BtDetailAdd.Enabled = LBDetailAvailible.SelectedIndex >= 0 AndAlso _
            LBDetailAvailible.SelectedIndex < LBDetailAvailible.Items.Count
    End Sub

    Private Sub LBDetailAvailible_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBDetailAvailible.DoubleClick
        If BtDetailAdd.Enabled Then BtDetailAdd_Click(sender, e)
    End Sub
#End Region
#End Region

#Region "Tab1 stuff (Base.tabPage1)"
    ''' <summary>
    ''' The auto option and Clear All apply to either tracking kind, so they are enabled when serial
    ''' or lot is checked. The serial button and serial grid column follow only the serial box.
    ''' </summary>
    Private Sub ChLISerial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChLISerial.CheckedChanged
        ChLIAuto.Enabled = ChLISerial.Checked OrElse ChLILot.Checked

        BtLIClearAll.Enabled = ChLIAuto.Enabled


        BtLISetSer.Enabled = ChLISerial.Checked

        DGCLISerial.Visible = ChLISerial.Checked

    End Sub

    ''' <summary>
    ''' Counterpart of the serial handler; the shared enable expression must stay identical in both
    ''' handlers.
    ''' </summary>
    Private Sub ChLILot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChLILot.CheckedChanged

        ChLIAuto.Enabled = ChLISerial.Checked OrElse ChLILot.Checked

        BtLIClearAll.Enabled = ChLIAuto.Enabled

        BtLISetLot.Enabled = ChLILot.Checked

        DGCLILot.Visible = ChLILot.Checked

    End Sub

    ''' <summary>
    ''' The item list applies the serial setting itself; this button only triggers it.
    ''' </summary>
    Private Sub BtLISetSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLISetSer.Click

        DsQbData.ItemList.SetSerial()

    End Sub

    Private Sub BtLISetLot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLISetLot.Click

        DsQbData.ItemList.SetLot()

    End Sub

    ''' <summary>
    ''' Reloading items reuses the data tab's refresh handler rather than repeating its logic.
    ''' </summary>
    Private Sub BtLIReloadItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLIReloadItems.Click
        BtDataItemRefresh_Click(sender, e)
    End Sub

    Private Sub BtLIClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLIClearAll.Click

        DsQbData.ItemList.ClearSerialLot()

    End Sub

#End Region

#Region "Tab2 stuff (Base.tabPage2)"
    ''' <summary>
    ''' Commits a cell change as soon as it becomes dirty, and ends the row edit, so the underlying
    ''' DataRow gets the new value without the user leaving the cell.
    ''' </summary>
    Private Sub DGItems_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGItems.CurrentCellDirtyStateChanged
        If DGItems.IsCurrentCellDirty Then
            DGItems.CommitEdit(DataGridViewDataErrorContexts.Commit)
            DirectCast(DGItems.CurrentRow.DataBoundItem, System.Data.DataRowView).EndEdit()
        End If
    End Sub
#End Region

#Region "Tab3 stuff (Base.tabPage3)"
    ''' <summary>
    ''' Builds the update-type choices and the account controls for new transactions from the
    ''' accounting back end's abilities and the file's XML version.
    ''' </summary>
    Private Sub AddReportOpts()
        Dim major, minor As Byte

        ' If there is no file-info row, the exception is ignored and major and minor stay 0 for
        ' the version checks below.
        Try
            With DsQbData.QBFileInfo(0)
                major = .XmlMajor
                minor = .XmlMinor
            End With
        Catch ex As Exception

        End Try

        ' Printing is always added first, so index 0 is the fallback that SetReportingTab uses.
        CmbUpdateType.Items.Add(New ReportOpts("Printing Them", UpdateType.Print))

        If base.CanToDo Then
            ' m_canshow is assigned only in this branch and later decides whether the invoice-tax
            ' box is shown.
            m_canshow = base.IsCreateNewTxn(major, minor)
            CmbUpdateType.Items.Add(New ReportOpts("Sending a ToDo Item to " + base.AccountingSystem, UpdateType.ToDo))
        End If

        If base.IsCreateNewTxn(major, minor) Then
            ' The group captions hold a "##" placeholder that is replaced with the transaction
            ' name.
            GrNewTxnAcc.Text = GrNewTxnAcc.Text.Replace("##", base.NewTxnName)
            GrNewTxnAccs.Text = GrNewTxnAccs.Text.Replace("##", base.NewTxnName)
            CmbUpdateType.Items.Add(New ReportOpts("Creating " + base.NewTxnName + "s In " + base.AccountingSystem, UpdateType.[New]))

            If base.TxnNeedsAccount Then
                ' Account lists are read only for XML major versions above 2. That needs the
                ' company file open, and the Finally closes it even when Open fails or throws.
                If DsQbData.QBFileInfo(0).XmlMajor > 2 Then
                    Try
                        If base.Open(DsQbData.QBFileInfo(0).QBFilePath, My.Settings.LastCompanyID, False) Then
                            If base.UsesMultiCurrency Then
                                ' For multi-currency files the account table is filled in three
                                ' steps: saved per-currency choices, then the live account list,
                                ' then the currency list.
                                If My.Settings.TxnAccounts Is Nothing Then My.Settings.TxnAccounts = New Specialized.StringDictionary
                                DsAccount.Fill(My.Settings.TxnAccounts)
                                DsAccount.Fill(base.GetAccountList(DsQbData))
                                DsAccount.UpdateCurrencies(base.GetCurrencyList(DsQbData))

                                GrNewTxnAccs.Enabled = True
                                GrNewTxnAccs.Visible = True
                                GrNewTxnAcc.Enabled = False
                                GrNewTxnAcc.Visible = False
                            Else
                                ' A single-currency file needs just one account, so the plain
                                ' combo is filled and its group replaces the multi-currency grid
                                ' group.
                                CmbNewTxnAcc.Items.AddRange(base.GetAccountList(DsQbData).ToArray)
                                GrNewTxnAcc.Enabled = True
                                GrNewTxnAcc.Visible = True
                                GrNewTxnAccs.Enabled = False
                                GrNewTxnAccs.Visible = False
                            End If
                        Else
                            ' When the file cannot be opened, the multi-currency group is shown
                            ' but disabled, so no account can be chosen.
                            GrNewTxnAccs.Visible = True
                            GrNewTxnAcc.Visible = False
                            GrNewTxnAcc.Enabled = False
                            GrNewTxnAccs.Enabled = False
                        End If

                    Catch ex As Exception

                    Finally
                        base.Close()
                    End Try
                Else
                    GrNewTxnAccs.Visible = True
                    GrNewTxnAcc.Visible = False
                    GrNewTxnAcc.Enabled = False
                End If
            Else
                GrNewTxnAccs.Visible = False
                GrNewTxnAcc.Visible = False
                GrNewTxnAcc.Enabled = False
            End If
        Else
            GrNewTxnAccs.Visible = False
            GrNewTxnAcc.Visible = False
            GrNewTxnAcc.Enabled = False
        End If

        ' If CanToDo is false, m_canshow keeps whatever value it already had.
        ChReportInvoiceTax.Visible = m_canshow

    End Sub

    ''' <summary>
    ''' Memo choice values 0 to 3 are what is stored in MemoSource. TxtMemo is enabled by index 1,
    ''' so "Specified Text" must stay second.
    ''' </summary>
    Private Sub AddMemoOpts()
        CmbMemoSource.Items.Add(New MemoOpts("Default", CByte(0)))
        CmbMemoSource.Items.Add(New MemoOpts("Specified Text", CByte(1)))
        CmbMemoSource.Items.Add(New MemoOpts("From " + base.TxnLong + " Memo", CByte(2)))
        CmbMemoSource.Items.Add(New MemoOpts("From " + base.TxnLong + " Number", CByte(3)))
    End Sub

    ''' <summary>
    ''' Moves saved UpdateTab(0) values into the reporting controls. Each assignment raises a change
    ''' handler, and those handlers write back only when a value differs, so restoring leaves
    ''' matching values untouched.
    ''' </summary>
    Private Sub SetReportingTab()
        Dim tmpstr As String
        Dim tmplong As Integer
        Dim idx As Integer
        Dim memoSrc As Short

        'Set The check box
        ChPrintAutoPackList.Visible = base.HasPackingSlip
        ChUpdateBackupPackSlip.Visible = base.HasPackingSlip

        CmbShipDateSrc.Visible = base.HasPackingSlip
        ' The ship-date source is stored as the combo index itself, so the combo's item order
        ' defines the stored numbers.
        CmbShipDateSrc.SelectedIndex = DsPropertiesData.UpdateTab(0).ShipDateSrc

        'Set the transaction account
        tmpstr = DsPropertiesData.UpdateTab(0).TxnAccount.ToUpper
        ' The account is matched case-insensitively by comparing upper-cased names; for example, a
        ' saved "checking" selects the account "Checking". With no match, the selection is left as
        ' it is.
        If Not String.IsNullOrEmpty(tmpstr) Then
            'look for the value in the list
            For idx = 0 To CmbNewTxnAcc.Items.Count - 1
                If TypeOf CmbNewTxnAcc.Items(idx) Is AccountBaseClass.Account AndAlso _
                       DirectCast(CmbNewTxnAcc.Items(idx), AccountBaseClass.Account).Name.ToUpper = tmpstr Then
                    CmbNewTxnAcc.SelectedIndex = idx
                    Exit For
                End If
            Next idx
        End If

        'Set the memo
        tmplong = 0
        ' If the saved memo source matches no item, tmplong stays 0 and "Default" is selected.
        Try
            memoSrc = DsPropertiesData.UpdateTab(0).MemoSource
            For idx = 0 To CmbMemoSource.Items.Count - 1
                If TypeOf CmbMemoSource.Items(idx) Is MemoOpts AndAlso _
                    DirectCast(CmbMemoSource.Items(idx), MemoOpts).Value = memoSrc Then
                    tmplong = idx
                    Exit For
                End If
            Next idx
        Catch ex As Exception

        End Try

        Try
            CmbMemoSource.SelectedIndex = tmplong
        Catch ex As Exception

        End Try

        TxtMemo.Text = DsPropertiesData.UpdateTab(0).MemoText


        'Set the update type
        Try
            tmplong = DsPropertiesData.UpdateTab(0).UpdateType
            For idx = 0 To CmbUpdateType.Items.Count - 1
                If TypeOf CmbUpdateType.Items(idx) Is ReportOpts AndAlso _
                       DirectCast(CmbUpdateType.Items(idx), ReportOpts).Value = tmplong Then
                    CmbUpdateType.SelectedIndex = idx
                    ' A match leaves the whole method here, skipping the index-0 fallback below.
                    Exit Sub
                End If
            Next idx
        Catch ex As Exception

        End Try

        Try
            CmbUpdateType.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the two radio buttons opposite: whenever both show the same state, the other one is
    ''' flipped. Example: if Auto Send becomes checked while Batch is checked, Batch is cleared. The
    ''' equality guard stops the pair from re-triggering each other endlessly.
    ''' </summary>
    Private Sub RBUpdateAutoSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBUpdateAutoSend.CheckedChanged
        If RBUpdateBatch.Checked = RBUpdateAutoSend.Checked Then RBUpdateBatch.Checked = Not RBUpdateAutoSend.Checked
    End Sub

    Private Sub RBUpdateBatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBUpdateBatch.CheckedChanged
        If RBUpdateBatch.Checked = RBUpdateAutoSend.Checked Then RBUpdateAutoSend.Checked = Not RBUpdateBatch.Checked
    End Sub

    ''' <summary>
    ''' Saves the chosen update type, then decides whether a memo source may be picked.
    ''' </summary>
    Private Sub CmbUpdateType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUpdateType.SelectedIndexChanged
        Dim tmplong As Short


        Try
            If CmbUpdateType.SelectedItem IsNot Nothing AndAlso _
                TypeOf CmbUpdateType.SelectedItem Is ReportOpts Then
                tmplong = DirectCast(CmbUpdateType.SelectedItem, ReportOpts).Value
                If DsPropertiesData.UpdateTab(0).UpdateType <> tmplong Then DsPropertiesData.UpdateTab(0).UpdateType = tmplong
            End If

        Catch ex As Exception

        End Try

        ' A memo source only applies when updates are on and the type is New. The same expression
        ' appears in ChUpdateOn_CheckedChanged, so change both together.
        CmbMemoSource.Enabled = ChUpdateOn.Checked AndAlso CmbUpdateType.SelectedItem IsNot Nothing AndAlso _
            TypeOf CmbUpdateType.SelectedItem Is ReportOpts AndAlso _
            DirectCast(CmbUpdateType.SelectedItem, ReportOpts).Value = UpdateType.[New]

    End Sub

    ''' <summary>
    ''' Stores the chosen account's name, which SetReportingTab later matches case-insensitively.
    ''' </summary>
    Private Sub CmbNewTxnAcc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNewTxnAcc.SelectedIndexChanged
        Dim tmpstr As String

        Try
            If CmbNewTxnAcc.SelectedItem IsNot Nothing AndAlso _
                TypeOf CmbNewTxnAcc.SelectedItem Is AccountBaseClass.Account Then
                tmpstr = DirectCast(CmbNewTxnAcc.SelectedItem, AccountBaseClass.Account).Name
                If DsPropertiesData.UpdateTab(0).TxnAccount <> tmpstr Then DsPropertiesData.UpdateTab(0).TxnAccount = tmpstr
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChUpdateOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChUpdateOn.CheckedChanged
        GroupBox4.Enabled = ChUpdateOn.Checked
        LblMemo.Enabled = ChUpdateOn.Checked
        CmbMemoSource.Enabled = ChUpdateOn.Checked AndAlso CmbUpdateType.SelectedItem IsNot Nothing AndAlso _
            TypeOf CmbUpdateType.SelectedItem Is ReportOpts AndAlso _
            DirectCast(CmbUpdateType.SelectedItem, ReportOpts).Value = UpdateType.[New]
    End Sub

    ''' <summary>
    ''' This handler also runs on EnabledChanged, so TxtMemo is disabled whenever the combo is
    ''' disabled, not just when the choice changes.
    ''' </summary>
    Private Sub CmbMemoSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMemoSource.EnabledChanged, CmbMemoSource.SelectedIndexChanged
        Dim tmplong As Short

        Try
            If CmbMemoSource.SelectedItem IsNot Nothing AndAlso _
                TypeOf CmbMemoSource.SelectedItem Is MemoOpts Then
                tmplong = DirectCast(CmbMemoSource.SelectedItem, MemoOpts).Value
                If DsPropertiesData.UpdateTab(0).MemoSource <> tmplong Then DsPropertiesData.UpdateTab(0).MemoSource = tmplong
            End If

        Catch ex As Exception

        End Try
        ' Free memo text is editable only for index 1, "Specified Text".
        TxtMemo.Enabled = CmbMemoSource.Enabled AndAlso CmbMemoSource.SelectedIndex = 1
    End Sub

    Private Sub TxtMemo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMemo.TextChanged
        Try
            ' Writes only when the text really changed, so repeated events do not rewrite the same
            ' value.
            If DsPropertiesData.UpdateTab(0).MemoText <> TxtMemo.Text Then DsPropertiesData.UpdateTab(0).MemoText = TxtMemo.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChUpdateLIToDo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChUpdateLIToDo.CheckedChanged
        GrPrefixes.Enabled = ChUpdateLIToDo.Checked
    End Sub

    Private Sub CmbShipDateSrc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbShipDateSrc.SelectedIndexChanged

        Try
            ' Stores the combo index as a Short; with no selection nothing is written.
            If CmbShipDateSrc.SelectedItem IsNot Nothing Then DsPropertiesData.UpdateTab(0).ShipDateSrc = CShort(CmbShipDateSrc.SelectedIndex)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' While the account cell is edited, its drop-down is narrowed to accounts in that row's
    ''' currency.
    ''' </summary>
    Private Sub DGRepCurAccounts_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGRepCurAccounts.CellBeginEdit
        If DGRepCurAccounts.Columns(e.ColumnIndex) Is DGCAccAccount Then
            'This is the account column
            Try
                ' Single quotes are doubled for the filter expression; for example, currency A'B
                ' gives Currency = 'A''B'. An empty currency cell makes ToString throw, and the
                ' Catch falls back to the full list.
                BSAccListFiltered.Filter = String.Format("Currency = '{0}'", DGRepCurAccounts.Rows(e.RowIndex).Cells(DGCAccCurrency.Index).Value.ToString.Replace("'", "''"))

                DirectCast(DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = BSAccListFiltered
            Catch ex As Exception
                BSAccListFiltered.Filter = String.Empty

                DirectCast(DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = BSAccList
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Restores the unfiltered source once editing ends, so other rows' cells show all accounts
    ''' again.
    ''' </summary>
    Private Sub DGRepCurAccounts_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGRepCurAccounts.CellEndEdit
        If DGRepCurAccounts.Columns(e.ColumnIndex) Is DGCAccAccount Then
            'This is the account column
            Try
                BSAccListFiltered.RemoveFilter()

                DirectCast(DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = BSAccList
            Catch ex As Exception
                BSAccList.Filter = String.Empty

                DirectCast(DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = BSAccList
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Raised when a cell value is not in the combo's current source. If the stored account belongs
    ''' to another currency than the row, the cell is cleared instead of keeping a mismatched
    ''' account. An account missing from AccList throws here, and the exception is ignored.
    ''' </summary>
    Private Sub DGRepCurAccounts_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGRepCurAccounts.DataError
        Try
            If e.ColumnIndex = DGCAccAccount.Index AndAlso _
                CObj(DsAccount.AccList.FindByAccount(CStr(DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)).Currency) <> DGRepCurAccounts.Rows(e.RowIndex).Cells(DGCAccCurrency.Index).Value Then
                'in this case we should set it to empty
                DGRepCurAccounts.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = String.Empty
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Tab4 stuff (Base.tabScanner)"
    ''' <summary>
    ''' Fills the port, parity and stop-bit combos, sets loading so the change handlers skip their
    ''' writes, and selects the saved values.
    ''' </summary>
    Private Sub SetScannerTab()
        loading = True
        CmbScannerPort.Items.AddRange(SerialPort.GetPortNames)
        CmbScannerParity.Items.AddRange([Enum].GetNames(GetType(Parity)))
        CmbScannerStopBits.Items.AddRange([Enum].GetNames(GetType(StopBits)))

        ' Type True means a serial scanner; False selects keyboard mode.
        If DsPropertiesData.Scanner(0).Type Then
            RbScannerSerial.Checked = True
        Else
            RbScannerKey.Checked = True
        End If

        ' The combos hold enum names, so each saved number is turned into its name and then found
        ' as an exact item.
        CmbScannerParity.SelectedIndex = CmbScannerParity.FindStringExact([Enum].GetName(GetType(Parity), DsPropertiesData.Scanner(0).Parity))
        CmbScannerStopBits.SelectedIndex = CmbScannerStopBits.FindStringExact([Enum].GetName(GetType(StopBits), DsPropertiesData.Scanner(0).StopBit))

    End Sub

    ''' <summary>
    ''' The serial settings group follows the radio state even while loading; only the write to
    ''' Scanner(0) is skipped.
    ''' </summary>
    Private Sub RbScanner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbScannerSerial.CheckedChanged, RbScannerKey.CheckedChanged

        GrScannerSerialSettings.Enabled = RbScannerSerial.Checked

        If loading Then Exit Sub

        Try
            If DsPropertiesData.Scanner(0).Type <> RbScannerSerial.Checked Then DsPropertiesData.Scanner(0).Type = RbScannerSerial.Checked
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CmbScannerParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbScannerParity.SelectedIndexChanged
        Dim tmplong As Integer

        If loading Then Exit Sub

        If CmbScannerParity.SelectedIndex >= 0 Then
            Try
                ' GetItemText is given the index itself, so the text is the index digits, and
                ' Enum.Parse accepts numeric strings. GetNames lists members in value order, so
                ' the index equals the value; for example, index 2 is Even, value 2.
                tmplong = CInt([Enum].Parse(GetType(Parity), CmbScannerParity.GetItemText(CmbScannerParity.SelectedIndex)))
                If DsPropertiesData.Scanner(0).Parity <> tmplong Then DsPropertiesData.Scanner(0).Parity = tmplong

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub CmbScannerStopBits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbScannerStopBits.SelectedIndexChanged
        Dim tmplong As Integer

        If loading Then Exit Sub

        If CmbScannerStopBits.SelectedIndex >= 0 Then
            Try
                ' Same index-to-value parse as parity; StopBits names also come in value order, so
                ' index 1 is One, value 1.
                tmplong = CInt([Enum].Parse(GetType(StopBits), CmbScannerStopBits.GetItemText(CmbScannerStopBits.SelectedIndex)))
                If DsPropertiesData.Scanner(0).StopBit <> tmplong Then DsPropertiesData.Scanner(0).StopBit = tmplong
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Leaving the test box while a test is running ends it: a serial port is closed, the button
    ''' goes back to "Test", and counter is reset to 1.
    ''' </summary>
    Private Sub TxtScanText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtScanText.Leave
        If BtScanTest.Text = "Stop" Then
            If RbScannerSerial.Checked Then ComPort.Close()
            BtScanTest.Text = "Test"
            counter = 1
        End If
    End Sub
#End Region

End Class
