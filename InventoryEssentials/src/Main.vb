' Hosts a set of companion applications as tabs inside one launcher window, each started from
' paired big/small toolbar buttons and tracked by its Guid in m_processes. For every known app,
' GetAppInfo reads registration and demo state, and UpdateRegInfo uses it to decide which launch,
' demo and label items show. Messages from child processes arrive through m_IpcMsg and are
' marshalled to the UI thread, where the current app can lock the toolbars and tab strip until it
' unlocks. Tab changes send "suspend" and "resume" to the apps involved. Closing the window asks
' the hosted processes to close one after another and cancels if one refuses.
Imports SmartScanApplicationUpdater

Public Class Main
    ''' <summary>
    ''' Built from the common program files folder, a shared name and a default AppsList based on
    ''' the startup path; GetAppInfo and the options dialog both work from it.
    ''' </summary>
    Private m_Apps As BausIPC.CommonSettings(Of AppsList)
    ''' <summary>
    ''' m_AppLocked and m_LockingAppID change together under SyncLock m_IpcMsg; the locking ID only
    ''' has meaning while m_AppLocked is True.
    ''' </summary>
    Private m_AppLocked As Boolean = False
    Private m_LockingAppID As Guid = Guid.Empty
    ''' <summary>
    ''' Guid of the app on the selected tab, or Guid.Empty when no tab is selected.
    ''' </summary>
    Private m_CurrentAppID As Guid = Guid.Empty
    ''' <summary>
    ''' Identity of this process as the sender in IPC messages, taken from the executing assembly.
    ''' </summary>
    Private m_myid As Guid = BausIPC.ProcMsg.AsmMsgID(System.Reflection.Assembly.GetExecutingAssembly)
    Private WithEvents m_IpcMsg As BausIPC.ProcMsg

    ''' <summary>
    ''' Builds up over one UpdateRegInfo pass: it is reset first, any uninstalled or unregistered
    ''' app sets it, and SetDemo then applies it.
    ''' </summary>
    Private m_showdemo As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Expanded = My.Settings.Expanded
        ' Must exist before UpdateRegInfo and any page lookup; the synchronized wrapper makes each
        ' single add, remove or lookup thread-safe.
        m_processes = Hashtable.Synchronized(New Hashtable)
        m_Apps = New BausIPC.CommonSettings(Of AppsList)(Environment.SpecialFolder.CommonProgramFiles, "Inventory_Essentials_Shared", New AppsList(Application.StartupPath))
        ' Loaded before UpdateRegInfo, because each *Info property reads m_Apps.Value through
        ' GetAppInfo.
        m_Apps.Load()
        UpdateRegInfo()
        ' LockApp, UnLockApp and IsAppLocked all SyncLock on this object, so it has to be assigned
        ' before any of them can run.
        m_IpcMsg = New BausIPC.ProcMsg(m_myid)

        Dim updater As New Updater("Inventory Essentials", Reflection.Assembly.GetExecutingAssembly.GetName.Version)

        If updater.HasUpdate = True Then
            BtBUpdate.Enabled = True
            BtSUpdate.Enabled = True
        Else
            BtBUpdate.Enabled = False
            BtSUpdate.Enabled = False
        End If
    End Sub



    ''' <summary>
    ''' Only the app on the current tab can take the lock, and only when no lock is held; later lock
    ''' requests are ignored until UnLockApp. Disabling both toolbars stops other apps from being
    ''' launched while the lock is held.
    ''' </summary>
    Public Sub LockApp(ByVal AppID As Guid)
        SyncLock m_IpcMsg
            If (m_AppLocked = False) AndAlso m_CurrentAppID.Equals(AppID) Then
                m_AppLocked = True
                TSSmall.Enabled = False
                TSBig.Enabled = False
                m_LockingAppID = AppID
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Only the app that holds the lock can release it; unlock messages from any other source have
    ''' no effect.
    ''' </summary>
    Public Sub UnLockApp(ByVal AppID As Guid)
        SyncLock m_IpcMsg
            If m_AppLocked AndAlso m_LockingAppID.Equals(AppID) Then
                m_LockingAppID = Guid.Empty
                TSSmall.Enabled = True
                TSBig.Enabled = True
                m_AppLocked = False
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Switching from app A to app B sends "suspend" to A and then "resume" to B; Guid.Empty on
    ''' either side skips that message. The tab handlers first set Empty on Deselected and then the
    ''' new ID on Selected.
    ''' </summary>
    Public Property CurrentAppID() As Guid
        Get
            Return m_CurrentAppID
        End Get
        Set(ByVal value As Guid)
            If Not (Guid.Empty.Equals(m_CurrentAppID)) Then
                BausIPC.ProcMsg.Send("suspend", m_myid, m_CurrentAppID)
            End If
            m_CurrentAppID = value
            If Not (Guid.Empty.Equals(m_CurrentAppID)) Then
                BausIPC.ProcMsg.Send("resume", m_myid, m_CurrentAppID)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Clears a stale lock as a side effect: if the locking app no longer has a page, for example
    ''' because its process exited without unlocking, the toolbars are turned back on before the
    ''' result is returned.
    ''' </summary>
    Public ReadOnly Property IsAppLocked() As Boolean
        Get
            SyncLock m_IpcMsg
                If m_AppLocked AndAlso Me.HasPage(m_LockingAppID) = False Then
                    m_AppLocked = False
                    m_LockingAppID = Nothing
                    TSSmall.Enabled = True
                    TSBig.Enabled = True
                End If
                Return m_AppLocked
            End SyncLock
        End Get
    End Property


    Private Sub UpdateRegInfo()

        m_showdemo = False
        SetSoftware(BtSCount, BtBCount, BtDIC, LblDIC, CountInfo)
        SetSoftware(BtSPOV, BtBPOV, BtDPOV, LblDPOV, POVInfo)
        SetSoftware(BtSSOV, BtBSOV, BtDSOV, LblDSOV, SOVInfo)
        SetSoftware(BtSIV, BtBIV, BtDIV, LblDIV, IVInfo)
        SetSoftware(BtSSRV, BtBSRV, BtDSRV, LblDSRV, SRVInfo)
        SetSoftware(BtSCMV, BtBCMV, BtDCMV, LblDCMV, CMVInfo)
        ' The lookup app has no demo items, so only its two buttons follow the installed flag.
        SetLookUp(LookupInfo.IsInstalled)
        SetDemo()



    End Sub
    ''' <summary>
    ''' Sets one of four states: installed and registered shows only the launch buttons; installed
    ''' but unregistered shows the demo button and label with a day count, "Expired" or "Installed";
    ''' not installed shows a disabled demo button and "Demo Not Installed".
    ''' </summary>
    Private Sub SetSoftware(ByVal bts As ToolStripButton, ByVal btb As ToolStripButton, ByVal btd As ToolStripButton, ByVal lbl As ToolStripLabel, ByVal appinfo As AppsList.AppInfo)
        If appinfo.IsInstalled Then
            If appinfo.IsRegistered Then
                bts.Enabled = True
                btb.Enabled = True
                bts.Visible = True
                btb.Visible = True
                btd.Enabled = False
                lbl.Enabled = False
                btd.Visible = False
                lbl.Visible = False
            Else
                bts.Enabled = False
                btb.Enabled = False

                bts.Visible = False
                btb.Visible = False
                btd.Visible = True
                lbl.Visible = True
                m_showdemo = True
                If appinfo.IsActive Then
                    ' Days maps to the label text: 0 gives "Demo Expires Today!", 1 gives "Demo 1
                    ' Day Remaining", 5 gives "Demo 5 Days Remaining". A negative value falls
                    ' through to "Demo Expired".
                    If appinfo.Days >= 0 Then
                        btd.Enabled = True
                        lbl.Enabled = True
                        Select Case appinfo.Days
                            Case 0
                                lbl.Text = "Demo Expires Today!"
                            Case 1
                                lbl.Text = "Demo 1 Day Remaining"
                            Case Else
                                lbl.Text = "Demo " & appinfo.Days & " Days Remaining"
                        End Select
                    Else
                        ' When the demo has expired, the demo button stays enabled and only the
                        ' label is greyed out.
                        btd.Enabled = True
                        lbl.Enabled = False
                        lbl.Text = "Demo Expired"
                    End If

                Else
                    ' An inactive demo is installed but has no running countdown yet.
                    btd.Enabled = True
                    lbl.Enabled = True
                    lbl.Text = "Demo Installed"
                End If
            End If
        Else

            ' The demo button stays visible but disabled, so it cannot launch an app that is not
            ' there.
            bts.Enabled = False
            btb.Enabled = False
            bts.Visible = False
            btb.Visible = False
            btd.Enabled = False
            lbl.Enabled = False
            btd.Visible = True
            lbl.Visible = True
            lbl.Text = "Demo Not Installed"
            m_showdemo = True
        End If
    End Sub


    Private Sub SetLookUp(ByVal isinstalled As Boolean)

        BtBLookUp.Enabled = isinstalled
        BtSLookUp.Enabled = isinstalled
        BtBLookUp.Enabled = isinstalled
        BtSLookUp.Enabled = isinstalled

    End Sub

    Private Sub SetDemo()
        LblDemo.Visible = m_showdemo
        TSSDemo.Visible = m_showdemo

    End Sub

    Private Overloads Function GetAppInfo(ByVal id As String) As AppsList.AppInfo
        ' New Guid throws FormatException if the resource string is not a valid Guid.
        Return GetAppInfo(New Guid(id))
    End Function
    ''' <summary>
    ''' Re-reads the registration state on every call, so each access to CountInfo, POVInfo and the
    ''' others queries ComRegister again. When both "Once" values read back empty, the app is
    ''' recorded as neither registered nor active, and appVer is passed in the days position.
    ''' </summary>
    Private Overloads Function GetAppInfo(ByVal id As Guid) As AppsList.AppInfo
        Dim appinfo As AppsList.AppInfo = m_Apps.Value.App(id)
        Dim appVer As Integer = 20
        Dim reg As New BausRegisterLib2005.ComRegister(appinfo.Name, appVer, appinfo.Version, False)
        If ((reg.ProgKeyStr("Once") & reg.HiddenProgKeyStr("Once")) = "") Then
            appinfo.UpdateRegInfo(False, False, appVer)
        Else
            appinfo.UpdateRegInfo(reg.IsRegistered, True, reg.GetDemoDayLeft)
        End If
        Return appinfo
    End Function

    Private m_expanded As Boolean

    ''' <summary>
    ''' The setting is saved only when the value differs from the stored one; exactly one of TSBig
    ''' and TSSmall is visible afterwards.
    ''' </summary>
    Public Property Expanded() As Boolean
        Get
            Return m_expanded
        End Get
        Set(ByVal value As Boolean)
            m_expanded = value
            If (value <> My.Settings.Expanded) Then
                My.Settings.Expanded = value
                My.Settings.Save()
            End If
            TSBig.Visible = value
            TSSmall.Visible = Not value

        End Set
    End Property

#Region "Process Manager"

    Private m_processes As Hashtable
    ''' <summary>
    ''' Gives Nothing when no page is stored under id.
    ''' </summary>
    Private ReadOnly Property Page(ByVal id As Guid) As ProcessTabPage
        Get
            Return CType(m_processes(id), ProcessTabPage)
        End Get
    End Property
    ''' <summary>
    ''' Returns the first page in hashtable enumeration order, which is not necessarily the tab
    ''' order; FormClosing only needs some page, one at a time.
    ''' </summary>
    Private ReadOnly Property Page() As ProcessTabPage
        Get
            If Me.HasPage = True Then
                Dim objEnum As IEnumerator = m_processes.Values.GetEnumerator
                If objEnum.MoveNext = True Then
                    Return CType(objEnum.Current, ProcessTabPage)
                End If
            End If
            Return Nothing
        End Get
    End Property
    Private ReadOnly Property HasPage(ByVal id As Guid) As Boolean
        Get
            Return m_processes.ContainsKey(id)
        End Get
    End Property

    Private ReadOnly Property HasPage() As Boolean
        Get
            Return (m_processes.Count > 0)
        End Get
    End Property
    ''' <summary>
    ''' The page is added and its exit handler attached before HasExited is checked, so a process
    ''' that has already ended is removed right away; errors from that removal are swallowed.
    ''' </summary>
    Private Sub AddPage(ByVal p As ProcessTabPage)
        m_processes.Add(p.ID, p)
        AddHandler p.ProcessExited, AddressOf Page_ExitPage
        If p.HasExited Then
            Try
                Me.RemovePage(p)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub RemovePage(ByVal p As ProcessTabPage)
        ' Removing the entry first makes HasPage(id) False, which is what the wait loop in
        ' Main_FormClosing polls for.
        m_processes.Remove(p.ID)
        RemoveHandler p.ProcessExited, AddressOf Page_ExitPage
        p.Dispose()
    End Sub
    Private Sub Page_ExitPage(ByVal p As ProcessTabPage)
        Try
            Me.RemovePage(p)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Images are keyed by the Guid string, and Tabs_Selected parses a tab's ImageKey back into a
    ''' Guid, so keys must stay in this form.
    ''' </summary>
    Private Sub AddImage(ByVal id As Guid, ByVal image As Image)
        If ImgList.Images.ContainsKey(id.ToString) = False Then
            ImgList.Images.Add(id.ToString, image)
        End If
    End Sub


    ''' <summary>
    ''' Does nothing while locked, brings an existing page forward, and otherwise creates the page
    ''' and refreshes the registration UI, since launching can change demo state.
    ''' </summary>
    Private Sub SingleStartupApp(ByVal ai As AppsList.AppInfo, ByVal img As Image)
        If Me.IsAppLocked Then
            Exit Sub
        End If
        If Me.HasPage(ai.ID) Then
            Me.Page(ai.ID).ActivateTab()
        Else
            AddImage(ai.ID, img)
            AddPage(New ProcessTabPage(Tabs, ai.ID, ai.TabLabel, ai.Name, AddressOf ai.LoadApp))
            UpdateRegInfo()
        End If
    End Sub
    Private Sub StartUpApp(ByVal ai As AppsList.AppInfo, ByVal img As Image)
        ' Serializes concurrent starts so that one app cannot get two pages through the HasPage
        ' check in SingleStartupApp.
        SyncLock Tabs
            SingleStartupApp(ai, img)
        End SyncLock
    End Sub
#End Region


#Region "Toolbars"

    Private Sub BtExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExpand.Click
        Expanded = True
    End Sub
    Private Sub BtColapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColapse.Click
        Expanded = False
    End Sub

#Region "Counts"
    ''' <summary>
    ''' All four controls for an app share this handler, and the big button's image becomes the tab
    ''' image. The same pattern repeats for each app region below.
    ''' </summary>
    Private Sub BtBCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSCount.Click, BtDIC.Click, LblDIC.Click, BtBCount.Click
        StartUpApp(CountInfo, BtBCount.Image)
    End Sub

    Private ReadOnly Property CountInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.ICID)
        End Get
    End Property

#End Region

#Region "POVs"
    Private Sub BtBPOV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSPOV.Click, BtDPOV.Click, BtBPOV.Click, LblDPOV.Click
        StartUpApp(POVInfo, BtBPOV.Image)
    End Sub

    Private ReadOnly Property POVInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.POVID)
        End Get
    End Property
#End Region

#Region "SOVs"
    Private Sub BtBSOV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSSOV.Click, BtDSOV.Click, BtBSOV.Click, LblDSOV.Click
        StartUpApp(SOVInfo, BtBSOV.Image)
    End Sub
    Private ReadOnly Property SOVInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.SOVID)
        End Get
    End Property
#End Region

#Region "IVs"
    Private Sub BtBIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSIV.Click, BtDIV.Click, BtBIV.Click, LblDIV.Click
        StartUpApp(IVInfo, BtBIV.Image)
    End Sub
    Private ReadOnly Property IVInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.IVID)
        End Get
    End Property
#End Region

#Region "SRVs"
    Private Sub BtBSRV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSSRV.Click, BtDSRV.Click, BtBSRV.Click, LblDSRV.Click
        StartUpApp(SRVInfo, BtBSRV.Image)
    End Sub
    Private ReadOnly Property SRVInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.SRVID)
        End Get
    End Property
#End Region

#Region "CMVs"
    Private Sub BtBCMV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSCMV.Click, BtDCMV.Click, BtBCMV.Click, LblDCMV.Click
        StartUpApp(CMVInfo, BtBCMV.Image)
    End Sub
    Private ReadOnly Property CMVInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.CMVID)
        End Get
    End Property
#End Region

#Region "LookUp"
    Private Sub BtBLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSLookUp.Click, BtBLookUp.Click
        StartUpApp(LookupInfo, BtBLookUp.Image)
    End Sub
    Private ReadOnly Property LookupInfo() As AppsList.AppInfo
        Get
            Return GetAppInfo(My.Resources.VLUID)
        End Get
    End Property
#End Region

    Private Sub BtSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBExit.Click, BtSExit.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' A Task Manager close or a Windows shutdown skips the negotiation entirely. Otherwise each
    ''' page is asked to close in turn. If one refuses, the close is cancelled and the remaining
    ''' apps keep running.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.TaskManagerClosing Then
            Exit Sub
        End If
        If e.CloseReason <> System.Windows.Forms.CloseReason.WindowsShutDown Then
            Do While Me.HasPage
                Dim T As ProcessTabPage = Page
                If Me.Page.RequestCloseProcess Then
                    ' DoEvents keeps messages flowing so ProcessExited can reach Page_ExitPage and
                    ' remove the page; the loop polls every 100 ms until that happens.
                    Do While Me.HasPage(T.ID)
                        Application.DoEvents()
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(100)
                    Loop
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Loop
        End If

    End Sub

    Private Sub BtBOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSOptions.Click, BtBOptions.Click
        ' The dialog gets the shared settings object, so registration is refreshed once it closes.
        Dim frm As New FrmOptions(m_Apps)
        frm.ShowDialog(Me)
        frm.Dispose()
        frm = Nothing
        UpdateRegInfo()

    End Sub
    ''' <summary>
    ''' Pushes the collapse button to the right edge of TSBig. For a width of 160, a 16-pixel image
    ''' and no padding, the margin is Min(136, 160) = 136. It then stretches ToolStripLabelGap to
    ''' fill the leftover height.
    ''' </summary>
    Private Sub TSBigResize() Handles TSBig.Resize, TSBig.Layout
        If BtColapse IsNot Nothing Then
            Dim TSACIW As Integer
            If TSBig IsNot Nothing Then
                TSACIW = TSBig.Width
            Else
                TSACIW = 160
            End If
            Dim imgw As Integer

            If BtColapse.Image IsNot Nothing Then
                imgw = BtColapse.Image.Width
            Else
                imgw = 16
            End If
            BtColapse.Margin = New Padding(Math.Min(TSACIW - imgw - 8, TSACIW - TSBig.Padding.Horizontal), 1, 0, 2)
        End If
        If ToolStripLabelGap IsNot Nothing Then
            Dim ItemHght As Integer = TSBig.Padding.Vertical
            For Each tsi As ToolStripItem In TSBig.Items
                If tsi.Visible OrElse tsi.IsOnOverflow Then
                    If tsi IsNot ToolStripLabelGap Then
                        ItemHght += tsi.Height + tsi.Margin.Vertical
                    End If
                End If
            Next
            ' With a toolstrip height of 400 and other items totalling 300, the gap becomes 90; if
            ' there is less than 10 pixels of slack, the gap is hidden.
            If ItemHght <= TSBig.Height - 10 Then
                ToolStripLabelGap.Height = TSBig.Height - ItemHght - 10
                ToolStripLabelGap.Visible = True
            Else
                ToolStripLabelGap.Visible = False
            End If
        End If

    End Sub
#Region "Tabs"
    ''' <summary>
    ''' Setting Empty sends "suspend" to the app that was showing.
    ''' </summary>
    Private Sub Tabs_Deselected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tabs.Deselected
        CurrentAppID = Guid.Empty
    End Sub
    ''' <summary>
    ''' Cancelling here while locked keeps both Deselected and Selected from firing, so the current
    ''' app stays selected.
    ''' </summary>
    Private Sub Tabs_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles Tabs.Deselecting
        If Me.IsAppLocked Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Tabs_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tabs.Selected
        ' The ImageKey has to be a Guid string, or New Guid throws.
        CurrentAppID = New Guid(e.TabPage.ImageKey)
    End Sub
#End Region

#Region "Messages Between processes and main app"
    ''' <summary>
    ''' Messages can arrive off the UI thread; BeginInvoke queues SyncMsg on the UI thread without
    ''' blocking the IPC sender.
    ''' </summary>
    Private Sub m_IpcMsg_MsgReceived(ByVal Src As System.Guid, ByVal msg As String) Handles m_IpcMsg.MsgReceived
        If Me.InvokeRequired Then
            Me.BeginInvoke(New BausIPC.ProcMsg.MsgReceivedEventHandler(AddressOf SyncMsg), New Object() {Src, msg})
        Else
            SyncMsg(Src, msg)
        End If

    End Sub

    ''' <summary>
    ''' Unknown messages are ignored. "lookup" runs the same path as the lookup button, so it is
    ''' still blocked while an app holds the lock.
    ''' </summary>
    Private Sub SyncMsg(ByVal Src As System.Guid, ByVal msg As String)
        Select Case msg
            Case "lock"
                Me.LockApp(Src)
            Case "unlock"
                Me.UnLockApp(Src)
            Case "lookup"
                Me.BtBLookup_Click(Me, EventArgs.Empty)
        End Select
    End Sub
#End Region


#Region "Error Logging"
    Friend Shared Sub LogError(ByVal ex As Exception, ByVal func As String)
        ' Appends one timestamped line to a log file beside the executable; each call opens and
        ' closes the file.
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\AggErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & vbCrLf, True)
    End Sub
    Friend Shared Sub LogError(ByVal mess As String, ByVal func As String)
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\AggErrorLog.txt", Now.ToString & " " & func & ": " & mess & vbCrLf, True)
    End Sub
#End Region

    Private Sub BtBUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSUpdate.Click, BtBUpdate.Click
        ' Builds a new Updater rather than keeping the one from construction; the page it shows
        ' depends on whether a newer version is found.
        Dim updater As New Updater("Inventory Essentials", Reflection.Assembly.GetExecutingAssembly.GetName.Version)
        updater.ShowUpdatePageIfNewer()

    End Sub



End Class
