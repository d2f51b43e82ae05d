Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports SalesOrderVerification
Imports Verification
Imports Xunit

''' <summary>
''' The desktop verification program's main window on a copy of the example company file: fetching
''' sales orders, scanning them (barcodes, names, serial and lot numbers, a serial scanner's reads), Done
''' and Cancel, the update messages, and the window's start, menus and frame messages.
''' </summary>
<Collection("Sales order program")>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Start copies this file into each new folder, so no test changes the repository's copy.
    ''' </summary>
    Private Shared ReadOnly Example As String = Path.Combine(RepoRoot(), "SalesOrderVerification", "example", "Company.xml")
    ''' <summary>
    ''' Both public and non-public members are searched, so the helpers reach the form's private
    ''' handlers and fields.
    ''' </summary>
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

#Region "The window, as the program starts it"

    ''' <summary>The settings the tests change, at their defaults before and after each test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' These settings are put back to their defaults here, which also runs from New, so each
        ' test begins and ends with these values.
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("UpdateOn") = True
        cfg("AutoUpdate") = False
        cfg("UpdateType") = CShort(UpdateType.Print)
        cfg("LidSerial") = False
        cfg("LidLot") = False
        cfg("QtyBarcode") = False
        cfg("LoginOn") = False
        cfg("ScSerial") = False
        cfg("SitesOn") = False
        cfg("ShowOpen") = True
    End Sub

    Public Sub New()
        ' Dispose runs here, so the defaults are in place before the test changes anything.
        Dispose()
    End Sub

    ''' <summary>The main window as Sub Main opens it, in folder (a new one with a copy of the example company file), shown.</summary>
    Private Shared Function Start(ByRef folder As String) As Form
        ' Nothing means a new folder with a fresh copy of the company file. Passing back an
        ' earlier folder reopens its database and company file, as the restart steps in the tests
        ' do.
        If folder Is Nothing Then
            folder = NewFolder()
            File.Copy(Example, Path.Combine(folder, "Company.xml"))
        End If
        ' The QuickBooks back end is pointed at the folder's copy. YesToTheConnectQuestion… clears
        ' this variable to make a connection fail.
        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", Path.Combine(folder, "Company.xml"))
        Globals.AppPath = folder
        Globals.Version = "1.0.0.0"
        Globals.DbConn = CType(Activator.CreateInstance(GetType(Globals).GetField("DbConn").FieldType, "Data Source=" & Path.Combine(folder, "Verification.mdb")), DbConnection)
        Globals.base = New SalesOrderBase
        ' The True argument allows MainForm's non-public constructor.
        Dim f As Form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.MainForm"), True), Form)
        f.Show()
        ' DoEvents runs the window messages queued by Show before the test goes on.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Member(ByVal f As Object, ByVal name As String) As Object
        ' A property is tried first, because WithEvents controls are properties in VB.
        Dim p As PropertyInfo = f.GetType.GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(f, Nothing)
        Return f.GetType.GetField(name, Flags).GetValue(f)
    End Function

    Private Shared Function [Call](ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The overload is chosen from the runtime types of the arguments. For example, "SN-1"
        ' selects a String parameter and a TransactionRow selects LoadTxn's row parameter. An
        ' argument of Nothing would throw here, since a.GetType has no object to run on.
        Dim types As Type() = Array.ConvertAll(args, Function(a) a.GetType)
        Return f.GetType.GetMethod(name, Flags, Nothing, types, Nothing).Invoke(f, args)
    End Function

    ''' <summary>Clicks a control's handler (sender Nothing).</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal handler As String)
        f.GetType.GetMethod(handler, Flags).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the next modal window (a message, a dialog) of this thread from a timer, which the
    ''' modal window's own message loop runs.
    ''' </summary>
    Private Shared Sub Answer(ByVal act As Action(Of Form))
        ' Answer must be called before the call that opens the modal window, because ShowDialog
        ' blocks. The Windows Forms timer only ticks while a message loop runs, and the modal
        ' window's own loop provides one.
        Dim t As New Windows.Forms.Timer
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms
                                   ' Only a visible modal form created on this thread is answered.
                                   ' A timer that has not yet met one keeps ticking every 100 ms.
                                   If w.Modal AndAlso w.Visible AndAlso Not w.InvokeRequired Then
                                       ' The timer is stopped before act runs, so one Answer
                                       ' handles one window.
                                       t.Stop()
                                       act(w)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks the button of a modal window that has that text.</summary>
    Private Shared Sub Press(ByVal w As Form, ByVal text As String)
        For Each c As Control In w.Controls
            ' The ampersand that marks an access key is removed, so "&Yes" matches "Yes". Buttons
            ' are searched at the top level and one container level down.
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
            If c.HasChildren Then
                For Each b As Control In c.Controls
                    If TypeOf b Is Button AndAlso b.Text.Replace("&", "") = text Then
                        CType(b, Button).PerformClick()
                        Exit Sub
                    End If
                Next
            End If
        Next
        ' When no button has that text, the window is closed. A modal window closed this way
        ' returns Cancel, so the waiting call still goes on.
        w.Close()
    End Sub

    ''' <summary>Get Sales Orders with the dialog answered: the orders of 1 December; andThen answers the next modal window.</summary>
    Private Shared Sub Fetch(ByVal f As Form, Optional ByVal andThen As Action(Of Form) = Nothing)
        Answer(Sub(w)
                   ' The date range is set through late-bound property calls on the dialog.
                   CallByName(w, "FromDate", CallType.Let, #12/1/2026#)
                   CallByName(w, "ToDate", CallType.Let, #12/1/2026#)
                   ' Setting DialogResult on a modal dialog closes it.
                   w.DialogResult = DialogResult.OK
                   ' The next Answer is armed from inside this one, before the dialog returns. It
                   ' is therefore already waiting when the fetch opens its next modal window.
                   If andThen IsNot Nothing Then Answer(andThen)
               End Sub)
        Click(f, "BtGetTxns_Click")
    End Sub

    ''' <summary>Starts a new window and chooses the company file on the first start's question.</summary>
    Private Shared Function StartNew(ByRef folder As String) As Form
        folder = Nothing
        ' Armed before Start, because the first start's question opens while the window is being
        ' shown.
        Answer(Sub(w) Press(w, "OK"))
        Dim f As Form = Start(folder)
        ' The wait lasts up to 20 seconds for QBFileInfo to get its row, which shows the company
        ' file was chosen. After the timeout the window is returned regardless.
        Dim until As Date = Now.AddSeconds(20)
        Do While Data(f).QBFileInfo.Count = 0 AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return f
    End Function

    Private Shared Function Data(ByVal f As Form) As QBData
        Return CType(Member(f, "DsQbData"), QBData)
    End Function

    ''' <summary>Shows the order on the detail tab.</summary>
    Private Shared Sub OpenOrder(ByVal f As Form, ByVal refn As String)
        ' Index 0 throws when no order has that ref number.
        Dim t As QBData.TransactionRow = CType(Data(f).Transaction.Select("RefN = '" & refn & "'")(0), QBData.TransactionRow)
        [Call](f, "LoadTxn", t)
        CType(Member(f, "Tabs"), TabControl).SelectedTab = CType(Member(f, "TabPageDetail"), TabPage)
        Application.DoEvents()
    End Sub

    Private Shared Sub Scan(ByVal f As Form, ByVal code As String)
        [Call](f, "DoScan", code)
    End Sub

    ''' <summary>A new window with serial or lot detail on (setting), order 1001 open, a hammer scanned and the line-items tab shown.</summary>
    Private Shared Function StartOnLineItems(ByVal setting As String) As Form
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        ' LoadSettings makes the window read the changed setting.
        Settings()(setting) = True
        [Call](f, "LoadSettings")
        Fetch(f)
        OpenOrder(f, "1001")
        ' One hammer is scanned so the line has an item to which serial or lot values can belong.
        Scan(f, "Hammer")
        CType(Member(f, "Tabs"), TabControl).SelectedTab = CType(Member(f, "TabPageLineItems"), TabPage)
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Total(ByVal f As Form, ByVal item As String) As QBData.TxnLineTotalRow
        Return CType(Data(f).TxnLineTotal.Select("Name = '" & item & "'")(0), QBData.TxnLineTotalRow)
    End Function

    Private Shared Function Locked(ByVal f As Form) As Boolean
        ' ScanLock is True while the open order holds scans not yet ended by Done or Cancel.
        Return CBool(Member(f, "ScanLock"))
    End Function

#End Region

#Region "Jobs"

    <Fact>
    Public Sub ScansCompleteALineAndDoneKeepsThemAfterARestart()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        ' the company file chosen at the first start names the window and allows fetching
        Assert.Contains("Company", f.Text)
        Fetch(f)
        OpenOrder(f, "1001")

        ' All three ways of naming the item count as the same hammer.
        Scan(f, "012345000017")          ' barcode
        Scan(f, "Hardware:Hammer")       ' name
        Scan(f, "Hammer")                ' short name
        ' Three of the line's four hammers are scanned, so the line is Short.
        Assert.Equal(CByte(Globals.Status.Short), Total(f, "Hardware:Hammer").Status)
        Scan(f, "012345000017")
        Assert.Equal(4.0, Total(f, "Hardware:Hammer").ScanQty)
        ' The fourth scan makes 4 of 4, and the line is Completed.
        Assert.Equal(CByte(Globals.Status.Completed), Total(f, "Hardware:Hammer").Status)
        Assert.True(Locked(f))

        ' an unknown scan is an error, which blocks Done until a click clears it
        Scan(f, "999")
        Dim err As QBData.ScanErrorsRow = Assert.Single(Data(f).ScanErrors)
        Assert.Equal(CByte(ScanErrorCode.ScanNotFound), err.Type)
        Answer(Sub(w) Press(w, "OK"))
        ' Done is refused while the error is unacknowledged; the message is answered with OK, and
        ' no scans are saved.
        Click(f, "BtDone_Click")
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM ScanData")))
        Answer(Sub(w) Press(w, "OK"))
        ' Clicking the error's cell acknowledges it; the message the click shows is answered with
        ' OK.
        [Call](f, "GridErrors_CellClick", Member(f, "GridErrors"), New DataGridViewCellEventArgs(0, 0))
        Assert.Equal(CByte(ScanStatus.Ack), err.Status)

        ' With the error acknowledged, Done saves the four scans and releases the lock.
        Click(f, "BtDone_Click")
        Assert.False(Locked(f))
        Assert.Equal(4.0, CDbl(Scalar("SELECT SUM(Qty) FROM ScanData WHERE Item = 'Hardware:Hammer'")))
        ' the update message of the scan, and the order's status from its lines
        Assert.Equal("Hardware:Hammer", Scalar("SELECT Item FROM [Update]"))
        Assert.Equal(CByte(Globals.Status.Short), Data(f).Transaction.FindByTxnID("1001").Status)
        f.Close()

        ' a restart opens the same company file, and fetching brings the scans back
        f = Start(folder)
        Assert.Contains("Company", f.Text)
        Fetch(f)
        ' Fetching restores the saved total of 4 and the line's Completed status.
        Assert.Equal(4.0, Total(f, "Hardware:Hammer").ScanQty)
        Assert.Equal(CByte(Globals.Status.Completed), Total(f, "Hardware:Hammer").Status)
        Assert.Equal(1, Data(f).Update.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub SerialNumbersOfALineAreSavedAndComeBack()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Settings()("LidSerial") = True
        [Call](f, "LoadSettings")
        Fetch(f)
        OpenOrder(f, "1001")
        Dim tabs As TabControl = CType(Member(f, "Tabs"), TabControl)
        Dim detail As TabPage = tabs.SelectedTab
        tabs.SelectedTab = CType(Member(f, "TabPageLineItems"), TabPage)
        Application.DoEvents()
        ' The window chooses the serial mode by itself from the LidSerial setting.
        Assert.True(CType(Member(f, "RBLISerial"), RadioButton).Checked)

        ' more serial numbers than items scanned: one error, however many serials
        [Call](f, "ScanLITextChanged", "SN-1")
        [Call](f, "ScanLITextChanged", "SN-2")
        ' Both serials are stored even though no hammer is scanned yet, giving two values for zero
        ' items.
        Assert.Equal(2, Data(f).LineDetailData.Count)
        Assert.Equal(CByte(ScanErrorCode.LIOver), Assert.Single(Data(f).ScanErrors).Type)
        tabs.SelectedTab = detail
        ' Two hammers are scanned to match the two serials.
        Scan(f, "Hammer")
        Scan(f, "Hammer")
        tabs.SelectedTab = CType(Member(f, "TabPageLineItems"), TabPage)
        ' the same serial again is an error, not a second value; the items now match the serials
        [Call](f, "ScanLITextChanged", "SN-1")
        Assert.Equal(2, Data(f).LineDetailData.Count)
        Dim err As QBData.ScanErrorsRow = Assert.Single(Data(f).ScanErrors)
        Assert.Equal(CByte(ScanErrorCode.LIExisits), err.Type)
        ' The error is acknowledged directly on its row, so Done is not refused.
        err.Status = CByte(ScanStatus.Ack)

        Click(f, "BtDone_Click")
        Assert.False(Locked(f))
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM LineDetailData WHERE Item = 'Hardware:Hammer' AND TxnID = '1001'")))
        ' Each saved serial also gives one UpdateLI row.
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM UpdateLI")))
        f.Close()

        f = Start(folder)
        Fetch(f)
        Assert.Equal(2, Data(f).LineDetailData.Count)
        ' The row is keyed by item, order, value, site and bin; site and bin are empty here.
        Assert.NotNull(Data(f).LineDetailData.FindBy_ItemTxnIDValueSiteBin("Hardware:Hammer", "1001", "SN-2", "", ""))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletingASerialNumberDropsItAndItsErrors()
        Dim f As Form = StartOnLineItems("LidSerial")
        [Call](f, "ScanLITextChanged", "SN-1")
        [Call](f, "ScanLITextChanged", "SN-1")
        Assert.Single(Data(f).ScanErrors)

        Dim grid As DataGridView = CType(Member(f, "GridLineItem"), DataGridView)
        ' BtLIDelete_Click acts on the grid's current cell, so the only row's value cell is made
        ' current first.
        grid.CurrentCell = grid.Rows(0).Cells("DGCLIValue")
        Click(f, "BtLIDelete_Click")
        Assert.Empty(Data(f).LineDetailData)
        ' The LIExisits error raised by the repeated SN-1 goes away with the serial.
        Assert.Empty(Data(f).ScanErrors)
        f.Close()
    End Sub

    <Fact>
    Public Sub AnUpdateMessageIsSentAsAToDo()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        ' The update messages are sent as to-dos to the company file instead of being printed.
        Settings()("UpdateType") = CShort(UpdateType.ToDo)
        [Call](f, "LoadSettings")
        Fetch(f)
        OpenOrder(f, "1001")
        Scan(f, "Hammer")
        Click(f, "BtDone_Click")
        Assert.Equal(1, Data(f).Update.Count)

        CType(Member(f, "Tabs"), TabControl).SelectedTab = CType(Member(f, "TabPageReport"), TabPage)
        Application.DoEvents()
        Click(f, "BtReportSelectAll_Click")
        ' Sending empties the update list, both in the dataset and in the database table.
        Click(f, "BtReportSend_Click")

        Assert.Empty(Data(f).Update)
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM [Update]")))
        Dim todo As XElement = Assert.Single(XDocument.Load(Path.Combine(folder, "Company.xml")).Root.Element("ToDos").Elements("ToDo"))
        ' XElement.ToString writes a tab inside an attribute as &#x9;, so it is turned back into a
        ' tab before matching. The final 1 is the one hammer scanned.
        Assert.Contains("1001" & vbTab & "Acme Builders" & vbTab & "Hardware:Hammer" & vbTab & "1", todo.ToString.Replace("&#x9;", vbTab))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletingAnUpdateMessageTakesItsScansBack()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Fetch(f)
        OpenOrder(f, "1001")
        Scan(f, "Hammer")
        Scan(f, "Hammer")
        Click(f, "BtDone_Click")
        CType(Member(f, "Tabs"), TabControl).SelectedTab = CType(Member(f, "TabPageReport"), TabPage)
        Application.DoEvents()
        Click(f, "BtReportSelectAll_Click")
        ' Deleting the update message undoes the two saved hammer scans.
        Click(f, "BtReportDelete_Click")

        Assert.Empty(Data(f).Update)
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM [Update]")))
        Assert.Equal(0.0, CDbl(Scalar("SELECT SUM(Qty) FROM ScanData")))
        ' The line is found by order, item, site "Main Warehouse" and empty bin, and its scan
        ' count is back to 0.
        Assert.Equal(0.0, Data(f).TxnLine.FindRow("1001", "Hardware:Hammer", "Main Warehouse", "").ScanQty)
        f.Close()
    End Sub

#End Region

#Region "Rules and error paths"

    <Fact>
    Public Sub OverScansRemovesAndCancel()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Fetch(f)
        OpenOrder(f, "1001")
        For i As Integer = 1 To 5
            Scan(f, "Hammer")
        Next
        ' Five scans against a line of 4 make the line Over, with one Over error for the order.
        Assert.Equal(CByte(Globals.Status.Over), Total(f, "Hardware:Hammer").Status)
        Assert.Equal(CByte(ScanErrorCode.Over), Assert.Single(Data(f).ScanErrors).Type)

        ' Cancel drops the scans and their errors
        Click(f, "BtCancel_Click")
        Assert.Equal(0.0, Total(f, "Hardware:Hammer").ScanQty)
        Assert.Empty(Data(f).ScanErrors)
        Assert.False(Locked(f))

        ' nothing to remove from: refused, with an error
        CType(Member(f, "RBDetailRemove"), RadioButton).Checked = True
        ' After Cancel the line has 0 scanned, so a remove scan is refused and the count stays 0.
        Scan(f, "Hammer")
        Assert.Equal(0.0, Total(f, "Hardware:Hammer").ScanQty)
        Assert.Equal(CByte(ScanErrorCode.Remove), Assert.Single(Data(f).ScanErrors).Type)
        f.Close()
    End Sub

    <Fact>
    Public Sub DoneWithoutUpdateMessagesSavesTheScansOnce()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Settings()("UpdateOn") = False
        Fetch(f)
        OpenOrder(f, "1001")
        Scan(f, "Hammer")
        Click(f, "BtDone_Click")
        Assert.False(Locked(f))
        ' A second Done saves nothing more: the sum stays 1, not 2.
        Click(f, "BtDone_Click")
        Assert.Equal(1.0, CDbl(Scalar("SELECT SUM(Qty) FROM ScanData")))
        Assert.Empty(Data(f).Update)
        f.Close()
    End Sub

    <Fact>
    Public Sub ALotScannedAgainAddsUpOnTheLineAndOnThePackingSlip()
        Dim f As Form = StartOnLineItems("LidLot")
        Assert.True(CType(Member(f, "RBLILot"), RadioButton).Checked)
        Dim qty As NumericUpDown = CType(Member(f, "NUDLIQty"), NumericUpDown)
        ' The quantity box gives the quantity of the next lot value scanned.
        qty.Value = 2
        [Call](f, "ScanLITextChanged", "LOT-7")
        qty.Value = 3
        [Call](f, "ScanLITextChanged", "LOT-7")
        ' The same lot scanned with 2 and then 3 gives one row of 2 + 3 = 5.
        Assert.Equal(5.0, Assert.Single(Data(f).LineDetailData).Qty)
        Assert.Equal(5.0, Data(f).PackSlipLIDetail.FindBy_ItemValue("Hardware:Hammer", "LOT-7").Qty)
        f.Close()
    End Sub

    <Fact>
    Public Sub ASerialScanThatArrivesInPiecesIsScannedWhole()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Fetch(f)
        OpenOrder(f, "1001")
        ' a scanner that ends each scan with CR/LF, its scan read from the port in two pieces
        f.GetType.GetField("m_BreakCRLF", Flags).SetValue(f, True)
        [Call](f, "ComScannerDetailIn", "Ham")
        ' "Ham" arrives without an ending and so is not scanned yet. The second piece ends the
        ' scan, and "Hammer" counts once, with no error for the partial text.
        [Call](f, "ComScannerDetailIn", "mer" & vbCrLf)
        Assert.Empty(Data(f).ScanErrors)
        Assert.Equal(1.0, Total(f, "Hardware:Hammer").ScanQty)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheLineItemsRowViewEmptiesWhenItsRowIsCleared()
        Dim v As New TxnItemRowView
        Dim col As New TxnItemRowViewColumn
        ' The column shows the row's Name, or "-" when the view has no row.
        col.DataColumn = "Name"
        col.DefaultValue = "-"
        v.Items.Add(col)
        Dim t As New DataTable
        t.Columns.Add("Name")
        v.Data = t.Rows.Add("Hardware:Hammer")
        ' The value is at column 1, row 0 of the view's private layout panel.
        Dim value As Control = CType(Member(v, "Pan"), TableLayoutPanel).GetControlFromPosition(1, 0)
        Assert.Equal("Hardware:Hammer", value.Text)
        v.Data = Nothing
        Assert.Equal("-", value.Text)
    End Sub

    ''' <summary>
    ''' QuickBooks without the company file open: Yes to the question tries again (the file is open
    ''' by then) and fetches; a new company id is not written without a connection.
    ''' </summary>
    <Fact>
    Public Sub YesToTheConnectQuestionTriesAgainAndNoConnectionWritesNoNewID()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Dim company As String = Environment.GetEnvironmentVariable("QB_COMPANY_FILE")
        ' With no company file named, the fetch cannot connect and asks whether to try again.
        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", Nothing)
        Dim asked As Integer = 0
        Fetch(f, Sub(m)
                     asked += 1
                     ' The file is named again before Yes is pressed, so the second try connects.
                     Environment.SetEnvironmentVariable("QB_COMPANY_FILE", company)
                     Press(m, "Yes")
                 End Sub)
        ' The question came once, and the retried fetch brought order 1001.
        Assert.Equal(1, asked)
        Assert.Equal("1001", Assert.Single(Data(f).Transaction).RefN)

        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", Nothing)
        Dim id As Guid = Data(f).QBFileInfo(0).QBFileID
        Answer(Sub(m) Press(m, "No"))
        ' Without a connection, and with No pressed, RedoCompanyGUID returns Guid.Empty and leaves
        ' the stored company id unchanged.
        Assert.Equal(Guid.Empty, Globals.base.RedoCompanyGUID(Data(f).QBFileInfo(0)))
        Assert.Equal(id, Data(f).QBFileInfo(0).QBFileID)
        f.Close()
    End Sub

    <Fact>
    Public Sub AQuantityBarcodeSetsTheNextScansQuantity()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("QtyBarcode") = True
        cfg("QtyPrefix") = "Q"
        cfg("QtySuffix") = "X"
        [Call](f, "LoadSettings")
        Fetch(f)
        OpenOrder(f, "1001")
        ' "Q" & "3" & "X" is a quantity barcode: it is taken as no error, and it sets the next
        ' scan to 3.
        Scan(f, "Q3X")
        Assert.Empty(Data(f).ScanErrors)
        Scan(f, "Hammer")
        Assert.Equal(3.0, Total(f, "Hardware:Hammer").ScanQty)
        ' Only the next scan uses 3; the one after counts 1, so 3 + 1 = 4.
        Scan(f, "Hammer")
        Assert.Equal(4.0, Total(f, "Hardware:Hammer").ScanQty)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheChosenSiteTakesOnlyItsOwnLines()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Settings()("SitesOn") = True
        Fetch(f)
        Dim sites As ComboBox = CType(Member(f, "CmbSite"), ComboBox)
        ' With sites on, the fetched orders give two sites to choose from.
        Assert.Equal(2, sites.Items.Count)
        sites.SelectedItem = "Van 1"
        OpenOrder(f, "1001")
        ' the hammer's line is at the other site
        Scan(f, "Hammer")
        Assert.Equal(CByte(ScanErrorCode.ScanNotFound), Assert.Single(Data(f).ScanErrors).Type)
        ' Cancel clears the error and the lock before the other site is chosen.
        Click(f, "BtCancel_Click")
        sites.SelectedItem = "Main Warehouse"
        OpenOrder(f, "1001")
        Scan(f, "Hammer")
        Assert.Equal(1.0, Total(f, "Hardware:Hammer").ScanQty)
        f.Close()
    End Sub

    <Fact>
    Public Sub AScannerPortThatCannotBeOpenedIsOfferedToBeTurnedOff()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        Fetch(f)
        ' These are set after the fetch, so only opening an order tries to open the port.
        Settings()("ScSerial") = True
        Settings()("Port") = "COM99"
        Dim asked As String = Nothing
        Answer(Sub(w)
                   asked = w.Text
                   Press(w, "Yes")
               End Sub)
        OpenOrder(f, "1001")
        Assert.Equal("Scanner Failed", asked)
        ' Yes to the "Scanner Failed" question turns the serial scanner off in the saved settings.
        Assert.False(CBool(Settings()("ScSerial")))
        ' scanning goes on through the scan box
        Scan(f, "Hammer")
        Assert.Equal(1.0, Total(f, "Hardware:Hammer").ScanQty)
        f.Close()
    End Sub

    ''' <summary>
    ''' Against the remaining quantity, a scan count of 0 gives Open, one below gives Short, one
    ''' equal gives Completed and one above gives Over. A closed line is Closed whatever was
    ''' scanned, and the Non-Scannable type gives NonScanable. In the negative row, -3 scanned
    ''' against -2 remaining gives Over.
    ''' </summary>
    <Theory>
    <InlineData("Inventory", False, 0.0, 4.0, Globals.Status.Open)>
    <InlineData("Inventory", False, 3.0, 4.0, Globals.Status.Short)>
    <InlineData("Inventory", False, 4.0, 4.0, Globals.Status.Completed)>
    <InlineData("Inventory", False, 5.0, 4.0, Globals.Status.Over)>
    <InlineData("Inventory", False, -3.0, -2.0, Globals.Status.Over)>
    <InlineData("Inventory", True, 1.0, 4.0, Globals.Status.Closed)>
    <InlineData("Non-Scannable", False, 0.0, 4.0, Globals.Status.NonScanable)>
    Public Sub LineStatusFollowsTheCounts(ByVal type As String, ByVal closed As Boolean, ByVal scan As Double, ByVal remaining As Double, ByVal expected As Globals.Status)
        ' Each case gets its own app folder before the base class is created.
        Globals.AppPath = NewFolder()
        Dim b As New QBAccountBase.QBBaseClass
        Dim qbd As New QBData
        Dim l As QBData.TxnLineRow = qbd.TxnLine.NewTxnLineRow
        ' Status starts at 0, so the asserted value comes only from SetLineStatus.
        l.TxnID = "T" : l.Name = "I" : l.Type = type : l.IsClosed = closed : l.ScanQty = scan : l.RemQty = remaining : l.Status = 0
        b.SetLineStatus(l)
        Assert.Equal(CByte(expected), l.Status)
    End Sub

    <Fact>
    Public Sub CaptionsFiltersAndLogOn()
        Dim folder As String = Nothing
        Dim f As Form = StartNew(folder)
        ' the class and date captions show only with text
        CType(Member(f, "LblClass"), Label).Text = ""
        ' An empty caption hides its label; text in the date caption shows its label.
        Assert.False(CType(Member(f, "LblClassLab"), Label).Visible)
        CType(Member(f, "LblFromDate"), Label).Text = "12/1/2026"
        Assert.True(CType(Member(f, "LblFromDateLab"), Label).Visible)

        ' users and log-in on: a user of the Users table, typed in any case, with that user's permissions
        Scalar("INSERT INTO Users (Name, [Password], ListSet, DetailSet, LISet, UpdateSet, ScannerSet, FilterSet, DataSet, UserSet) VALUES ('Clerk', 0, 1, 0, 0, 0, 0, 0, 0, 0)")
        Settings()("LoginOn") = True
        Answer(Sub(w)
                   For Each c As Control In w.Controls
                       ' Every top-level text box of the log-in dialog gets "clerk", in lower
                       ' case.
                       If TypeOf c Is TextBox Then c.Text = "clerk"
                   Next
                   Press(w, "OK")
               End Sub)
        Click(f, "MuLogOff_Click")
        ' The user is accepted in any case, and the title shows the stored name, Clerk.
        Assert.EndsWith(" As Clerk", f.Text)
        Assert.Equal(New Boolean() {True, False, False, False, False, False, False, False}, CType(Member(f, "m_Permitions"), Boolean()))

        ' closing keeps the list filters
        Dim open As CheckBox = CType(Member(f, "ChShowOpen"), CheckBox)
        open.Checked = Not open.Checked
        Dim wanted As Boolean = open.Checked
        ' Closing saves the filter's state to the settings; Dispose later puts ShowOpen back to
        ' True.
        f.Close()
        Assert.Equal(wanted, CBool(Settings()("ShowOpen")))
    End Sub

    <Fact>
    Public Sub TheFrameProgramsMessagesReachTheBackEndAndLookUpGoesToTheFrame()
        Dim program As Assembly = Assembly.GetEntryAssembly
        ' When there is no entry assembly, the test ends without asserting anything.
        If program Is Nothing Then Return
        Globals.AppPath = NewFolder()
        Dim b As New QBAccountBase.QBBaseClass
        Dim suspended As Boolean = False
        AddHandler b.Suspend, Sub() suspended = True
        ' The back end starts listening for messages addressed to the entry assembly's message id.
        b.ListenToFrame()
        Dim frameId As Guid = Guid.NewGuid
        Dim got As String = Nothing
        Dim frame As New IxrorelIPC.ProcMsg(frameId)
        AddHandler frame.MsgReceived, Sub(src, msg) got = msg
        ' The "suspend" message from frameId tells the back end that it runs in a frame and which
        ' frame that is.
        IxrorelIPC.ProcMsg.Send("suspend", frameId, IxrorelIPC.ProcMsg.AsmMsgID(program))
        Dim until As Date = Now.AddSeconds(10)
        ' Window messages are pumped while waiting, for up to 10 seconds, for the back end to take
        ' the message.
        Do While Not b.InFrame AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.True(b.InFrame)
        Assert.True(suspended)
        ' The look-up goes to the frame learned from the suspend message and reaches the handler
        ' registered on frameId.
        b.SendFrameMsg("lookup")
        until = Now.AddSeconds(10)
        Do While got Is Nothing AndAlso Now < until
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal("lookup", got)
    End Sub

#End Region

End Class
