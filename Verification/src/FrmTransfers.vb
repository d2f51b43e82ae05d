' A form that shows transactions in two list views, one of them for handheld records, and sets up
' buttons for importing and exporting. The constructor sets the filter buttons and ship-date
' controls from its arguments, replaces "#TxnShort#" and similar placeholders in captions with
' values from Globals.base, and points every OleDb command at the shared Globals.DbConn. It then
' keeps the QBData dataset and builds a sorted, filtered DataView over its Transaction table. It
' also builds a file pattern and a row-filter string from My.Settings. Dispose releases the
' Graphics, the Rapi object and two timers that the rest of the class creates.
Imports System.Threading
Imports System.Data.OleDb
Imports System.ComponentModel
Imports IxrorelInterProcessCommunication
Imports IxrorelRapiLib
Imports IxrorelRegisterLib2005

Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from Globals.base when the field is initialized, before the constructor body runs.
    ''' WithEvents lets this form handle events raised by the shared object.
    ''' </summary>
    Private WithEvents base As AccountBaseClass = Globals.base

    Friend WithEvents LVCHHTxnN As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCHHStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCTxnNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCTxnID As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVCHHTxnID As System.Windows.Forms.ColumnHeader
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LblStatus As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Export As System.Windows.Forms.Button
    Private WithEvents LVTxns As System.Windows.Forms.ListView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents PBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' The constructor creates the Graphics object g over this box's window handle.
    ''' </summary>
    Private WithEvents TxtAction As Verification.AutoTextBox
    Private WithEvents Import As System.Windows.Forms.Button
    Private WithEvents LVTxnsOut As System.Windows.Forms.ListView
    Private WithEvents DsDeviceData As DeviceData
    Private WithEvents DADeviceList As System.Data.OleDb.OleDbDataAdapter
    Private WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Private WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents LblProgram As System.Windows.Forms.Label
    ''' <summary>
    ''' Bound in the constructor to qbd.Transaction with a fixed status filter and sort.
    ''' </summary>
    Private WithEvents DVTxns As System.Data.DataView
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents comGetIDValue As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtShort As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtFilled As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtOver As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtClosed As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtName As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtInstall As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtRun As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The constructor sets this picker's value from its shipdate argument.
    ''' </summary>
    Friend WithEvents DPShip As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The constructor sets this box's caption placeholders and its checked state from
    ''' showshipdate.
    ''' </summary>
    Friend WithEvents ChShipDateFilter As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents LblDeviceType As System.Windows.Forms.Label

#Region "Local variables"

    'MOBILE HANDHELD SECTION 
    'Local variable

    Private m_shipdateon As Boolean = False
    Private m_isloaded As Boolean = False
    Private TxnsHeight As Integer = 38
    Private Pattern As String
    Private DeviceName As String
    Private m_DeviceId As String
    Private MobileName As String
    Private MobilePath As String
    Private m_user As String
    Private g As System.Drawing.Graphics
    Private qbd As QBData
    Private ScnPat As String
    Private m_sitelist As String
    Private m_settings As String
    Private TxnFilter As String
    ''' <summary>
    ''' A single row of the DeviceType table in the DeviceData dataset.
    ''' </summary>
    Private m_CurDevice As DeviceData.DeviceTypeRow

#End Region

    ''' <summary>
    ''' Open, Short, Over, Completed and Closed only set the checked state of the matching toolstrip
    ''' buttons. DsQB is ByRef but is only read and stored in qbd.
    ''' </summary>
    Public Sub New(ByRef DsQB As QBData, ByVal Open As Boolean, ByVal [Short] As Boolean, ByVal Over As Boolean, ByVal Completed As Boolean, ByVal Closed As Boolean, ByVal User As String, ByVal showshipdate As Boolean, ByVal shipdate As Date)


        m_user = User
        InitializeComponent()

        'Types of devices
        LoadDeviceTypes()

        'Need to handle the text separately because we use the general term to please the customer but still want
        'to use the specific such as PO or SO if they ask for it.
        Import.Text = Import.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        ' Replace returns the caption unchanged when it has no "#TxnShort#" token, so each of
        ' these calls is harmless on plain captions.
        Export.Text = Export.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        Label5.Text = Label5.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        Label6.Text = Label6.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCHHStatus.Text = LVCHHStatus.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCHHTxnN.Text = LVCHHTxnN.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCStatus.Text = LVCStatus.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        LVCTxnNum.Text = LVCTxnNum.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtClosed.Text = BtClosed.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        ' BtClosed still gets its Checked state below, even when ShowClosed hides it.
        BtClosed.Visible = Globals.base.ShowClosed

        'Set values on the toolstrip
        BtClosed.Checked = Closed
        BtShort.Text = BtShort.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtShort.Checked = [Short]
        BtOver.Text = BtOver.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtOver.Checked = Over
        BtOpen.Text = BtOpen.Text.Replace("#TxnShort#", Globals.base.TxnShort)
        BtOpen.Checked = Open
        ' Two tokens are replaced in a chain. For example, "#Completed# #TxnShort#" becomes the
        ' Completed text, a space, then TxnShort.
        BtFilled.Text = BtFilled.Text.Replace("#TxnShort#", Globals.base.TxnShort).Replace("#Completed#", Globals.base.Completed)
        BtFilled.Checked = Completed

        'Set values for ship date filter
        ChShipDateFilter.Text = ChShipDateFilter.Text.Replace("#TxnShort#", Globals.base.TxnShort).Replace("#DATE#", Globals.base.Date)
        ChShipDateFilter.Checked = showshipdate
        DPShip.Value = shipdate

        'Getting WinMobile handheld info
        objRapi = New Rapi

        ' If the calling thread does not own the form's handle, Action is marshalled to the owning
        ' thread with Invoke. Otherwise it runs directly here.
        If Me.InvokeRequired Then
            Me.Invoke(New adel(AddressOf Action))
        Else
            Action()
        End If

        ' All adapter and plain commands are pointed at the one shared Globals.DbConn. This
        ' happens before any of them is executed from this form.
        OleDbDeleteCommand1.Connection = Globals.DbConn
        OleDbInsertCommand1.Connection = Globals.DbConn
        OleDbSelectCommand1.Connection = Globals.DbConn
        OleDbUpdateCommand1.Connection = Globals.DbConn

        OleDbDeleteCommand2.Connection = Globals.DbConn
        OleDbInsertCommand2.Connection = Globals.DbConn
        OleDbSelectCommand2.Connection = Globals.DbConn
        OleDbUpdateCommand2.Connection = Globals.DbConn

        OleDbDeleteCommand3.Connection = Globals.DbConn
        OleDbInsertCommand3.Connection = Globals.DbConn
        OleDbSelectCommand3.Connection = Globals.DbConn
        OleDbUpdateCommand3.Connection = Globals.DbConn

        OleDbDeleteCommand4.Connection = Globals.DbConn
        OleDbInsertCommand4.Connection = Globals.DbConn
        OleDbSelectCommand4.Connection = Globals.DbConn
        OleDbUpdateCommand4.Connection = Globals.DbConn

        OleDbDeleteCommand5.Connection = Globals.DbConn
        OleDbInsertCommand5.Connection = Globals.DbConn
        OleDbSelectCommand5.Connection = Globals.DbConn
        OleDbUpdateCommand5.Connection = Globals.DbConn

        OleDbCommand1.Connection = Globals.DbConn
        OleDbCommand2.Connection = Globals.DbConn
        OleDbCommand3.Connection = Globals.DbConn
        OleDbCommand4.Connection = Globals.DbConn
        OleDbCommand5.Connection = Globals.DbConn
        OleDbCommand6.Connection = Globals.DbConn
        OleDbCommand7.Connection = Globals.DbConn
        OleDbCommand8.Connection = Globals.DbConn

        'Used to return id value after insert
        comGetIDValue.Connection = Globals.DbConn


        ' With TxnLong = "Order", MobilePath becomes "\Program Files\Mobile Order Verification".
        ' MobileName becomes that path plus "\Mobile Order Verification.exe".
        MobilePath = "\Program Files\Mobile " & Globals.base.TxnLong & " Verification"
        MobileName = MobilePath & "\Mobile " & Globals.base.TxnLong & " Verification.exe"


        ' Reading TxtAction.Handle forces the text box's window to be created. The resulting
        ' Graphics is released in Dispose.
        g = Graphics.FromHwnd(TxtAction.Handle)

        'Data that is being retrieved from Quickbooks
        qbd = DsQB

        ' qbd has been assigned just above, so SetShowAllSites below receives the dataset rather
        ' than Nothing.
        LoadSites()

        'set list of sites to visible
        base.SetShowAllSites(qbd, False)

        LoadSettings()


        'Sets the data source to the datatable is going to get its data from
        DVTxns.Table = qbd.Transaction
        ' Rows with Status 5 or higher are hidden. The visible rows are ordered by Status first,
        ' then by RefN within each status.
        DVTxns.RowFilter = "Status < 5"
        DVTxns.Sort = "Status, RefN"
        ' The pattern is the first character of TxnShort followed by "*.txt", so "PO" gives
        ' "P*.txt". An empty TxnShort makes Substring throw.
        Pattern = Globals.base.TxnShort.Substring(0, 1) & "*.txt"
        'Setting Scanner pattern

        If My.Settings.QtyBarcode Then ScnPat = My.Settings.QtyPrefix & "*" & My.Settings.QtySuffix

        ' TxnFilter starts as Nothing. In VB, Nothing <> "" is False, so " AND " is added only
        ' when the ShipVia clause is already there. With both settings on and TBPrintDir True, the
        ' result is "(Not ShipMethod Is Null) AND IsToBePrinted = True".
        If My.Settings.ShipVia Then
            TxnFilter = "(Not ShipMethod Is Null)"
        End If
        If My.Settings.TBPrint Then
            If TxnFilter <> "" Then TxnFilter = TxnFilter & " AND "
            TxnFilter = TxnFilter & "IsToBePrinted = " & My.Settings.TBPrintDir
        End If
        ' Set from the saved setting after ChShipDateFilter.Checked was already set from the
        ' showshipdate argument.
        ShipDateOn = My.Settings.ShowFilterShipDate

        ' SetupHelp registers help for this form through HelpProvider. TopMost is then forced off.
        base.SetupHelp(HelpProvider, Me)
        Me.TopMost = False

    End Sub

    ''' <summary>
    ''' components is disposed only when disposing is True. g, objRapi and both timers are disposed
    ''' on either path, each guarded against Nothing, before the base class dispose runs last.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        If Not g Is Nothing Then g.Dispose()
        If Not objRapi Is Nothing Then objRapi.Dispose()
        If Not ActionTimer Is Nothing Then ActionTimer.Dispose()
        If Not DisplayTimer Is Nothing Then DisplayTimer.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "DesignerVariables"
    ''' <summary>
    ''' Holds designer-created components. It may be Nothing, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

End Class
