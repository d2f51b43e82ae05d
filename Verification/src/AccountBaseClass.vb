Imports System.IO

''' <summary>
''' The accounting-system side of the verification program. A back end (QBAccountBase's QBBaseClass)
''' inherits it and talks to the accounting system; a transaction class inherits that and names
''' the transaction (TxnShort, TxnLong, Entity, ...) and fills the transaction tables. The form
''' itself is the status window shown while the accounting system is busy (Show, Text, Hide).
''' Globals.base holds the one instance the program uses.
''' </summary>
Partial Public MustInherit Class AccountBaseClass
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by Lock before the accounting system is opened, and by Unlock after it is closed,
    ''' so the screens can stop and restart their scanner.
    ''' </summary>
    Public Event Suspend()
    Public Event [Resume]()

    Public Enum MenuModeType
        NoTxns
        HasTxns
        HasScanned
    End Enum

    ''' <summary>
    ''' An account of the accounting system that new transactions can be posted to.
    ''' </summary>
    Public Class Account
        Public Name As String
        Public Currency As String

        Public Sub New(ByVal vname As String, Optional ByVal vcurrency As String = "")
            Name = vname
            Currency = vcurrency
        End Sub

        Public Overrides Function ToString() As String
            If String.IsNullOrEmpty(Currency) Then Return Name
            Return Name & " (" & Currency & ")"
        End Function
    End Class

    Private m_id As Guid
    Private m_locks As Integer
    Private m_menumode As MenuModeType
    Private m_limode As LineItemDetailType
    Private m_help As HelpData

    Public Sub New()
        Me.New(Guid.Empty)
    End Sub

    ''' <summary>
    ''' id is the company file's identifier (My.Settings.LastCompanyID).
    ''' </summary>
    Public Sub New(ByVal id As Guid)
        MyBase.New()
        m_id = id
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(320, 60)
        ShowInTaskbar = False
        TopMost = True
        m_limode = New LineItemDetailType(My.Settings.LidSerial, My.Settings.LidLot, My.Settings.LidAuto)
    End Sub

    Public ReadOnly Property CompanyID() As Guid
        Get
            Return m_id
        End Get
    End Property

#Region "Naming (a transaction class overrides these)"

    Public Overridable ReadOnly Property ProgramName() As String
        Get
            Return My.Application.Info.ProductName
        End Get
    End Property
    ''' <summary>Short name of the transaction, e.g. on column headers ("## #").</summary>
    Public Overridable ReadOnly Property TxnShort() As String
        Get
            Return "Txn"
        End Get
    End Property
    Public Overridable ReadOnly Property TxnLong() As String
        Get
            Return "Transaction"
        End Get
    End Property
    ''' <summary>Name of the transaction that ReportUpdate creates (UpdateType New).</summary>
    Public Overridable ReadOnly Property NewTxnName() As String
        Get
            Return TxnLong
        End Get
    End Property
    ''' <summary>What a fully scanned line is called ("To be ##", "## Qty").</summary>
    Public Overridable ReadOnly Property Completed() As String
        Get
            Return "Completed"
        End Get
    End Property
    ''' <summary>Status name of a transaction scanned in full.</summary>
    Public Overridable ReadOnly Property CompletedInFull() As String
        Get
            Return Completed
        End Get
    End Property
    Public Overridable ReadOnly Property [Date]() As String
        Get
            Return "Date"
        End Get
    End Property
    Public Overridable ReadOnly Property Entity() As String
        Get
            Return "Customer"
        End Get
    End Property
    Public Overridable ReadOnly Property Address1() As String
        Get
            Return "Bill To"
        End Get
    End Property
    Public Overridable ReadOnly Property Address2() As String
        Get
            Return "Ship To"
        End Get
    End Property
    Public Overridable ReadOnly Property OtherColumnName() As String
        Get
            Return "Other"
        End Get
    End Property
    Public Overridable ReadOnly Property ShipMethodName() As String
        Get
            Return "Ship Method"
        End Get
    End Property
    Public Overridable ReadOnly Property ToBePrintedPrompt() As String
        Get
            Return "Show Only ##s To Be Printed"
        End Get
    End Property
    Public Overridable ReadOnly Property GroupName() As String
        Get
            Return "Group"
        End Get
    End Property
    ''' <summary>Folder of the program on an FTP device (the handheld's FTPDir, e.g. "SOV"), and part of the cloud user name.</summary>
    Public Overridable ReadOnly Property FtpAppName() As String
        Get
            Return TxnShort.Replace(".", "") & "V"
        End Get
    End Property
    Public Overridable ReadOnly Property S3BucketName() As String
        Get
            Return ProgramName.Replace(" ", "_") & "V" & Major & ".Ixrorel-Systems"
        End Get
    End Property
    ''' <summary>Program key that a mobile device's activation code is made with.</summary>
    Public Overridable ReadOnly Property MobileKey2() As String
        Get
            Return TxnLong & " Verification"
        End Get
    End Property

    ''' <summary>
    ''' The cloud user name of a copy: "SS{FtpAppName}V{Major}_" and the copy number padded to six
    ''' digits (as FrmProperties shows the prefix).
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal copy As Integer) As String
        Get
            Return String.Format("SS{0}V{1}_{2}", FtpAppName, Major, CStr(copy).PadLeft(6, "0"c))
        End Get
    End Property

#End Region

#Region "What this transaction and accounting system can do"

    Public Overridable ReadOnly Property ShowClosed() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overridable ReadOnly Property HasPackingSlip() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property HasUsers() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>True when items carry a UPC that takes the Barcode column.</summary>
    Public Overridable ReadOnly Property HasUpc() As Boolean
        Get
            Return HasBarcodeField
        End Get
    End Property
    Public Overridable ReadOnly Property HideOtherType() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property HideAsmType() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property HideAssetType() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property CanToDo() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overridable Function IsCreateNewTxn(ByVal major As Integer, ByVal minor As Integer) As Boolean
        Return False
    End Function
    Public Overridable ReadOnly Property TxnNeedsAccount() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable Function GetAccountList(ByVal QBD As QBData) As List(Of Account)
        Return New List(Of Account)
    End Function

#End Region

#Region "The accounting system (the back end overrides these)"

    Public MustOverride ReadOnly Property AccountingSystem() As String
    Public MustOverride Overloads Function Open(ByVal File As String, ByVal id As Guid, Optional ByVal QMode As Boolean = False) As Boolean
    Public MustOverride Overloads Sub Close()
    Public MustOverride Function CompanyFilePresent(ByVal File As String) As Boolean
    Public MustOverride Function CompanyFileName(ByVal path As String) As String
    Public MustOverride Function Test(ByRef file As QBData.QBFileInfoRow) As Guid
    ''' <summary>Tests the company file QBD describes: its one QBFileInfo row, added when missing.</summary>
    Public Function Test(ByVal QBD As QBData) As Guid
        If QBD.QBFileInfo.Count = 0 Then QBD.QBFileInfo.AddQBFileInfoRow(QBD.QBFileInfo.NewQBFileInfoRow)
        Return Test(QBD.QBFileInfo(0))
    End Function
    Public MustOverride Function NewCompany(ByRef QBD As QBData) As Guid
    Public MustOverride Function RedoCompanyGUID(ByVal fileinfo As QBData.QBFileInfoRow) As Guid
    Public MustOverride Sub GetTxns(ByVal FromDate As Date, ByVal ToDate As Date, ByRef QBD As QBData)
    Public MustOverride Sub GetTxns(ByVal FromRefN As String, ByVal ToRefN As String, ByRef QBD As QBData)
    Public MustOverride Sub ClearTxns(ByVal qbd As QBData)
    Public MustOverride Sub LoadProperties(ByRef QBD As QBData)
    Public MustOverride Sub GetItems(ByRef QBD As QBData)
    Public MustOverride Sub GetUOM(ByRef QBD As QBData)
    Public MustOverride Sub GetCustomFieldNames(ByRef QBD As QBData)
    Public MustOverride Sub GetSites(ByRef QBD As QBData)
    Public MustOverride ReadOnly Property HasSites() As Boolean
    Public MustOverride ReadOnly Property HasBins() As Boolean
    Public MustOverride ReadOnly Property UsesMultiCurrency() As Boolean
    Public MustOverride ReadOnly Property HasBarcodeField() As Boolean
    Public MustOverride Sub GetCompanyInfo(ByRef fileinfo As QBData.QBFileInfoRow, ByRef rd As ReportData)
    Public MustOverride Sub OpenDocument(ByRef file As QBData.QBFileInfoRow, ByVal txnid As String, ByVal type As Integer)
    Public MustOverride ReadOnly Property CanOpenDocument(ByVal file As QBData.QBFileInfoRow) As Boolean
    ''' <summary>Sends the update report text as a to-do of the accounting system.</summary>
    Protected MustOverride Function SendToDo(ByVal out As String, ByRef QBD As QBData) As Boolean

    ''' <summary>
    ''' The currencies new transactions may be in. The back end appends the accounting system's
    ''' currencies to this list, which starts empty.
    ''' </summary>
    Public Overridable Function GetCurrencyList(ByVal QBD As QBData) As List(Of String)
        Return New List(Of String)
    End Function

    ''' <summary>
    ''' Versions of the verification components, one per line; the back end puts its own first.
    ''' </summary>
    Public Overridable Function GetVersions(Optional ByVal spacer As String = "") As String
        Return "Verification:" & spacer & GetType(AccountBaseClass).Assembly.GetName.Version.ToString & vbCrLf
    End Function

    ''' <summary>
    ''' Opening the accounting system suspends the screens' scanners; the matching Unlock resumes
    ''' them. Calls nest.
    ''' </summary>
    Protected Sub Lock()
        m_locks += 1
        If m_locks = 1 Then RaiseEvent Suspend()
    End Sub

    Protected Sub Unlock()
        If m_locks <= 0 Then Exit Sub
        m_locks -= 1
        If m_locks = 0 Then RaiseEvent [Resume]()
    End Sub

#End Region

#Region "Item loading settings"

    ''' <summary>
    ''' The custom fields the lines' Barcode, Location, Other 1 and Other 2 columns show (Properties,
    ''' Data Collection); with HasUpc the Barcode column shows the UPC and Other 1 a custom field.
    ''' </summary>
    Public ReadOnly Property BarcodeField() As String
        Get
            Return My.Settings.Barcode
        End Get
    End Property
    Public ReadOnly Property LocationField() As String
        Get
            Return My.Settings.Location
        End Get
    End Property
    Public ReadOnly Property Other1Field() As String
        Get
            Return My.Settings.Other1
        End Get
    End Property
    Public ReadOnly Property Other2Field() As String
        Get
            Return My.Settings.Other2
        End Get
    End Property

    ''' <summary>Next GetItems loads every item, not only those changed since LastItem.</summary>
    Public Property ReloadItems() As Boolean
        Get
            Return My.Settings.ReloadItems
        End Get
        Set(ByVal value As Boolean)
            My.Settings.ReloadItems = value
        End Set
    End Property
    Public Property ReloadUOM() As Boolean
        Get
            Return My.Settings.ReloadUOM
        End Get
        Set(ByVal value As Boolean)
            My.Settings.ReloadUOM = value
        End Set
    End Property
    ''' <summary>Modification time of the newest item loaded so far.</summary>
    Public Property LastItem() As Date
        Get
            Return My.Settings.LastItem
        End Get
        Set(ByVal value As Date)
            My.Settings.LastItem = value
        End Set
    End Property
    Public Property LastUOM() As Date
        Get
            Return My.Settings.LastUOM
        End Get
        Set(ByVal value As Date)
            My.Settings.LastUOM = value
        End Set
    End Property
    ''' <summary>Serial/lot flags a newly loaded item starts with.</summary>
    Public ReadOnly Property HasSerialDefault() As Boolean
        Get
            Return My.Settings.LidSerial
        End Get
    End Property
    Public ReadOnly Property HasLotDefault() As Boolean
        Get
            Return My.Settings.LidLot
        End Get
    End Property
    ''' <summary>Item types that are loaded (the Properties item filter).</summary>
    Public ReadOnly Property FInv() As Boolean
        Get
            Return My.Settings.INV
        End Get
    End Property
    Public ReadOnly Property FNInv() As Boolean
        Get
            Return My.Settings.NINV
        End Get
    End Property
    Public ReadOnly Property FSer() As Boolean
        Get
            Return My.Settings.SER
        End Get
    End Property
    Public ReadOnly Property FOther() As Boolean
        Get
            Return My.Settings.OTHER
        End Get
    End Property
    Public ReadOnly Property FAsm() As Boolean
        Get
            Return My.Settings.ASM
        End Get
    End Property
    Public ReadOnly Property FAs() As Boolean
        Get
            Return My.Settings.FAS
        End Get
    End Property
    Public ReadOnly Property FGroup() As Boolean
        Get
            Return My.Settings.GROUP
        End Get
    End Property

    ''' <summary>
    ''' The Properties item filter changed: load every item on the next fetch. The filter itself
    ''' is stored when the dialog is saved (it calls this before its values are loaded, too).
    ''' </summary>
    Public Sub ItemFilterChange(ByVal QBD As QBData, ByVal inv As Boolean, ByVal ninv As Boolean, ByVal ser As Boolean, ByVal other As Boolean, ByVal asm As Boolean, ByVal asset As Boolean, ByVal group As Boolean)
        ReloadItems = True
    End Sub

#End Region

#Region "Screen state"

    Public Property MenuMode() As MenuModeType
        Get
            Return m_menumode
        End Get
        Set(ByVal value As MenuModeType)
            m_menumode = value
        End Set
    End Property

    Friend Property LIMode() As LineItemDetailType
        Get
            Return m_limode
        End Get
        Set(ByVal value As LineItemDetailType)
            m_limode = value
        End Set
    End Property

    ''' <summary>Stores the line-item (serial/lot) options and applies them.</summary>
    Public Sub SetLIMode(ByVal serial As Boolean, ByVal lot As Boolean, ByVal autoprompt As Boolean)
        My.Settings.LidSerial = serial
        My.Settings.LidLot = lot
        My.Settings.LidAuto = autoprompt
        m_limode = New LineItemDetailType(serial, lot, autoprompt)
    End Sub

    ''' <summary>ListIDs of the sites the user works with (empty: all).</summary>
    Public ReadOnly Property SiteFilter() As Specialized.StringCollection
        Get
            If My.Settings.SiteFilter Is Nothing Then My.Settings.SiteFilter = New Specialized.StringCollection
            Return My.Settings.SiteFilter
        End Get
    End Property

#End Region

#Region "Help"

    ''' <summary>The help file beside the program: ProgramName.chm.</summary>
    Protected Overridable ReadOnly Property HelpFile() As String
        Get
            Return Path.Combine(AppPath, ProgramName & ".chm")
        End Get
    End Property

    Public ReadOnly Property HasHelpFile() As Boolean
        Get
            Return File.Exists(HelpFile)
        End Get
    End Property

    ''' <summary>
    ''' Reads the help keywords of the screens' controls (Help.xml beside the program, a HelpData
    ''' document); without it the controls keep the keywords their designers set.
    ''' </summary>
    Public Sub LoadHelp()
        m_help = New HelpData
        Try
            If File.Exists(Path.Combine(AppPath, "Help.xml")) Then m_help.ReadXml(Path.Combine(AppPath, "Help.xml"))
        Catch ex As Exception
            LogError(ex, "LoadHelp")
        End Try
    End Sub

    Public Sub SetupHelp(ByVal hp As HelpProvider, ByVal frm As Form)
        hp.HelpNamespace = HelpFile
        If m_help Is Nothing Then Exit Sub
        For Each r As HelpData.HelpRow In m_help.Help.Select("[Parent] = '" & frm.Name.Replace("'", "''") & "'")
            Dim c As Control() = frm.Controls.Find(r.Control, True)
            If r.Control = frm.Name Then
                hp.SetHelpKeyword(frm, r.HelpKey)
            ElseIf c.Length > 0 Then
                hp.SetHelpKeyword(c(0), r.HelpKey)
            End If
        Next
    End Sub

#End Region

End Class

''' <summary>
''' A site or bin a scan came from or goes to, as a handheld file names it.
''' </summary>
Public Class SiteInfo
    Public Site As String = String.Empty
    Public Name As String = String.Empty

    ''' <summary>
    ''' True when the scan names no site: its quantity is then spread over the item's lines, as
    ''' the main window does in no-site mode; otherwise it goes to the line of its site and bin.
    ''' </summary>
    Public ReadOnly Property HasSite() As Boolean
        Get
            Return String.IsNullOrEmpty(Site)
        End Get
    End Property
End Class
