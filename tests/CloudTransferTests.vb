Imports System.Data.Common
Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Mobile_Verification
Imports Verification
Imports Xunit

''' <summary>
''' The cloud device screen (Verification's FrmS3Remote) as the main window opens it, over the cloud-store
''' stand-in (S3_ROOT): the handheld sales-order program (Mobile_Verification.Base as MobileSalesOrderVerification runs it)
''' takes the orders from its device folder and returns them, as on a handheld.
''' </summary>
<Collection("S3_ROOT")>
Public Class CloudTransferTests
    Implements IDisposable

    ''' <summary>The handheld program in a folder of its own.</summary>
    Private Class Handheld
        Inherits Mobile_Sales_Order_Verification.SalesOrderBase
        Private ReadOnly m_dir As String
        Public Sub New(ByVal dir As String)
            m_dir = dir
        End Sub
        Public Overrides ReadOnly Property AppPath() As String
            Get
                Return "file:" & m_dir
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The handheld's serial names the device's folder in the store (see Key), fills DeviceID in
    ''' CheckedOut and appears in the device combo's text.
    ''' </summary>
    Private Const Serial As String = "0A1B-02"
    Private ReadOnly m_folder As String
    Private ReadOnly m_old As String
    Private ReadOnly m_main As Form
    Private ReadOnly m_qbd As QBData
    Private ReadOnly m_hh As Handheld
    Private ReadOnly m_transfer As Transfer
    ''' <summary>
    ''' StoreRoot reads S3_ROOT on every call, so this client uses the test's store even though it
    ''' is created before the constructor sets the variable.
    ''' </summary>
    Private ReadOnly m_store As New S3.S3Service
    Private m_form As Form

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh folder, store,
    ''' database and handheld. S3_ROOT and Globals must be set before MainForm is created, because
    ''' the form uses them.
    ''' </summary>
    Public Sub New()
        m_folder = TestFiles.NewFolder()
        ' S3_ROOT is process-wide. The old value is kept so that Dispose can restore it, and the
        ' "S3_ROOT" collection keeps these tests from running at the same time.
        m_old = Environment.GetEnvironmentVariable("S3_ROOT")
        Environment.SetEnvironmentVariable("S3_ROOT", Path.Combine(m_folder, "cloud"))
        Globals.AppPath = Path.Combine(m_folder, "app")
        Directory.CreateDirectory(Globals.AppPath)
        ' The connection type is read from the DbConn field's declared type, so the test creates
        ' whatever connection class Globals expects over a Jet database in the app folder.
        Dim t As Type = GetType(Globals).GetField("DbConn").FieldType
        Globals.DbConn = CType(Activator.CreateInstance(t, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Globals.AppPath, "Verification.mdb")), DbConnection)
        Globals.base = New SalesOrderVerification.SalesOrderBase
        ' The second argument True lets CreateInstance use a non-public constructor. The type is
        ' fetched by name because the test cannot name it directly.
        m_main = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.MainForm"), True), Form)
        m_qbd = CType(Member(m_main, "DsQbData"), QBData)

        ' Two sales orders, as the QuickBooks back end loads them.
        m_qbd.ItemList.AddItemListRow("Widget", "Inventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False, "")
        m_qbd.ItemList.AddItemListRow("Gloves", "NonInventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False, "")
        ' The ref number "1001" becomes part of the exported file name: TxnID 80-123 with ref 1001
        ' gives pending/S80-123_1001.txt.
        m_qbd.Transaction.AddTransactionRow("80-123", "Acme Corp", "1001", "", Now, Today, "", "", "", "", "", "", "", "", "", "", "", "", "", "", Today, "UPS", False, False, "", "", Status.Open, 3, 30, "", "")
        ' The barcode 0123456789012, location A1, quantity 3 and unit "ea" show up again in the DT
        ' row of the exported file.
        m_qbd.TxnLine.AddTxnLineRow("80-123", "Widget", "Blue widget", "Inventory", "", "", Status.Open, False, "A1", "0123456789012", False, 3, 0, 0, 3, False, False, "ea", 1, "Widget", "", "", "", "")
        m_qbd.Transaction.AddTransactionRow("80-124", "Baker Homes", "1002", "", Now, Today, "", "", "", "", "", "", "", "", "", "", "", "", "", "", Today, "", False, False, "", "", Status.Open, 10, 20, "", "")
        m_qbd.TxnLine.AddTxnLineRow("80-124", "Gloves", "Work gloves", "NonInventory", "", "", Status.Open, False, "", "0456", False, 10, 0, 0, 10, False, False, "ea", 1, "Gloves", "", "", "", "")
        ' AcceptChanges marks the rows as unchanged, so they look as if they were loaded rather
        ' than added by the user.
        m_qbd.AcceptChanges()

        ' The cloud user of this unregistered copy (copy number absent: the setting's), its
        ' credentials not stored yet; sites and settings not sent yet; no timed import, no
        ' packing slip shown, no list filters (the settings are shared by all the tests).
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("AutoPack") = False
        cfg("TBPrint") = False
        cfg("ShipVia") = False
        cfg("UseBCodeFont") = False
        cfg("S3CopyN") = 0
        ' "pw" must match the password in the third setup barcode ("03pw") and the TxtPass text
        ' checked on the setup sheet.
        cfg("S3Password") = "pw"
        cfg("S3Creds") = ""
        cfg("LastS3Settings") = ""
        cfg("S3Refresh") = False
        cfg("UpdateOn") = True
        cfg("AutoUpdate") = False

        ' The handheld, set up from the setup sheet's barcodes, makes its device folder.
        Directory.CreateDirectory(Path.Combine(m_folder, "handheld"))
        m_hh = New Handheld(Path.Combine(m_folder, "handheld"))
        ' The second code carries the cloud user (Globals.base(0)) after "02", and the third
        ' carries the password "pw" after "03".
        For Each code As String In New String() {"002", "02" & Globals.base(0), "03pw"}
            m_hh.SetupScan(code)
        Next
        m_hh.Serial = Serial
        m_transfer = New Transfer(m_hh)
        ' The first Receive finds nothing pending, but it gives the handheld a device folder in
        ' the store, which the form then lists.
        m_transfer.Receive()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' m_form is set only by Open; the setup-sheet test never opens the screen.
        If m_form IsNot Nothing Then m_form.Dispose()
        m_main.Dispose()
        Globals.base.Dispose()
        Environment.SetEnvironmentVariable("S3_ROOT", m_old)
    End Sub

    ''' <summary>A private member of a form: a WithEvents control (a property) or a field.</summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        ' Public members are searched as well. If the name matches neither a property nor a field,
        ' GetField returns Nothing and the call fails.
        Const f As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p As PropertyInfo = o.GetType().GetProperty(name, f)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType().GetField(name, f).GetValue(o)
    End Function

    ''' <summary>Runs a private method of the form, e.g. a button's handler.</summary>
    Private Shared Sub Run(ByVal o As Object, ByVal method As String, ParamArray ByVal args() As Object)
        ' Only non-public instance methods are searched. An overloaded name makes GetMethod throw
        ' AmbiguousMatchException.
        o.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Sub

    Private Shared Sub Click(ByVal o As Object, ByVal handler As String)
        ' Event handlers take a sender and EventArgs; the sender is passed as Nothing.
        Run(o, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Opens the screen as the main window's Cloud Connected Device menu does.</summary>
    Private Function Open() As Form
        ' CreateInstance picks the form's constructor that matches these nine arguments in order:
        ' the dataset, five Booleans, a user name, a Boolean and a date.
        m_form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.FrmS3Remote"), _
            New Object() {m_qbd, True, True, True, True, True, "tester", False, Today}), Form)
        ' Show raises the form's Load, so the lists and device combo are filled before the test
        ' reads them.
        m_form.Show()
        Return m_form
    End Function

    Private Function List(ByVal name As String) As ListView
        Return CType(Member(m_form, name), ListView)
    End Function

    Private Function Item(ByVal list As String, ByVal txnid As String) As ListViewItem
        ' The first column (Text) holds the TxnID. Returning Nothing lets tests assert that an
        ' order has left the list.
        For Each i As ListViewItem In Me.List(list).Items
            If i.Text = txnid Then Return i
        Next
        Return Nothing
    End Function

    ''' <summary>Sends both orders to the handheld, which takes them from its pending folder.</summary>
    Private Sub ExportBoth()
        For Each i As ListViewItem In List("LVTxns").Items
            i.Selected = True
        Next
        Click(m_form, "Export_Click")
        ' Receive returns how many orders the handheld took, so 2 proves that both exported files
        ' arrived.
        Assert.Equal(2, m_transfer.Receive())
    End Sub

    Private Function Key(ByVal name As String) As String
        ' Keys are laid out as user/serial/name, for example
        ' <user>/0A1B-02/pending/S80-123_1001.txt.
        Return Globals.base(0) & "/" & Serial & "/" & name
    End Function

    ''' <summary>The names of the objects in a folder of the device.</summary>
    Private Function Listed(ByVal folder As String) As List(Of String)
        Dim names As New List(Of String)
        ' The prefix ends in "/", so each Name is only the part after the folder. Any deeper
        ' subfolders would be grouped into one entry ending in "/", because DefaultDelimiter is
        ' "/".
        m_store.ForEachObject(Globals.base.S3BucketName, Key(folder), Sub(e) names.Add(e.Name))
        Return names
    End Function

    <Fact>
    Public Sub ExportWritesEachOrderToTheDevicesPendingFolderAndChecksItOut()
        Open()
        Dim device As ComboBox = CType(Member(m_form, "CmbDevice"), ComboBox)
        ' The only device is the handheld whose folder the constructor created.
        Assert.Equal(1, device.Items.Count)
        ' No deviceinfo.txt exists yet, so the device shows the default name followed by " - " and
        ' its serial.
        Assert.Equal("Unnamed Device - " & Serial, device.Text)
        For Each i As ListViewItem In List("LVTxns").Items
            i.Selected = True
        Next
        Click(m_form, "Export_Click")

        ' The file is split into lines on CRLF and each line on tabs. With
        ' StringSplitOptions.None, a trailing CRLF leaves an empty last line, which is why r(2)(0)
        ' is "".
        Dim r()() As String = Array.ConvertAll(m_store.GetObjectString(Globals.base.S3BucketName, Key("pending/S80-123_1001.txt")).Split(New String() {vbCrLf}, StringSplitOptions.None), Function(l) l.Split(ControlChars.Tab))
        ' Only the first six header fields are compared.
        Assert.Equal(New String() {"HD", "80-123", "1001", "Acme Corp", Today.ToString, "Open"}, r(0).Take(6).ToArray)
        Assert.Equal(New String() {"DT", "Widget", "0123456789012", "Blue widget", "A1", "3", "0", "False", "False", "ea", "", "1", "3", ""}, r(1))
        Assert.Equal("", r(2)(0))
        ' The list comes back in ordinal key order, so 80-123 comes before 80-124.
        Assert.Equal(New String() {"S80-123_1001.txt", "S80-124_1002.txt"}, Listed("pending/"))
        Dim office As New Xml.XmlDocument
        ' officedata.xml sits at the user level, not under the device serial, and holds one FILE
        ' element per sent file.
        office.LoadXml(m_store.GetObjectString(Globals.base.S3BucketName, Globals.base(0) & "/officedata.xml"))
        Assert.StartsWith("False" & vbTab, office.SelectSingleNode("/FILES/FILE[@Name='settings.txt']").InnerText)
        Assert.NotNull(office.SelectSingleNode("/FILES/FILE[@Name='sites.txt']"))

        ' Status is compared as a Byte, the type of the column.
        Assert.Equal(CByte(Status.CheckedOut), m_qbd.Transaction.FindByTxnID("80-123").Status)
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM CheckedOut WHERE DeviceID = '" & Serial & "'")))
        Assert.Equal(3.0, CDbl(Scalar("SELECT LineQty FROM CheckedOutLines WHERE TxnID = '80-123'")))
        ' SubItems(2) is the status column of the checked-out list.
        Assert.Equal("Pending", Item("LVTxnsOut", "80-123").SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub ImportOfAReturnedOrderRecordsItsScansAndChecksItIn()
        Open()
        ExportBoth()
        Dim t As Txn = m_hh.GetTxns.Find(Function(x) x.TxnID = "80-123")
        t.Scan("0123456789012", 3)
        ' Saving to Completed and then calling Send is how the handheld returns the order to the
        ' store.
        t.Save(m_hh.Completed)
        m_transfer.Send(t)
        Click(m_form, "BtRefresh_Click")
        ' The refresh alone is not enough here: UpdateHHTxnStatus is what sets the status column
        ' to Returned, while 80-124, which was never sent back, shows In Process.
        Run(m_form, "UpdateHHTxnStatus")
        Assert.Equal("Returned", Item("LVTxnsOut", "80-123").SubItems(2).Text)
        Assert.Equal("In Process", Item("LVTxnsOut", "80-124").SubItems(2).Text)

        Item("LVTxnsOut", "80-123").Selected = True
        ' Import_Click works on the selected rows, so only 80-123 is imported.
        Click(m_form, "Import_Click")

        Assert.Equal(3.0, CDbl(Scalar("SELECT SUM(Qty) FROM ScanData WHERE TxnID = '80-123'")))
        Assert.Equal(3.0, m_qbd.TxnLine.FindRow("80-123", "Widget", "", "").ScanQty)
        Assert.Equal(CByte(Status.Completed), m_qbd.Transaction.FindByTxnID("80-123").Status)
        Assert.Equal("Widget", Scalar("SELECT Item FROM [Update] WHERE TxnID = '80-123'"))
        ' Only 80-124 remains checked out after the import.
        Assert.Equal("80-124", Scalar("SELECT TxnID FROM CheckedOut"))
        Assert.Equal(CByte(Status.CheckedOut), m_qbd.Transaction.FindByTxnID("80-124").Status)
        Assert.Empty(Listed("closed/"))
        ' The imported order leaves the checked-out list, and nothing is left in the device's
        ' closed folder.
        Assert.Null(Item("LVTxnsOut", "80-123"))
    End Sub

    <Fact>
    Public Sub AReturnedOrderWithNothingScannedIsCheckedInWithoutScans()
        Open()
        ExportBoth()
        Dim t As Txn = m_hh.GetTxns.Find(Function(x) x.TxnID = "80-124")
        t.Save(m_hh.Completed)
        m_transfer.Send(t)
        Click(m_form, "BtRefresh_Click")
        Run(m_form, "UpdateHHTxnStatus")

        Item("LVTxnsOut", "80-124").Selected = True
        Click(m_form, "Import_Click")

        ' With nothing scanned, no ScanData rows are written and the order goes back to Open
        ' instead of Completed.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM ScanData")))
        Assert.Equal(CByte(Status.Open), m_qbd.Transaction.FindByTxnID("80-124").Status)
        Assert.Equal("80-123", Scalar("SELECT TxnID FROM CheckedOut"))
    End Sub

    <Fact>
    Public Sub TimedImportTakesTheReturnedOrdersOfEveryDevice()
        Open()
        ExportBoth()
        Dim t As Txn = m_hh.GetTxns.Find(Function(x) x.TxnID = "80-124")
        ' Four of the ten ordered gloves are scanned, which is why the import below leaves the
        ' order Short.
        t.Scan("0456", 4)
        t.Save(m_hh.Completed)
        m_transfer.Send(t)

        ' The timer handler is called directly. It imports returned orders without any selection
        ' in the list.
        Click(m_form, "TimerS3Refresh_Tick")

        Assert.Equal(4.0, CDbl(Scalar("SELECT SUM(Qty) FROM ScanData WHERE TxnID = '80-124'")))
        Assert.Equal(CByte(Status.Short), m_qbd.Transaction.FindByTxnID("80-124").Status)
        Assert.Equal("80-123", Scalar("SELECT TxnID FROM CheckedOut"))
    End Sub

    <Fact>
    Public Sub DevicesAreTheUsersFoldersNamedInTheirInfoFileAndStayInDemo()
        ' A device of another cloud user is not this copy's.
        m_store.AddObjectString("1.0", Globals.base.S3BucketName, "someone/0FFF-01/version.txt")
        Open()
        Dim device As ComboBox = CType(Member(m_form, "CmbDevice"), ComboBox)
        ' The "someone" folder is not under Globals.base(0), so it is not listed as a device.
        Assert.Equal(1, device.Items.Count)
        Dim d As CloudDevice = CType(device.Items(0), CloudDevice)
        Assert.Equal(TriState.UseDefault, d.Registered)
        Assert.Equal("1.0.0.0", d.Version)
        Assert.False(CType(Member(m_form, "BtReg"), ToolStripButton).Enabled)

        d.Name = "Van 1 scanner"
        ' Setting Name writes the name and a CRLF to the device's deviceinfo.txt in the store.
        Assert.Equal("Van 1 scanner" & vbCrLf, m_store.GetObjectString(Globals.base.S3BucketName, Key("deviceinfo.txt")))
        ' No activation code is ever accepted: the device stays in its demo state.
        Using reg As New FrmDeviceRegInfo(d, "", -1, "Mobile Sales Order Verification", 1)
            CType(Member(reg, "TxtCode"), TextBox).Text = "0123456789ABCDEF"
            ' With this sixteen-character code, BtDone stays disabled.
            Assert.False(CType(Member(reg, "BtDone"), Button).Enabled)
        End Using
        d.SetReg("0123456789ABCDEF")
        Assert.Equal(TriState.UseDefault, d.Registered)
        ' SetReg leaves both the registration state and deviceinfo.txt unchanged.
        Assert.Equal("Van 1 scanner" & vbCrLf, m_store.GetObjectString(Globals.base.S3BucketName, Key("deviceinfo.txt")))

        ' A second handheld appears once the cloud data is refreshed, under its name.
        m_store.AddObjectString("Dock" & vbCrLf, Globals.base.S3BucketName, Globals.base(0) & "/0C2D-03/deviceinfo.txt")
        Click(m_form, "BtRefresh_Click")
        Dim devices As CloudDeviceList = CType(Member(m_form, "m_devices"), CloudDeviceList)
        ' AddNewItems is called until it returns False, so every device found by the refresh is
        ' added before the names are compared.
        While devices.AddNewItems()
        End While
        ' The existing device keeps its place and the new one follows it, each shown as name, " -
        ' " and serial.
        Assert.Equal(New String() {"Van 1 scanner - " & Serial, "Dock - 0C2D-03"}, devices.Select(Function(x) x.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub SetupSheetDrawsTheBarcodesOfTheCloudUser()
        Using sheet As Form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.FrmPrintS3DeviceSheet")), Form)
            ' Selecting index 1 fills the user and password boxes that are checked next.
            CType(Member(sheet, "CmbType"), ComboBox).SelectedIndex = 1
            Assert.Equal(Globals.base(0), CType(Member(sheet, "TxtUser"), TextBox).Text)
            Assert.Equal("pw", CType(Member(sheet, "TxtPass"), TextBox).Text)
            Dim doc As PrintDocument = CType(Member(sheet, "DocSetupSheet"), PrintDocument)
            ' 850 by 1100 pixels is a letter-size page at 100 pixels per inch; the margin bounds
            ' are inset by 50 on each side.
            Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), Nothing)
                ' BeginPrint runs before PrintPage, in the same order that PrintDocument.Print
                ' raises them.
                Run(sheet, "DocSetupSheet_BeginPrint", doc, New PrintEventArgs)
                Run(sheet, "DocSetupSheet_PrintPage", doc, e)
                Assert.False(e.HasMorePages)
                ' Bars are taller than any letter: count the bars of the four barcodes as the
                ' columns where black runs at least 20 pixels down.
                Dim bars As Integer = 0
                For x As Integer = 0 To page.Width - 1
                    Dim len As Integer = 0
                    For y As Integer = 0 To page.Height - 1
                        ' len counts the dark pixels running down the current column and resets on
                        ' a light one. It equals 20 only once per run, so a 60-pixel bar column
                        ' adds 1, not 41.
                        If page.GetPixel(x, y).R < 128 Then len += 1 Else len = 0
                        If len = 20 Then bars += 1
                    Next
                Next
                ' The count is of dark columns, not of bars. More than 40 over four barcodes means
                ' more than ten per barcode on average, and the count is shown if the assert
                ' fails.
                Assert.True(bars > 4 * 10, bars.ToString)
            End Using
        End Using
    End Sub
End Class
