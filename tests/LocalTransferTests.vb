Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports Mobile_Verification
Imports Verification
Imports Xunit

''' <summary>
''' DisableParallelization keeps this collection from running alongside any other. Each test here
''' sets the process-wide RAPI_DEVICE variable and replaces the shared Globals, so two tests running
''' together would see each other's device and database.
''' </summary>
<CollectionDefinition("RAPI_DEVICE", DisableParallelization:=True)>
Public Class RapiDeviceCollection
End Class

''' <summary>
''' The local mobile device screen (Verification's FrmTransfers) as the sales-order program's main window
''' opens it, over the ActiveSync stand-in: the handheld is the folder RAPI_DEVICE names, and the
''' handheld sales-order program (Mobile_Verification.Base as MobileSalesOrderVerification runs it) works in its program
''' folder there.
''' </summary>
<Collection("RAPI_DEVICE")>
Public Class LocalTransferTests
    Implements IDisposable

    ''' <summary>The handheld program, installed in its folder on the device.</summary>
    Private Class Handheld
        Inherits Mobile_Sales_Order_Verification.SalesOrderBase
        ''' <summary>
        ''' The environment variable is read on every get. A Handheld created after the constructor
        ''' has set RAPI_DEVICE therefore works in that test's own device folder. The constructor
        ''' and the tests create several instances, and all of them agree on the same folder.
        ''' </summary>
        Public Overrides ReadOnly Property AppPath() As String
            Get
                Return "file:" & Path.Combine(Environment.GetEnvironmentVariable("RAPI_DEVICE"), "Program Files", "Mobile Sales Order Verification")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The order's id. Together with the ref number 1001 given below, it names the export file: "S"
    ''' &amp; "80-123" &amp; "_" &amp; "1001" gives S80-123_1001.txt, which the export test opens.
    ''' </summary>
    Private Const TxnID As String = "80-123"
    ''' <summary>
    ''' The device's root folder, under the test's new folder. The Rapi files RapiDevice.txt,
    ''' Shell.log and MSOV.CAB are read or written here.
    ''' </summary>
    Private ReadOnly m_device As String
    Private ReadOnly m_main As Form
    Private ReadOnly m_qbd As QBData
    ''' <summary>
    ''' Set only by Connect, so it stays Nothing in a test that never connects, and Dispose checks
    ''' for that.
    ''' </summary>
    Private m_form As Form
    ' The program's globals as other tests left them, put back afterwards.
    Private ReadOnly m_globals() As Object = {Globals.AppPath, Globals.DbConn, Globals.base}

    ''' <summary>
    ''' Field initializers run before this body, so m_globals already holds the Globals from before
    ''' the changes below. xUnit makes a new instance for each test, so every test gets its own
    ''' device and app folder.
    ''' </summary>
    Public Sub New()
        Dim folder As String = TestFiles.NewFolder()
        m_device = Path.Combine(folder, "device")
        ' This must be set before the first New Handheld, because AppPath builds the device path
        ' from the variable.
        Environment.SetEnvironmentVariable("RAPI_DEVICE", m_device)
        ' A device with the compact framework and the handheld program on it.
        Directory.CreateDirectory(Path.Combine(m_device, "Windows"))
        File.WriteAllText(Path.Combine(m_device, "Windows", "GAC_mscorlib_v3_5_0_0_cneutral_1.dll"), "")
        ' The handheld's program folder and its exe. RunStartsTheProgramOnTheDevice expects the
        ' exe at this path.
        Dim prog As String = New Handheld().Folder
        Directory.CreateDirectory(prog)
        File.WriteAllText(Path.Combine(prog, "Mobile Sales Order Verification.exe"), "")

        Globals.AppPath = Path.Combine(folder, "app")
        Directory.CreateDirectory(Globals.AppPath)
        ' The connection class is taken from DbConn's declared field type, so the test builds
        ' whatever type Globals declares. The database file lies in the test's own app folder.
        Dim t As Type = GetType(Globals).GetField("DbConn").FieldType
        Globals.DbConn = CType(Activator.CreateInstance(t, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Globals.AppPath, "Verification.mdb")), DbConnection)
        Globals.base = New SalesOrderVerification.SalesOrderBase
        ' The main window is created by type name through reflection. The True argument lets
        ' Activator use a non-public parameterless constructor.
        m_main = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.MainForm"), True), Form)
        ' The screen is given the main window's own dataset, so the asserts read the same rows
        ' that the transfers change.
        m_qbd = CType(Member(m_main, "DsQbData"), QBData)

        ' A sales order of three widgets, as the QuickBooks back end loads it.
        m_qbd.ItemList.AddItemListRow("Widget", "Inventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False, "")
        ' An open order with ref number 1001 for Acme Corp. These values reappear in the export
        ' file name and in its HD line.
        m_qbd.Transaction.AddTransactionRow(TxnID, "Acme Corp", "1001", "", Now, Today, "", "", "", "", "", "", "", "", "", "", "", "", "", "", Today, "UPS", False, False, "", "", Status.Open, 3, 30, "", "")
        ' No Other 1 and 2: the item lacks the custom fields they show.
        m_qbd.TxnLine.AddTxnLineRow(TxnID, "Widget", "Blue widget", "Inventory", Nothing, Nothing, Status.Open, False, "A1", "0123456789012", False, 3, 0, 0, 3, False, False, "ea", 1, "Widget", "", "", "", "")
        ' AcceptChanges leaves every row Unchanged, as if the back end had just loaded it, so only
        ' changes made by the screen show as modified.
        m_qbd.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Forms are disposed first, then the back end, then the saved Globals are put back.
    ''' Globals.base is disposed before it is replaced, because a test may have swapped it for a new
    ''' one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_form IsNot Nothing Then m_form.Dispose()
        m_main.Dispose()
        Globals.base.Dispose()
        Environment.SetEnvironmentVariable("RAPI_DEVICE", Nothing)
        Globals.AppPath = CStr(m_globals(0))
        Globals.DbConn = m_globals(1)
        Globals.base = m_globals(2)
    End Sub

    ''' <summary>A private member of a form: a WithEvents control (a property) or a field.</summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        Const f As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        ' A property is looked up first: in VB a WithEvents variable is a property, so a field
        ' lookup by the same name would miss it. When neither a property nor a field exists,
        ' GetField returns Nothing and the call throws.
        Dim p As PropertyInfo = o.GetType().GetProperty(name, f)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType().GetField(name, f).GetValue(o)
    End Function

    ''' <summary>Clicks a button of the form (runs its private handler).</summary>
    Private Shared Sub Click(ByVal o As Object, ByVal handler As String)
        ' Only non-public instance handlers are found. Sender is passed as Nothing, so the handler
        ' must not rely on it.
        o.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>Opens the screen as the main window's menu does, and connects to the device.</summary>
    Private Function Connect() As Form
        ' The same constructor arguments the main window's menu would pass. "tester" is the user
        ' name that later appears as Who on the update rows checked in
        ' ScansOfAnImportAreReportedAsUpdatesWhenUpdatesAreOn.
        m_form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.FrmTransfers"), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, _
            New Object() {m_qbd, True, True, True, True, True, "tester", False, Today}, Nothing), Form)
        ' The form is shown first, so its Load runs before the connect handler uses its controls.
        m_form.Show()
        Click(m_form, "Connect_Click")
        Return m_form
    End Function

    Private Function List(ByVal name As String) As ListView
        Return CType(Member(m_form, name), ListView)
    End Function

    Private Sub Export()
        ' Export_Click works on the selected orders, so the single order is selected before the
        ' click.
        List("LVTxns").Items(0).Selected = True
        Click(m_form, "Export_Click")
    End Sub

    <Fact>
    Public Sub ExportWritesTheOrderIntoTheDevicesImportsAndChecksItOut()
        Connect()
        Assert.Equal(TxnID, List("LVTxns").Items(0).Text)
        Export()

        Dim inbox As String = Path.Combine(New Handheld().Folder, "Imports")
        ' The file name follows from TxnID and ref number: S80-123_1001.txt.
        Dim lines() As String = File.ReadAllLines(Path.Combine(inbox, "S80-123_1001.txt"))
        Dim hd() As String = lines(0).Split(ControlChars.Tab)
        ' Fields 0, 1, 2, 3 and 5 are compared; field 4 is left unchecked.
        Assert.Equal(New String() {"HD", TxnID, "1001", "Acme Corp", "Open"}, New String() {hd(0), hd(1), hd(2), hd(3), hd(5)})
        ' The DT line is only matched at its start. Its first fields follow the line row added in
        ' New: name, barcode, description, bin, quantity 3, then 0.
        Assert.StartsWith("DT" & vbTab & "Widget" & vbTab & "0123456789012" & vbTab & "Blue widget" & vbTab & "A1" & vbTab & "3" & vbTab & "0" & vbTab, lines(1))
        Assert.True(File.Exists(Path.Combine(inbox, "SETTINGS.txt")))
        Assert.True(File.Exists(Path.Combine(inbox, "SITES.txt")))
        ' Status is stored as a Byte, so the enum value is converted before comparing.
        Assert.Equal(CByte(Status.CheckedOut), m_qbd.Transaction.FindByTxnID(TxnID).Status)
        Assert.Equal(TxnID, Scalar("SELECT TxnID FROM CheckedOut"))
        Assert.Equal(3.0, Convert.ToDouble(Scalar("SELECT LineQty FROM CheckedOutLines")))
        ' SubItems(2) is the device status shown for a checked-out order.
        Assert.Equal("To Be Loaded", List("LVTxnsOut").Items(0).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub ImportOfAFilledOrderRecordsItsScansAndChecksItIn()
        Connect()
        Export()
        ' The handheld takes the order, scans the three widgets and opens its Send screen.
        Dim hh As New Handheld
        Dim transfer As New Transfer(hh)
        ' Receive returns 1, the one order taken out of Imports.
        Assert.Equal(1, transfer.Receive())
        Dim t As Txn = hh.GetTxns.Item(0)
        t.Scan("0123456789012", 3)
        ' Three scans of the three ordered widgets are saved as completed, so the order comes back
        ' Filled.
        t.Save(hh.Completed)
        transfer.Ready(hh.GetTxns)
        ' and a line of an item that the order does not hold, which is passed over
        File.AppendAllText(t.File, File.ReadAllLines(t.File)(1).Replace("Widget", "Gloves") & vbCrLf)

        ' The cast to Object makes the call late-bound, resolved at run time on the FrmTransfers
        ' instance.
        CType(m_form, Object).RefreshDisplay()
        Dim item As ListViewItem = List("LVTxnsOut").Items(0)
        Assert.Equal("Filled", item.SubItems(2).Text)
        item.Selected = True
        Click(m_form, "Import_Click")

        Assert.False(File.Exists(t.File))
        ' If the appended Gloves line had been taken, the sum would be 3 + 3 = 6. It stays 3
        ' because only the Widget line counts.
        Assert.Equal(3.0, Convert.ToDouble(Scalar("SELECT SUM(Qty) FROM ScanData WHERE TxnID = '80-123'")))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CheckedOut")))
        ' The scans also reach the dataset's line, not only the database.
        Assert.Equal(3.0, m_qbd.TxnLine(0).ScanQty)
        Assert.Equal(CByte(Status.Completed), m_qbd.Transaction.FindByTxnID(TxnID).Status)
        Assert.Equal(0, List("LVTxnsOut").Items.Count)
    End Sub
    <Fact>
    Public Sub DeviceStatusesComeFromItsImportsAndLStat()
        Connect()
        Export()
        ' The same ListViewItem is kept across refreshes; the asserts below show that
        ' RefreshDisplay updates its text in place.
        Dim out As ListViewItem = List("LVTxnsOut").Items(0)
        Assert.Equal("To Be Loaded", out.SubItems(2).Text)
        ' The handheld took the order (out of Imports) but is not on its Send screen: no LStat.txt.
        Dim hh As New Handheld
        Dim transfer As New Transfer(hh)
        transfer.Receive()
        CType(m_form, Object).RefreshDisplay()
        ' The file has left Imports, but there is no LStat.txt yet, so the status is In Process.
        Assert.Equal("In Process", out.SubItems(2).Text)
        ' On the Send screen, nothing scanned.
        transfer.Ready(hh.GetTxns)
        CType(m_form, Object).RefreshDisplay()
        ' On the Send screen with nothing scanned, the status shows Open.
        Assert.Equal("Open", out.SubItems(2).Text)

        ' An order that comes back open is taken off the handheld and checked in, with no scans.
        out.Selected = True
        Click(m_form, "Import_Click")
        Assert.Empty(hh.GetTxns)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CheckedOut")))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM ScanData")))
        Assert.Equal(CByte(Status.Open), m_qbd.Transaction.FindByTxnID(TxnID).Status)
    End Sub

    <Fact>
    Public Sub ScansOfAnImportAreReportedAsUpdatesWhenUpdatesAreOn()
        ' The Finally block puts UpdateOn back to False even when an assert inside fails, so later
        ' tests start with the setting off.
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("UpdateOn") = True
        Try
            Connect()
            Export()
            Dim hh As New Handheld
            Dim transfer As New Transfer(hh)
            transfer.Receive()
            Dim t As Txn = hh.GetTxns.Item(0)
            ' Two of the three ordered widgets are scanned, so the device reports Short.
            t.Scan("0123456789012", 2)
            t.Save(hh.Completed)
            transfer.Ready(hh.GetTxns)
            CType(m_form, Object).RefreshDisplay()
            Assert.Equal("Short", List("LVTxnsOut").Items(0).SubItems(2).Text)
            List("LVTxnsOut").Items(0).Selected = True
            Click(m_form, "Import_Click")
        Finally
            cfg("UpdateOn") = False
        End Try

        Assert.Equal(CByte(Status.Short), m_qbd.Transaction.FindByTxnID(TxnID).Status)
        Dim u As QBData.UpdateRow = m_qbd.Update(0)
        ' One update row records the shortfall: ref number, customer, item, the 2 scanned, and the
        ' user passed to the screen.
        Assert.Equal(New Object() {"1001", "Acme Corp", "Widget", 2.0, "tester"}, New Object() {u.RefN, u.Entity, u._Item, u.Qty, u.Who})
        Assert.Equal(2.0, Convert.ToDouble(Scalar("SELECT Qty FROM [Update] WHERE TxnID = '80-123'")))
    End Sub

    <Fact>
    Public Sub CheckedOutOrdersStayCheckedOutWhenTheProgramLoadsThemAgain()
        Connect()
        Export()
        ' Closing the screen before the restart shows that the checked-out state does not depend
        ' on the open form.
        m_form.Close()
        ' The next start: a new back end loads the order from the company file again.
        Globals.base.Dispose()
        Globals.base = New SalesOrderVerification.SalesOrderBase
        Dim t As QBData.TransactionRow = m_qbd.Transaction.FindByTxnID(TxnID)
        ' The status is set back to Open by hand, as a fresh load would leave it. The assert then
        ' shows that SetAllLineStatus itself restores CheckedOut.
        t.Status = Status.Open
        Globals.base.SetAllLineStatus(m_qbd)
        Assert.Equal(CByte(Status.CheckedOut), t.Status)
    End Sub

    <Fact>
    Public Sub FiltersHideTheOrdersOfUncheckedStatuses()
        Connect()
        Assert.Equal(1, List("LVTxns").Items.Count)
        ' The button turns off the Open filter; the only order is Open, so the list empties.
        CType(Member(m_form, "BtOpen"), ToolStripButton).PerformClick()
        Assert.Equal(0, List("LVTxns").Items.Count)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheDeviceTypeFromDevicesTxtAndClosingRemovesTheWorkFolders()
        Dim mobile As String = Path.Combine(Globals.AppPath, "Mobile")
        Directory.CreateDirectory(mobile)
        File.Copy(Path.Combine(TestFiles.RepoRoot(), "SalesOrderVerification", "src", "Mobile", "Devices.txt"), Path.Combine(mobile, "Devices.txt"))
        ' The device reports its ID, OS major version and OEM string. The device type shown is
        ' matched against the copied Devices.txt.
        File.WriteAllLines(Path.Combine(m_device, "RapiDevice.txt"), New String() {"ID=0A1B-02", "OsVerMajor=5", "Oem=Hand Held Products Dolphin 7600"})
        Connect()
        Assert.Equal("Dolphin 7600", CType(Member(m_form, "LblDeviceType"), Label).Text)
        Assert.Equal("Connected to Unnamed Device: 0A1B-02", CType(Member(m_form, "LblStatus"), Label).Text)
        ' Connecting creates the Exports work folder, and closing the form removes it along with
        ' Imports and Temp.
        Assert.True(Directory.Exists(Path.Combine(Globals.AppPath, "Exports")))
        m_form.Close()
        Assert.False(Directory.Exists(Path.Combine(Globals.AppPath, "Exports")))
        Assert.False(Directory.Exists(Path.Combine(Globals.AppPath, "Imports")))
        Assert.False(Directory.Exists(Path.Combine(Globals.AppPath, "Temp")))
    End Sub
    <Fact>
    Public Sub RenameNamesTheDeviceInTheDeviceList()
        Connect()
        ' Answer the name dialog once it is open.
        Dim answer As New Timer With {.Interval = 100}
        ' MuRename_Click opens the name dialog modally and blocks. This Windows Forms timer ticks
        ' inside the dialog's message loop. It is stopped before the dialog is answered, so it
        ' acts only once.
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.Name = "frmNewName" Then
                                            answer.Stop()
                                            CType(Member(f, "TextBox1"), TextBox).Text = "Van 1"
                                            CType(Member(f, "BtOk"), Button).PerformClick()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Click(m_form, "MuRename_Click")
        ' Disposal waits until the handler has returned, after the dialog has closed.
        answer.Dispose()

        Assert.Equal("Van 1", Scalar("SELECT Name FROM DeviceList"))
        Assert.Equal("Connected to Van 1", CType(Member(m_form, "LblStatus"), Label).Text)
    End Sub

    <Fact>
    Public Sub InstallCopiesTheProgramsCabToTheDeviceAndStartsItsInstaller()
        ' The program's Mobile folder as it ships; a Dolphin 7600 with the compact framework and its scanner support.
        My.Computer.FileSystem.CopyDirectory(Path.Combine(TestFiles.RepoRoot(), "SalesOrderVerification", "src", "Mobile"), Path.Combine(Globals.AppPath, "Mobile"))
        File.WriteAllLines(Path.Combine(m_device, "RapiDevice.txt"), New String() {"ID=0A1B-02", "OsVerMajor=5", "Oem=Hand Held Products Dolphin 7600"})
        ' The IrDA assembly in the device's Windows folder and Scanner.dll in the program folder
        ' make the device look fully set up for the install.
        File.WriteAllText(Path.Combine(m_device, "Windows", "GAC_System.Net.IrDA_v3_5_0_0_cneutral_1.dll"), "")
        File.WriteAllText(Path.Combine(New Handheld().Folder, "Scanner.dll"), "")
        Connect()
        Click(m_form, "MuInstall_Click")

        ' The first line Shell.log records is the installer command for the copied CAB. The CAB
        ' itself is gone from the device root afterwards.
        Assert.Equal("\Windows\wceload.exe /noaskdest /delete 2 ""\MSOV.CAB""", File.ReadAllLines(Path.Combine(m_device, "Shell.log"))(0))
        Assert.False(File.Exists(Path.Combine(m_device, "MSOV.CAB")))
        ' Install ends by disconnecting, as the handheld restarts.
        Assert.Equal("Not Connected", CType(Member(m_form, "LblStatus"), Label).Text)
    End Sub

    <Fact>
    Public Sub RunStartsTheProgramOnTheDevice()
        Connect()
        Click(m_form, "MuRun_Click")
        Dim exe As String = "\Program Files\Mobile Sales Order Verification\Mobile Sales Order Verification.exe"
        ' The first logged line is expected to hold the program's device path twice, separated by
        ' a space.
        Assert.Equal(exe & " " & exe, File.ReadAllLines(Path.Combine(m_device, "Shell.log"))(0))
    End Sub
End Class
