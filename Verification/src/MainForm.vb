' Declares the per-instance state of the main Windows Forms window. This includes private flags,
' settings and counters kept between events, and the grid columns, tab pages, labels, buttons,
' menu items and OleDb commands the form exposes to the rest of the assembly. It also holds
' working values tied to one typed line-item row. No field here has an initializer, so every
' reference field starts as Nothing and every number or flag as zero or False until other code
' assigns it. Option Strict Off lets code in this file use late binding and implicit narrowing, so
' type mismatches show up at run time, not compile time.
Option Strict Off
Option Explicit On
Imports Verification.QBData.ListRow
Imports System.Data
Imports System.Threading
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridViewCellStyle
Imports Microsoft.VisualBasic
Imports SmartScanApplicationUpdater
Imports System.Deployment

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared Short, so the value must stay within -32768 to 32767; m_UpdateType and
    ''' m_ShipDateSrc below share that range.
    ''' </summary>
    Private m_Filter As Short
	Private m_Beeps As Boolean
	''' <summary>
	''' The array starts as Nothing, so it must be sized or assigned before any element is read;
	''' indexing it earlier throws a NullReferenceException.
	''' </summary>
	Private m_Permitions() As Boolean
	Private m_ScanLock As Boolean
	Private loading As Boolean
	Private m_BreakCRLF As Boolean
	Private m_SendAck As Boolean
	Private m_QtyBarcode As Boolean
	Private m_UpdateType As Short
	Private m_ShipDateSrc As Short
	''' <summary>
	''' One statement gives both fields the String type; they start as Nothing rather than holding a
	''' string instance.
	''' </summary>
	Private m_QtyBegin, m_QtyEnd As String
	Private counter As Integer
	Private portout As String
    Private disableredraw As Boolean

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field in this region is declared WithEvents, so handlers written with a
    ''' Handles clause attach automatically. Assigning a new instance to one of these fields moves
    ''' those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents DGCListPON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListRefN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListModify As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListDDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1L1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1L2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1L3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1L4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1State As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA1Zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2L1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2L2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2L3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2L4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2State As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListA2Zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListDueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListMemo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListMsg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListItemCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCListTotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only column in the DGCList set that uses the project's own column type instead
    ''' of DataGridViewTextBoxColumn.
    ''' </summary>
    Friend WithEvents DGCListStatus As Verification.DataGridViewStatusTextColumn
    Friend WithEvents DGCListOther As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSBin As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' These eight columns match the DGCUpdate1 set below in name and order, RefN through Time, so
    ''' adding or renaming a column in one set means doing the same in the other.
    ''' </summary>
    Friend WithEvents DGCUpdate2RefN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2SiteName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2BinName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2Entity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2Who As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate2Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1RefN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1SiteName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1BinName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1Entity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1Who As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCUpdate1Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MuCloudTransfers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbBin As System.Windows.Forms.ComboBox


#End Region
    ''' <summary>
    ''' This field is not WithEvents, so any event on the process, such as Exited, has to be
    ''' attached with AddHandler.
    ''' </summary>
    Private m_searchp As System.Diagnostics.Process
    ''' <summary>
    ''' Like UpdateBt below, these control arrays are Nothing until assigned and must be filled
    ''' before any element is indexed.
    ''' </summary>
    Private Addr1() As Label
    Private Addr2() As Label
    Private UpdateBt() As Button

    ''' <summary>
    ''' The container starts as Nothing; it is Private and not WithEvents, unlike the control fields
    ''' around it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPageList As TabPageEx
    Friend WithEvents TabPageLineItems As TabPageEx
    Friend WithEvents TabPageDetail As TabPageEx
    Friend WithEvents TabPageReport As TabPageEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtScanCode As System.Windows.Forms.TextBox
    Friend WithEvents LblScanQty As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblRefNum As System.Windows.Forms.Label
    Friend WithEvents LblStatusLab As System.Windows.Forms.Label
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents LblClass As System.Windows.Forms.Label
    Friend WithEvents LblAddr1 As System.Windows.Forms.Label
    Friend WithEvents LblAddr2 As System.Windows.Forms.Label
    Friend WithEvents LblAddr3 As System.Windows.Forms.Label
    Friend WithEvents LblAddr4 As System.Windows.Forms.Label
    Friend WithEvents LblAddr5 As System.Windows.Forms.Label
    Friend WithEvents LblAddr9 As System.Windows.Forms.Label
    Friend WithEvents LblAddr8 As System.Windows.Forms.Label
    Friend WithEvents LblAddr7 As System.Windows.Forms.Label
    Friend WithEvents LblAddr6 As System.Windows.Forms.Label
    Friend WithEvents LblToDateLab As System.Windows.Forms.Label
    Friend WithEvents LblToDate As System.Windows.Forms.Label
    Friend WithEvents LblFromDate As System.Windows.Forms.Label
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents MuHelpHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The four commands with suffix 5 cover insert, update, delete and select. Each is Nothing
    ''' until assigned, so anything that executes them or hands them to a data adapter must come
    ''' after that assignment.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BtLIDelete As System.Windows.Forms.Button
    ''' <summary>
    ''' This Boolean field and the three below are declared outside the designer region with no
    ''' initializer. They start as False, Nothing and zero.
    ''' </summary>
    Private byDate As Boolean
    ''' <summary>
    ''' The field is typed to QBData's TxnLineTotalRow, so only that row type can be stored in it
    ''' without a conversion.
    ''' </summary>
    Private m_ItemRow As QBData.TxnLineTotalRow
    ''' <summary>
    ''' Both quantities start at 0.0, so comparing them before either is set shows no change.
    ''' </summary>
    Private m_curLIQty As Double
    Private m_changedLIQty As Double
End Class
