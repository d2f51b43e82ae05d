' Declares the private fields of the partial form FrmTransfers: OLE DB data adapters and commands,
' a data view, two timers and two buttons. Option Strict Off allows late binding and implicit
' narrowing conversions in this part of the class.
Option Strict Off
Option Explicit On

Partial Friend Class FrmTransfers
	Inherits System.Windows.Forms.Form
	
	
	
	''' <summary>
	''' Every field here is declared WithEvents, so the form's methods can handle its events through
	''' Handles clauses, and those handlers follow whatever object the field currently holds. None
	''' is initialized here, so each stays Nothing until it is assigned.
	''' </summary>
	Private WithEvents DACheckedOut As System.Data.OleDb.OleDbDataAdapter




    Private WithEvents DVHH As System.Data.DataView

	Private WithEvents DACheckedOutLines As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, and only while it is enabled.
    ''' </summary>
    Private WithEvents DisplayTimer As System.Windows.Forms.Timer
    Private WithEvents ActionTimer As System.Windows.Forms.Timer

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
    Private WithEvents BtClose As System.Windows.Forms.Button
    Private WithEvents Connect As System.Windows.Forms.Button
    Private WithEvents DALIDetail As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents DAUpdates As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
End Class
