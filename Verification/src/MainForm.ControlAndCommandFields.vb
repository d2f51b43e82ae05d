' Holds part of the main form's field declarations: menu items, radio buttons, check boxes,
' labels, panels, buttons and OleDb commands, all private and declared WithEvents. Because the
' class is Partial, these fields merge with the rest of MainForm into one type, and the Imports
' let its code call members of the listed modules without qualifying them. With WithEvents, any
' method that has a matching Handles clause is detached from the old object and attached to the
' new one whenever a field is reassigned, so handlers follow the current control.
Imports Verification.clsGlobalVariables
Imports Verification.clsCartonBatch
Imports Verification.clsItem
Imports Verification.clsLabelCarton
Imports Verification.clsLabelPallet
Imports Verification.clsLIST
Imports Verification.clsParameter
Imports Verification.clsScanImage
Imports Verification.clsUtilities
Imports Verification.clsVersion
Imports System.Data.OleDb
Imports Verification.clsULAG

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring menu items WithEvents lets their Click events be wired through Handles clauses
    ''' instead of explicit AddHandler calls.
    ''' </summary>
    Private WithEvents MuSendEmail As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MuProperties As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents RBDetailRemove As System.Windows.Forms.RadioButton
    Private WithEvents RbDetailAdd As System.Windows.Forms.RadioButton

    Private WithEvents MuViewItemList As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents MuLogOff As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents PanScanCode As System.Windows.Forms.Panel

    ''' <summary>
    ''' While a WithEvents field holds Nothing it raises no events, so handlers bound to it through
    ''' Handles stay idle until a control is assigned.
    ''' </summary>
    Private WithEvents ChDetailShowOnlyCleared As System.Windows.Forms.CheckBox
    Private WithEvents LblLIItemName As System.Windows.Forms.Label
    Private WithEvents LblLIScanValue As System.Windows.Forms.Label
    Private WithEvents PanDetailQty As System.Windows.Forms.Panel
    Private WithEvents ChLIShowOnlyCleared As System.Windows.Forms.CheckBox
    Private WithEvents MuReportHeader As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MuPrint As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents MuPrev As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents BtReportSend As System.Windows.Forms.Button
    Private WithEvents BtReportUnselectAll As System.Windows.Forms.Button
    Private WithEvents BtReportDelete As System.Windows.Forms.Button
    Private WithEvents BtReportUnselect As System.Windows.Forms.Button
    Private WithEvents BtReportSelect As System.Windows.Forms.Button
    Private WithEvents BtReportSelectAll As System.Windows.Forms.Button
    Private WithEvents ChReportSelectCurrent As System.Windows.Forms.CheckBox
    Private WithEvents MuTransfers As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OleDbCommand derives from Component, so WithEvents on these commands gives handlers access
    ''' to the Disposed event they inherit.
    ''' </summary>
    Private WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents MuRemoteScanTerminal As System.Windows.Forms.ToolStripMenuItem

End Class
