Imports System.IO
Imports System.Xml
Imports Inventory_Essentials
Imports IxrorelIPC
Imports Xunit

''' <summary>
''' The desktop launcher (InventoryEssentials): its shared module list, the Options dialog that edits it, and the
''' messages its modules send it. The module list's folder is set by COMMON_SETTINGS_DIR, so tests
''' that set it share one collection.
''' </summary>
<Collection("COMMON_SETTINGS_DIR")>
Public Class LauncherTests

    ''' <summary>The module list as Main opens it, kept in the folder given.</summary>
    Private Shared Function ModuleList(ByVal dir As String) As CommonSettings(Of AppsList)
        Environment.SetEnvironmentVariable("COMMON_SETTINGS_DIR", dir)
        Return New CommonSettings(Of AppsList)(Environment.SpecialFolder.CommonProgramFiles, "Inventory_Essentials_Shared", New AppsList(Path.Combine(dir, "app")))
    End Function

    Private Shared Function SavedIds(ByVal dir As String) As List(Of Guid)
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(dir, "Inventory_Essentials_Shared.xml"))
        Dim ids As New List(Of Guid)
        For Each e As XmlElement In doc.SelectNodes("/AppsList/AppInfo")
            ids.Add(New Guid(e.GetAttribute("id")))
        Next
        Return ids
    End Function

    ''' <summary>The folder of the messages sent to the launcher.</summary>
    Private Shared ReadOnly FrameInbox As String = Path.Combine(Path.GetTempPath, "ProcMsg", ProcMsg.AsmMsgID(GetType(Main).Assembly).ToString)

    ''' <summary>
    ''' A fresh module list in which the module with the tab label given is /bin/sleep 60 (any
    ''' program serves as a module), and no message waiting for the launcher; the module's id.
    ''' </summary>
    Private Shared Function FreshFrame(ByVal label As String) As Guid
        Dim dir As String = TestFiles.NewFolder
        Dim apps As CommonSettings(Of AppsList) = ModuleList(dir)
        apps.Save()
        Dim id As Guid = SavedIds(dir).Find(Function(i) apps.Value(i).TabLabel = label)
        apps.Value(id).path = "/bin/sleep"
        apps.Value(id).Params = "60"
        apps.Save()
        ' Messages an earlier test left for the frame would reach this one: the frame starts afresh.
        If Directory.Exists(FrameInbox) Then Directory.Delete(FrameInbox, True)
        Return id
    End Function

    ''' <summary>Pumps the window messages until the condition holds or the seconds pass.</summary>
    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    <Fact>
    Public Sub ModuleListReadsBackWhatItWrote()
        Dim dir As String = TestFiles.NewFolder
        Dim apps As CommonSettings(Of AppsList) = ModuleList(dir)
        apps.Save()
        Dim ids As List(Of Guid) = SavedIds(dir)
        Assert.Equal(7, ids.Count)
        ' One module with every optional value set; the others keep the defaults WriteXml leaves out.
        Dim changed As AppsList.AppInfo = apps.Value(ids(0))
        changed.path = "/opt/modules/So.exe"
        changed.Params = "-q"
        changed.Window = "Sales Orders"
        changed.Type = AppsList.AppInfo.AppType.FindWindow
        changed.Version = 7
        apps.Save()

        Dim loaded As CommonSettings(Of AppsList) = ModuleList(dir)
        loaded.Load()
        For Each id As Guid In ids
            Dim a As AppsList.AppInfo = apps.Value(id)
            Dim b As AppsList.AppInfo = loaded.Value(id)
            Assert.NotSame(a, b)
            Assert.Equal({a.Name, a.TabLabel, a.path, a.Params, a.Window, a.Type.ToString, a.Version.ToString},
                         {b.Name, b.TabLabel, b.path, b.Params, b.Window, b.Type.ToString, b.Version.ToString})
        Next
        Assert.Equal("Sales Orders", loaded.Value(ids(0)).Window)
        Assert.Equal("", loaded.Value(ids(1)).Params)
    End Sub

    <Fact>
    Public Sub OptionsOkSavesTheModulePathWithTheFilesVersion()
        Dim dir As String = TestFiles.NewFolder
        Dim exe As String = GetType(Assert).Assembly.Location
        Dim major As Integer = FileVersionInfo.GetVersionInfo(exe).ProductMajorPart
        Dim id As Guid
        Using frm As New FrmOptions(ModuleList(dir))
            frm.Show()
            Dim row As DSOptions.ModuleRow = frm(2)
            id = row.ID
            row.Path = exe
            Assert.Equal(major, CInt(row.Version))
            CType(frm.AcceptButton, Button).PerformClick()
        End Using

        Dim loaded As CommonSettings(Of AppsList) = ModuleList(dir)
        loaded.Load()
        Assert.Equal(exe, loaded.Value(id).path)
        Assert.Equal(major, CInt(loaded.Value(id).Version))
    End Sub

    ''' <summary>The grid's picture column takes an Image only, the fallback picture too.</summary>
    <Fact>
    Public Sub OptionsListShowsAPictureForEveryModule()
        Using frm As New FrmOptions(ModuleList(TestFiles.NewFolder))
            frm.Show()
            Dim dg As DataGridView = CType(frm.Controls.Find("DG", True)(0), DataGridView)
            Assert.Equal(7, dg.Rows.Count)
            For Each r As DataGridViewRow In dg.Rows
                Assert.IsAssignableFrom(Of Image)(r.Cells(0).FormattedValue)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Messages waiting when the launcher starts: a look-up asked for by a program that still
    ''' runs (sent before the launcher started) is answered; a lock left by a program that has
    ''' exited is not.
    ''' </summary>
    <Fact>
    Public Sub WaitingMessagesCountWhileTheirSenderRuns()
        Dim lookUp As Guid = FreshFrame("Look Up")
        Directory.CreateDirectory(FrameInbox)
        Dim leave = Sub(sender As Process, hoursAgo As Integer, src As Guid, msg As String) File.WriteAllText(Path.Combine(FrameInbox,
            String.Format("{0:D19}-{1:D10}-{2:D10}.msg", Date.UtcNow.AddHours(-hoursAgo).Ticks, sender.Id, 1)), src.ToString & vbLf & msg)
        Dim gone As Process = Process.Start("true")
        gone.WaitForExit()
        Using running As Process = Process.Start("sleep", "30")
            leave(running, 2, Guid.NewGuid, "lookup")
            leave(gone, 1, lookUp, "lock")
            Using frm As New Main
                frm.Show()
                Dim tabs As TabControl = CType(frm.Controls.Find("Tabs", True)(0), TabControl)
                Assert.True(WaitFor(Function() tabs.TabPages.Count = 1))
                Assert.False(WaitFor(Function() frm.IsAppLocked, 1))
                frm.Close()
            End Using
            running.Kill()
        End Using
    End Sub

    ''' <summary>
    ''' The launcher with the sales-order module running in its tab, started as a click on its
    ''' button starts it.
    ''' </summary>
    Private Shared Function FrameWithModule(ByRef tabs As TabControl) As Main
        FreshFrame("S.O.")
        Dim frm As New Main
        frm.Show()
        tabs = CType(frm.Controls.Find("Tabs", True)(0), TabControl)
        Dim bar As ToolStrip = CType(frm.Controls.Find("TSBig", True)(0), ToolStrip)
        ' Installed but never registered: the demo button starts it.
        bar.Items("BtDSOV").PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub ModuleRunsInATabUntilTheFrameClosesIt()
        Dim tabs As TabControl = Nothing
        Dim frm As Main = FrameWithModule(tabs)
        Assert.Equal(1, tabs.TabPages.Count)
        Assert.Equal(New Guid(tabs.SelectedTab.ImageKey), frm.CurrentAppID)

        frm.Close()
        Assert.Equal(0, tabs.TabPages.Count)
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub OnlyTheActiveModuleLocksTheFrameAndOnlyItUnlocksIt()
        Dim tabs As TabControl = Nothing
        Using frm As Main = FrameWithModule(tabs)
            Dim active As Guid = frm.CurrentAppID
            Dim other As Guid = Guid.NewGuid
            Dim frame As Guid = ProcMsg.AsmMsgID(GetType(Main).Assembly)

            ProcMsg.Send("lock", other, frame)
            Assert.False(WaitFor(Function() frm.IsAppLocked, 1))
            ProcMsg.Send("lock", active, frame)
            Assert.True(WaitFor(Function() frm.IsAppLocked))
            ProcMsg.Send("unlock", other, frame)
            Assert.False(WaitFor(Function() Not frm.IsAppLocked, 1))
            ProcMsg.Send("unlock", active, frame)
            Assert.True(WaitFor(Function() Not frm.IsAppLocked))
            frm.Close()
        End Using
    End Sub
End Class
