' Declares the form's WithEvents fields: a QBData object, DataViews, OleDb adapters and commands,
' a timer, a tab control, and the labels, buttons, check boxes, text box and menu items on screen.
' Each field is Nothing until it is assigned, and each assignment detaches the Handles-clause
' handlers from the old object and attaches them to the new one.
#Region "Option Statements"

Option Explicit On
Option Strict On
Imports System.Data.OleDb

#End Region

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Variables & Such"

    ''' <summary>
    ''' Because this is WithEvents, replacing the instance moves any Handles-clause handlers onto
    ''' the new object, so those handlers never see the old one.
    ''' </summary>
    Private WithEvents DsQbData As QBData

    'data views
    Private WithEvents DVList As DataView
    ''' <summary>
    ''' A DataView filters and sorts the rows of one DataTable without copying them, so changes to
    ''' those rows also appear through the view.
    ''' </summary>
    Private WithEvents DVQBFileInfo As DataView
    Private WithEvents DVDetail As DataView
    ''' <summary>
    ''' Adapters fill tables through OleDb and can write changed rows back, raising RowUpdating and
    ''' RowUpdated to any handlers.
    ''' </summary>
    Private WithEvents DACustomFields As OleDbDataAdapter
    Private WithEvents DAItemList As OleDbDataAdapter
    Private WithEvents ComDelete As OleDbCommand
    Private WithEvents DVDetailErrors As DataView
    Private WithEvents DVScanChanges As DataView
    Private WithEvents DVScanErrors As DataView
    Private WithEvents DetailScanTimer As Timer
    Private WithEvents DVLineItem As DataView
    Private WithEvents DVLIErrors As DataView
    Private WithEvents DAUpdates As OleDbDataAdapter
    Private WithEvents DVReportMessages As DataView
    Private WithEvents DVReportSelected As DataView
    Private WithEvents DALIDetail As OleDbDataAdapter


    ''' <summary>
    ''' This OleDbCommand is also declared WithEvents, so a Handles clause can name it.
    ''' </summary>
    Private WithEvents comGetIDValue As OleDbCommand

    'Tabs
    Private WithEvents Tabs As TabControlEx

#End Region


#Region "Form Variables"


#Region "Screen Objects"

    'Panels
    Private WithEvents PanTxnStatus As Panel

    'Labels
    Private WithEvents LblNameLab, LblDateLab As Label
    Private WithEvents LblRefNumLab As Label
    Private WithEvents LblClassLab As Label
    Private WithEvents LblAddrLab1 As Label
    Private WithEvents LblAddr10 As Label
    Private WithEvents LblAddrLab2 As Label

    'Menu Items
    Private WithEvents MuFile As ToolStripMenuItem
    Private WithEvents MuExit As ToolStripMenuItem
    ''' <summary>
    ''' The button's menu item MuGetTxns is declared in another part of this class. Both are
    ''' WithEvents, so one handler can list both in its Handles clause.
    ''' </summary>
    Private WithEvents BtGetTxns As Button
    Private WithEvents LblFromDateLab As Label
    Private WithEvents ChShowOpen As CheckBox
    Private WithEvents ChCheckedOut As CheckBox
    Private WithEvents BtDone As Button

    'Labels
    Private WithEvents Label2 As Label
    Private WithEvents Label3 As Label
    Private WithEvents Label4 As Label
    Private WithEvents LblLITypeFor As Label
    Private WithEvents TxtLIScan As TextBox
    Private WithEvents MuNewCompany As ToolStripMenuItem
    Private WithEvents MuView As ToolStripMenuItem
    Private WithEvents MuSettings As ToolStripMenuItem
    Private WithEvents MuHelp As ToolStripMenuItem
    Private WithEvents MuAbout As ToolStripMenuItem
    Private WithEvents MuRegInfo As ToolStripMenuItem
    Private WithEvents MuContactInfo As ToolStripMenuItem
    Private WithEvents MuContactUs As System.Windows.Forms.ToolStripMenuItem

#End Region


#End Region


End Class
