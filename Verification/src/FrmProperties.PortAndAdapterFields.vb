' Declares the form's event-capable fields: an account object, a serial port, two OLE DB data
' adapters with their separate commands, a combo box and a check box.
Imports System.Data.OleDb

Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

    Private WithEvents base As AccountBaseClass
    ''' <summary>
    ''' As a WithEvents field, assigning a new port object moves any Handles-bound handlers from the
    ''' old instance to the new one.
    ''' </summary>
    Private WithEvents ComPort As System.IO.Ports.SerialPort

    Private WithEvents DAUom As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Private WithEvents CmbShipDateSrc As System.Windows.Forms.ComboBox
    Private WithEvents DAItemList As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Private WithEvents ChFilterShipDate As System.Windows.Forms.CheckBox

End Class
