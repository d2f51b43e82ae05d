' Declares the controls and data-access components of the FrmRemote form as private WithEvents
' fields, so methods of this partial class can handle their events with Handles clauses. The data
' side has four OleDb data adapters with their commands, one connection, a DeviceData dataset and
' two data views. The visible side has labels, a progress bar, two list views, and Export, Import
' and close buttons. No field is assigned here, so each stays Nothing until set.
Imports IxrorelSerialPortLib
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports LitS3Desktop
Imports System.Convert
Imports IxrorelRegisterLib
Imports SmartScanApplicationUpdater.UpdaterOp


Partial Public Class FrmRemote
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Private WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets adapter events such as RowUpdating and RowUpdated be bound with Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents DAItemList As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents DAUpdateLI As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This is the only connection field the form declares, beside four adapters.
    ''' </summary>
    Private WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Private WithEvents DADeviceList As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents DACheckedOut As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' A DataView sorts and filters a table's rows without copying them.
    ''' </summary>
    Private WithEvents DVTxns As System.Data.DataView
    Private WithEvents DsDeviceData As DeviceData
    Private WithEvents DVHH As System.Data.DataView
    Private WithEvents PBar As System.Windows.Forms.ProgressBar
    Private WithEvents LVTxnsOut As System.Windows.Forms.ListView
    Private WithEvents LVTxns As System.Windows.Forms.ListView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Export As System.Windows.Forms.Button
    Private WithEvents Import As System.Windows.Forms.Button
    Private WithEvents BtClose As System.Windows.Forms.Button

#End Region

End Class
