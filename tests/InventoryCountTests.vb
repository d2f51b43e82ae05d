Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MobileInventoryCount
Imports Xunit

''' <summary>
''' DisableParallelization keeps this collection from running alongside any other, because every
''' test rewrites the folders under AppDir and the program's shared StartUp state.
''' </summary>
<CollectionDefinition("InventoryCount program", DisableParallelization:=True)>
Public Class InventoryCountProgramCollection
End Class

''' <summary>
''' The handheld inventory count (MobileInventoryCount). The program is started by its own StartUp.Main on a thread
''' of its own, with its DATA folder beside MobileInventoryCount.exe, and driven through its screens.
''' </summary>
<Collection("InventoryCount program")>
Public Class InventoryCountTests

    Private Shared ReadOnly AppDir As String = StartUp.AppDir
    Private Shared ReadOnly DataDir As String = Path.Combine(AppDir, "DATA")

    ''' <summary>
    ''' Each line holds a name, a barcode and a description separated by tabs. The "&lt;crlf&gt;"
    ''' marker is kept as text and comes back unchanged in the count file.
    ''' </summary>
    Private Const Products As String = "Widget" & vbTab & "111" & vbTab & "A small widget" & vbLf &
        "Gadget" & vbTab & "222" & vbTab & "A gadget<crlf>two lines" & vbLf &
        "Sprocket" & vbTab & "333" & vbTab & "Sprocket 10mm" & vbLf

    ''' <summary>The program, running from fresh DATA files, with the SymbolDevice plug-in beside it.</summary>
    Private NotInheritable Class Program
        Implements IDisposable
        ''' <summary>
        ''' OnClick is protected, so it is called by reflection; this raises Click even for a
        ''' control that cannot take a real click.
        ''' </summary>
        Private Shared ReadOnly ClickMethod As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Private ReadOnly m_thread As Thread
        Private m_main As Form
        Private m_error As Exception

        Public Sub New(ByVal data As Dictionary(Of String, String))
            ' Fonts left to the finalizer by earlier tests are freed first: fontconfig is not safe
            ' across threads.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Folders left by an earlier test are removed so that no data, export or import
            ' carries over.
            For Each d As String In New String() {"DATA", "Exports", "Imports"}
                If Directory.Exists(Path.Combine(AppDir, d)) Then Directory.Delete(Path.Combine(AppDir, d), True)
            Next
            Directory.CreateDirectory(DataDir)
            For Each f As KeyValuePair(Of String, String) In data
                Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(AppDir, f.Key)))
                File.WriteAllText(Path.Combine(AppDir, f.Key), f.Value)
            Next
            File.Copy(Path.Combine(PlugInTests.PlugInFolder("Device/src", "device.dll"), "device.dll"), Path.Combine(AppDir, "device.dll"), True)
            ' StartUp.Main runs the program's message loop on this thread. Any exception is stored
            ' in m_error so that the assert below fails instead of the thread dying unseen.
            m_thread = New Thread(Sub()
                                      Try
                                          StartUp.Main()
                                      Catch ex As Exception
                                          m_error = ex
                                      End Try
                                  End Sub)
            ' Windows Forms needs a single-threaded apartment thread.
            m_thread.SetApartmentState(ApartmentState.STA)
            ' A background thread does not keep the test process alive if the program never exits.
            m_thread.IsBackground = True
            m_thread.Start()
            Dim until As Date = Now.AddSeconds(60)
            ' The loop polls every 200 ms, for up to 60 seconds, for a visible Main with a handle.
            ' OpenForms can change while it is being read from this thread, so the
            ' InvalidOperationException that may cause is ignored and the next poll tries again.
            Do While m_main Is Nothing AndAlso m_error Is Nothing AndAlso Now < until
                Thread.Sleep(200)
                Try
                    For Each f As Form In Application.OpenForms
                        If TypeOf f Is Main AndAlso f.IsHandleCreated AndAlso f.Visible Then m_main = f
                    Next
                Catch ex As InvalidOperationException
                End Try
            Loop
            Assert.Null(m_error)
            Assert.NotNull(m_main)
        End Sub

        ''' <summary>Runs a step on the program's thread.</summary>
        Public Sub Ui(ByVal action As Action)
            ' Invoke runs the action on the program's thread and waits for it; an exception thrown
            ' there is raised again here, so asserts inside the action fail the test.
            m_main.Invoke(action)
        End Sub

        ''' <summary>The screen now shown, which must be a T.</summary>
        Public Function Screen(Of T As Form)() As T
            Dim shown As Form = Nothing
            Ui(Sub()
                   For Each f As Form In Application.OpenForms
                       ' If several MForm screens are visible, the last one in OpenForms wins.
                       ' Assert.IsType then requires exactly T, not a subtype.
                       If TypeOf f Is MForm AndAlso f.Visible Then shown = f
                   Next
               End Sub)
            Return Assert.IsType(Of T)(shown)
        End Function

        Public Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
            ' The search covers all nested controls and takes the first match; a missing name
            ' throws.
            Return CType(f.Controls.Find(name, True)(0), T)
        End Function

        Public Shared Sub Click(ByVal f As Form, ByVal name As String)
            ClickMethod.Invoke(f.Controls.Find(name, True)(0), New Object() {EventArgs.Empty})
        End Sub

        Public Shared Function Menu(ByVal f As Form, ByVal text As String) As MenuItem
            ' Only top-level menu items are searched.
            For Each m As MenuItem In f.Menu.MenuItems
                If m.Text = text Then Return m
            Next
            Return Nothing
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Showing no form ends the program. The thread is then given up to 20 seconds to
            ' finish, and finalizers run before the copied plug-in is deleted.
            Ui(Sub() StartUp.ShowForm(FormsType.None))
            m_thread.Join(20000)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            File.Delete(Path.Combine(AppDir, "device.dll"))
        End Sub
    End Class

    ''' <summary>
    ''' ALTBAR.TXT maps barcode 999 to Gadget. SETTINGS.TXT turns quantity barcodes on, with Q as
    ''' the start mark and $ as the end mark.
    ''' </summary>
    Private Shared Function StandardData() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"DATA/TYPE.TXT", "Shelf" & vbLf},
            {"DATA/USER.TXT", "ALICE" & vbLf & "BOB" & vbLf},
            {"DATA/PROD.TXT", Products},
            {"DATA/ALTBAR.TXT", "999" & vbTab & "Gadget" & vbLf},
            {"DATA/SETTINGS.TXT", "True" & vbTab & "Q" & vbTab & "$"}}
    End Function

    ''' <summary>Logs in from Main and returns the count screen.</summary>
    Private Shared Function LogIn(ByVal p As Program, ByVal user As String) As FrmCount
        p.Ui(Sub() Program.Click(p.Screen(Of Main), "BtStart"))
        Dim screen As FrmLogin = p.Screen(Of FrmLogin)()
        p.Ui(Sub()
                 Program.Ctl(Of ComboBox)(screen, "CmbUsers").Text = user
                 Program.Ctl(Of ComboBox)(screen, "CmbType").Text = "Shelf"
                 Program.Click(screen, "BtOk")
             End Sub)
        Return p.Screen(Of FrmCount)()
    End Function

    <Fact>
    Public Sub ACountWritesItsIcntFile()
        Using p As New Program(StandardData)
            ' " carol" is typed with a leading space; the count file's header and USER.TXT later
            ' show it as CAROL.
            Dim count As FrmCount = LogIn(p, " carol")
            p.Ui(Sub()
                     ' With ContMode False, the scans and buttons build up one entry that BtAdd
                     ' stores. Here the Widget row is written with 16, after the scans of 111, the
                     ' quantity barcode Q5$ and BtA10.
                     count.ContMode = False
                     StandIn.Hardware.Scan("111")
                     StandIn.Hardware.Scan("Q5$")
                     StandIn.Hardware.Scan("111")
                     Program.Click(count, "BtA10")
                     Program.Click(count, "BtAdd")
                     ' Typing the alternate barcode 999 fills in the name Gadget from ALTBAR.TXT.
                     Program.Ctl(Of TextBox)(count, "TxtBarcode").Text = "999"
                     Assert.Equal("Gadget", Program.Ctl(Of ComboBox)(count, "CmbName").Text)
                     Program.Click(count, "BtAdd")
                     Program.Ctl(Of ComboBox)(count, "CmbName").Text = "Sprocket"
                     Program.Ctl(Of NumericUpDown)(count, "NUDCount").Value = 3
                     Program.Click(count, "BtOk")
                 End Sub)
            Dim view As FrmView = p.Screen(Of FrmView)()
            p.Ui(Sub()
                     Program.Ctl(Of DataGrid)(view, "DG").CurrentRowIndex = 1
                     ' Row 1 is voided. LblCount then shows 20, the sum of the three rows that are
                     ' written: 16 + 1 + 3.
                     Program.Menu(view, "Void Row").PerformClick()
                     Program.Click(view, "BtOk")
                 End Sub)
            Dim ending As FrmEndCount = p.Screen(Of FrmEndCount)()
            p.Ui(Sub()
                     Assert.Equal("20", Program.Ctl(Of Label)(ending, "LblCount").Text)
                     ' The CRLF in the notes is stored as "<crlf>" in the header, as checked
                     ' below.
                     Program.Ctl(Of TextBox)(ending, "TxtNotes").Text = "aisle 3" & vbCrLf & "north"
                     Program.Click(ending, "BtOk")
                 End Sub)
            p.Screen(Of Main)()
        End Using

        ' RemoveEmptyEntries drops the empty piece after the final CRLF, leaving one header line
        ' and three rows.
        Dim lines() As String = File.ReadAllText(Path.Combine(DataDir, "ICNT1.TXT")).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(4, lines.Length)
        Dim head() As String = lines(0).Split(CChar(vbTab))
        ' Header fields 0, 3 and 4 are the user, the notes and the type. Fields 1 and 2 are dates,
        ' and the second must not be earlier than the first.
        Assert.Equal(New String() {"CAROL", "aisle 3<crlf>north", "Shelf"}, New String() {head(0), head(3), head(4)})
        Assert.True(CDate(head(2)) >= CDate(head(1)))
        Dim rows As New List(Of String)
        For i As Integer = 1 To 3
            Dim f() As String = lines(i).Split(CChar(vbTab))
            ' Field 5 is left out of the comparison; fields 0 to 4 and 6 are joined with "|".
            rows.Add(String.Join("|", f(0), f(1), f(2), f(3), f(4), f(6)))
        Next
        Assert.Equal(New String() {
            "111|Widget|Widget|A small widget|16|False",
            "999||Gadget|A gadget<crlf>two lines|1|True",
            "333||Sprocket|Sprocket 10mm|3|False"}, rows.ToArray)
        ' The new user is added after the existing ones in USER.TXT.
        Assert.Equal(New String() {"ALICE", "BOB", "CAROL"}, File.ReadAllLines(Path.Combine(DataDir, "USER.TXT")))
    End Sub

    <Fact>
    Public Sub ScansAreLookedUpInProductsThenAlternateBarcodesAndQuantityBarcodesSetTheCount()
        Using p As New Program(StandardData)
            Dim count As FrmCount = LogIn(p, "ALICE")
            p.Ui(Sub()
                     ' With ContMode True, each scan of an item barcode adds its own row at once.
                     ' 555 is in neither list, so its row has no names.
                     count.ContMode = True
                     StandIn.Hardware.Scan("999")
                     StandIn.Hardware.Scan("555")
                     StandIn.Hardware.Scan("Q0$")
                     ' Q0$ does not change the count, which stays at 1.
                     Assert.Equal(1D, Program.Ctl(Of NumericUpDown)(count, "NUDCount").Value)
                     ' Q2000000$ asks for more than the count allows, so the next row, 222, is
                     ' stored with 999999.
                     StandIn.Hardware.Scan("Q2000000$")
                     StandIn.Hardware.Scan("222")
                     Dim got As New List(Of String)
                     For Each r As DBMobileInv.InvDetailRow In StartUp.Data.InvDetail
                         got.Add(String.Join("|", r.Barcode, r.ScanItem, r.ItemName, r.Count))
                     Next
                     Assert.Equal(New String() {"999|Gadget|Gadget|1", "555|||1", "222|Gadget|Gadget|999999"}, got.ToArray)
                     ' ContMode is set back before the program is closed.
                     count.ContMode = False
                 End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Fill needs a progress callback; this one ignores progress.
    ''' </summary>
    Private Shared Sub NoStatus(ByVal m As String, ByVal value As Integer, ByVal max As Integer)
    End Sub

    <Fact>
    Public Sub QuantityBarcodeNeedsTheSettingTheMarksAndANumber()
        Dim dir As String = TestFiles.NewFolder
        Dim db As New DBMobileInv
        db.Settings.file = Path.Combine(dir, "SETTINGS.TXT")
        Dim n As Integer
        db.Settings.Fill(True, AddressOf NoStatus)
        ' With no settings file yet, quantity barcodes are not recognized.
        Assert.False(db.Settings.TryGetNBC("Q12$", n))

        File.WriteAllText(db.Settings.file, "False" & vbTab & "Q" & vbTab & "$")
        db.Settings.Fill(True, AddressOf NoStatus)
        Assert.False(db.Settings.TryGetNBC("Q12$", n))

        File.WriteAllText(db.Settings.file, "True" & vbTab & "Q" & vbTab & "$")
        db.Settings.Fill(True, AddressOf NoStatus)
        Assert.True(db.Settings.TryGetNBC("Q12$", n))
        Assert.Equal(12, n)
        ' A non-digit, the wrong start mark or a missing end mark all make the code fail.
        Assert.False(db.Settings.TryGetNBC("Q1A$", n))
        Assert.False(db.Settings.TryGetNBC("X12$", n))
        Assert.False(db.Settings.TryGetNBC("Q12", n))
        ' a retail code between the marks is too long for a count
        Assert.False(db.Settings.TryGetNBC("Q0012345678905$", n))

        ' the settings file may end with a line break
        File.WriteAllText(db.Settings.file, "True" & vbTab & "Q" & vbTab & "$" & vbCrLf)
        db.Settings.Fill(True, AddressOf NoStatus)
        Assert.True(db.Settings.TryGetNBC("Q7$", n))
        Assert.Equal(7, n)
    End Sub

    <Fact>
    Public Sub TransferMovesCountsToAnExportAndImportReplacesTheProductList()
        Dim data As Dictionary(Of String, String) = StandardData()
        ' A count file is already present, so the export has one to move. NOTES.txt in Imports is
        ' not a table.
        data.Add("DATA/ICNT1.TXT", "BOB" & vbCrLf)
        data.Add("Imports/PROD.txt", "Widget" & vbTab & "111" & vbTab & "A small widget" & vbLf & "Bolt" & vbTab & "444" & vbTab & "M6 bolt" & vbLf)
        data.Add("Imports/NOTES.txt", "not a table")
        Using p As New Program(data)
            p.Ui(Sub() Program.Click(p.Screen(Of Main), "BtTransfer"))
            Dim transfer As FrmTransfer = p.Screen(Of FrmTransfer)()
            p.Ui(Sub() Program.Menu(transfer, "Create Transfer Files").PerformClick())
            ' Create Transfer Files makes one export folder whose name is fourteen digits and
            ' moves ICNT1.TXT there, leaving no count file in DATA.
            Dim exported() As String = Directory.GetDirectories(Path.Combine(AppDir, "Exports"))
            Assert.Single(exported)
            Assert.Matches("^\d{14}$", Path.GetFileName(exported(0)))
            Assert.Equal("BOB" & vbCrLf, File.ReadAllText(Path.Combine(exported(0), "ICNT1.TXT")))
            Assert.Empty(Directory.GetFiles(DataDir, "ICNT*"))

            p.Ui(Sub() Program.Click(transfer, "BtDone"))
            p.Screen(Of Main)()
            Assert.Empty(Directory.GetFiles(Path.Combine(AppDir, "Imports")))
            Assert.Equal(data("Imports/PROD.txt"), File.ReadAllText(Path.Combine(DataDir, "PROD.TXT")))
            p.Ui(Sub()
                     ' The item list is reloaded from the new file: Bolt is found, Sprocket is
                     ' gone and two items remain.
                     Assert.Equal("Bolt", StartUp.Data.ItemList.FindByBarcode("444").Name)
                     Assert.Null(StartUp.Data.ItemList.FindByBarcode("333"))
                     Assert.Equal(2, StartUp.Data.ItemList.Count)
                 End Sub)
        End Using
    End Sub
End Class
