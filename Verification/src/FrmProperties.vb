' Holds the field declarations of a Windows Forms properties dialog. The controls fall into
' several groups: a line-item grid with serial and lot check columns, report prefix text boxes, a
' grid that maps currencies to accounts, a site filter list with up and down buttons, barcode font
' start and stop text boxes, and remote FTP and S3 settings. An OleDb data adapter with four
' commands and several BindingSources sit between the database tables and the grids and lists.
' Private flags such as loading, m_saved and userslock come after the designer region and carry
' state across the form's event handlers.
Imports System
Imports System.Data.OleDb
Imports System.io.File
Imports System.io
Imports Verification.CF
Imports SS3 = SmartScanApplicationUpdater


Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level declares a Private field, so portout and counter are reachable only
    ''' inside FrmProperties and its partial declarations, unlike the Friend control fields.
    ''' </summary>
    Dim portout As String
    Dim counter As Integer
    ''' <summary>
    ''' Declaring controls WithEvents lets any method with a matching Handles clause receive their
    ''' events. Assigning a different instance to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents DGItems As System.Windows.Forms.DataGridView
    Friend WithEvents BSItems As System.Windows.Forms.BindingSource
    Friend WithEvents BtLIClearAll As System.Windows.Forms.Button
    Friend WithEvents BtLISetLot As System.Windows.Forms.Button
    Friend WithEvents BtLISetSer As System.Windows.Forms.Button
    ''' <summary>
    ''' The name column is a text column, while the serial and lot columns are check box columns, so
    ''' their cells hold true or false values.
    ''' </summary>
    Friend WithEvents DGCLIName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCLISerial As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGCLILot As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BtLIReloadItems As System.Windows.Forms.Button
    Friend WithEvents ChReportInvoiceTax As System.Windows.Forms.CheckBox
    Friend WithEvents GrPrefixes As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtRepNonePrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtRepLotPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtRepSerPrefix As System.Windows.Forms.TextBox
    Friend WithEvents GrNewTxnAcc As System.Windows.Forms.GroupBox
    Friend WithEvents CmbNewTxnAcc As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GrFiterSite As System.Windows.Forms.GroupBox
    Friend WithEvents LBSites As System.Windows.Forms.CheckedListBox
    Friend WithEvents ChFilterSites As System.Windows.Forms.CheckBox
    Friend WithEvents ChFilterSiteUnk As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CmbFilterShipDefault As System.Windows.Forms.ComboBox
    Friend WithEvents GrNewTxnAccs As System.Windows.Forms.GroupBox
    Friend WithEvents DGRepCurAccounts As System.Windows.Forms.DataGridView
    Friend WithEvents DsAccount As AccountData
    Friend WithEvents BSAccount As System.Windows.Forms.BindingSource
    Friend WithEvents BSAccList As System.Windows.Forms.BindingSource
    Friend WithEvents DGCAccCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewComboBoxColumn raises the grid's DataError event when a cell value is not
    ''' among the column's items or data source values. Any account stored for a currency must
    ''' therefore be present in the list bound to this column.
    ''' </summary>
    Friend WithEvents DGCAccAccount As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BSAccListFiltered As System.Windows.Forms.BindingSource
    Friend WithEvents ChBCodeFont As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanelBCodeFont As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtBFStop As System.Windows.Forms.TextBox
    Friend WithEvents TxtBFStart As System.Windows.Forms.TextBox
    Friend WithEvents GrRemote As System.Windows.Forms.GroupBox
    Friend WithEvents ChEnableRemote As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' An OleDbDataAdapter runs its SelectCommand on Fill. On Update it runs the InsertCommand,
    ''' UpdateCommand or DeleteCommand that matches each changed row's RowState, so any of those
    ''' commands left unassigned makes Update fail for rows in that state.
    ''' </summary>
    Friend WithEvents DASite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BSSites As System.Windows.Forms.BindingSource
    Friend WithEvents BtFilterSiteUp As System.Windows.Forms.Button
    Friend WithEvents BtFilterSiteDown As System.Windows.Forms.Button
    Friend WithEvents ChFTPPassive As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtFtpPass As System.Windows.Forms.TextBox
    Friend WithEvents TxtFtpUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtFtpUser As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal clamped between Minimum and Maximum, so reading it as a
    ''' port number needs a conversion to an integer type.
    ''' </summary>
    Friend WithEvents NudFtpPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanFtp As System.Windows.Forms.Panel
    Friend WithEvents PanS3 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ChEnableS3 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserPrefix As System.Windows.Forms.TextBox
    Friend WithEvents NudCopyNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtNewPassword As System.Windows.Forms.Button
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PbS3Status As System.Windows.Forms.PictureBox
    Friend WithEvents BtS3Test As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblS3Status As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LblMemo As System.Windows.Forms.Label
    Friend WithEvents TxtMemo As System.Windows.Forms.TextBox
    Friend WithEvents ChS3Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents CmbS3Refresh As System.Windows.Forms.ComboBox
    Friend WithEvents chActiveOnly As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ScanTo is an Integer field and reads 0 until it is assigned.
    ''' </summary>
    Dim ScanTo As Integer

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPageDetail As System.Windows.Forms.TabPage
    Friend WithEvents TabPageLineItem As Verification.TabPageEx
    Friend WithEvents TabPageUpdate As System.Windows.Forms.TabPage
    Friend WithEvents TabPageScanner As System.Windows.Forms.TabPage
    Friend WithEvents TabPageUsers As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFilters As System.Windows.Forms.TabPage
    Friend WithEvents TabPageData As System.Windows.Forms.TabPage
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Tabs As TabControlEx
    ''' <summary>
    ''' Unlike the Friend controls above, this label is Private, so other types in the assembly
    ''' cannot reach it through the form.
    ''' </summary>
    Private WithEvents LblDataSaveRep As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' loading starts True, so the change handlers that InitializeComponent raises write nothing;
    ''' the constructor clears it. Until they are assigned, the other Boolean fields below read
    ''' False and the String reads Nothing.
    ''' </summary>
    Private loading As Boolean = True
    Private m_saved As Boolean
    Private m_canshow As Boolean
    Private m_test As Boolean
    ''' <summary>
    ''' With WithEvents on the credentials and stream fields, their events reach handlers declared
    ''' here. Replacing either instance detaches the handlers from the old object.
    ''' </summary>
    Private WithEvents m_cred As S3.Credentials
    Private WithEvents m_sstream As StringStream
    Private CleanLoad As Boolean
    Private m_newpassword As String
    ''' <summary>
    ''' userslock is a plain Boolean with no synchronization, so it only guards against re-entry on
    ''' the UI thread, not against access from other threads.
    ''' </summary>
    Private userslock As Boolean
End Class
