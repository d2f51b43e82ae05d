' Links this form to a handheld device reached through objRapi, and keeps two transaction lists in
' step with data views. Connect_Click opens, aborts or closes the link. objRapi reports each
' status change, which is passed to the UI thread through Invoke and handled by
' sync_Connection_Change. On connect, DisplayDevice reads the device ID, picks a device type from
' the table LoadDeviceTypes built, and calls TestIsLoaded. The IsLoaded setter drives layout,
' button state, list redraws and DisplayTimer. Load and Closing pair up: they create and delete
' the working folders, and turn SetShowAllSites on and off.
Imports System.Text

Imports IxrorelRegisterLib2005.RegisterBaus
Imports IxrorelInterProcessCommunication.IxrorelCrossAppComs
Imports System.Data.OleDb
Imports System.Threading

Partial Friend Class FrmTransfers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its File_Step and ConnectionStatus_Change events are handled below. Both handlers check
    ''' InvokeRequired, because the events may be raised off the UI thread.
    ''' </summary>
    Private WithEvents objRapi As IxrorelRapiLib.Rapi

    ''' <summary>
    ''' Emptying the log also makes PanSetHeight collapse row 4 the next time it runs.
    ''' </summary>
    Sub ClearAction()
        TxtAction.Text = ""
    End Sub

    ''' <summary>
    ''' The setter looks up the name before filtering DVHH, and swallows any failure in either step,
    ''' so the ID is always stored last. Setting an empty string, as on disconnect, still runs both
    ''' steps with that value.
    ''' </summary>
    Property DeviceID() As String
        Get
            Return m_DeviceId
        End Get
        Set(ByVal Value As String)
            Try : DeviceName = GetDeviceName(Value) : Catch ex As Exception : End Try
            Try : DVHH.RowFilter = "DeviceID = '" & Value & "'" : Catch ex As Exception : End Try
            m_DeviceId = Value
        End Set
    End Property
    ''' <summary>
    ''' GetDeviceType returns Nothing when no row matches, and that case shows as "Unknown" here.
    ''' </summary>
    Private Property CurDevice() As DeviceData.DeviceTypeRow
        Get
            Return m_CurDevice
        End Get
        Set(ByVal Value As DeviceData.DeviceTypeRow)
            m_CurDevice = Value
            If Value Is Nothing Then
                LblDeviceType.Text = "Unknown"
            Else
                LblDeviceType.Text = Value.Name
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads Mobile\Devices.txt as tab-separated lines split on CR LF, skipping empty lines and
    ''' lines with other tags. A DEV line adds a device type with the next sequential ID. An INS
    ''' line adds an install row under the ID of the most recent DEV line, or 0 if none came before.
    ''' One Try covers the whole loop, so a malformed line stops reading there, but rows added
    ''' before it are kept.
    ''' </summary>
    Private Sub LoadDeviceTypes()
        Dim r As System.IO.StreamReader = Nothing
        Dim lines As String()
        Dim line As String()
        Dim id As Integer

        lines = Nothing : line = Nothing
        If IO.File.Exists(AppPath & "\Mobile\Devices.txt") Then
            ' If the file cannot be opened, r is Nothing and Close throws, which the inner Try
            ' absorbs. lines stays Nothing, so only the fallback row below is added.
            Try : r = New System.IO.StreamReader(AppPath & "\Mobile\Devices.txt") : lines = Split(r.ReadToEnd, vbCrLf) : Catch ex As Exception : Finally : Try : r.Close() : Catch ex As Exception : End Try : End Try
            If Not lines Is Nothing Then
                Try
                    For Each l As String In lines
                        If l.Length > 0 Then
                            line = l.Split(vbTab)
                            Select Case line(0).ToUpper
                                Case "DEV"
                                    id += 1
                                    ' The fourth field goes through GetIntFld, so a blank or
                                    ' non-numeric value becomes Integer.MaxValue. The fifth and
                                    ' sixth fields use CInt and CByte, so bad values there throw
                                    ' and end the loop.
                                    DsDeviceData.DeviceType.AddDeviceTypeRow(id, line(1), line(2), GetIntFld(line(3)), CInt(line(4)), CByte(line(5)))
                                Case "INS"
                                    DsDeviceData.DeviceInstalls.AddDeviceInstallsRow(id, line(1), line(2), line(3))
                            End Select
                        End If
                    Next
                Catch ex As Exception
                End Try
            End If
        End If
        id += 1
        ' This row is added last with the highest ID. GetDeviceType scans matches in ID order, so
        ' it reaches this row only after every row read from the file.
        DsDeviceData.DeviceType.AddDeviceTypeRow(id, "Unknown CE Device", "\Windows", Integer.MaxValue, 3, 0)
        ' Marks the loaded rows as unchanged, so the tables start with no pending edits.
        DsDeviceData.DeviceType.AcceptChanges() : DsDeviceData.DeviceInstalls.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Builds m_sitelist with one line per site, in Ord order, leaving out sites in SiteFilter. For
    ''' example, ListID "A1", PID "7" and Name "North" give "A1", tab, "7", tab, "North". Without a
    ''' PID the line is "A1", tab, "North", so readers must accept two or three fields.
    ''' </summary>
    Private Sub LoadSites()
        If [base].HasSites AndAlso My.Settings.SitesOn Then
            Dim sb As New StringBuilder
            For Each r As DataRow In qbd.Sites.Select("", "Ord")
                Dim s As QBData.SitesRow = CType(r, QBData.SitesRow)
                If Not [base].SiteFilter.Contains(s.ListID) Then
                    sb.Append(s.ListID)
                    If Not s.IsPIDNull AndAlso Not String.IsNullOrEmpty(s.PID) Then
                        sb.Append(ControlChars.Tab)
                        sb.Append(s.PID)
                    End If
                    sb.Append(ControlChars.Tab)
                    sb.AppendLine(s.Name)
                End If
            Next
            m_sitelist = sb.ToString
            sb = Nothing
        Else
            m_sitelist = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' m_settings holds two lines. The first has the barcode font flag as "True" or "False", then
    ''' the start and stop values. The second has six ARGB integers: fore and back for NS, then C,
    ''' then O. ToArgb is signed, so opaque white is written as -1.
    ''' </summary>
    Private Sub LoadSettings()
        m_settings = My.Settings.UseBCodeFont.ToString
        m_settings &= ControlChars.Tab & My.Settings.BCodeFontStart
        m_settings &= ControlChars.Tab & My.Settings.BCodeFontStop

        m_settings &= vbCrLf & My.Settings.NSFore.ToArgb & ControlChars.Tab & My.Settings.NSBack.ToArgb
        m_settings &= ControlChars.Tab & My.Settings.CFore.ToArgb & ControlChars.Tab & My.Settings.CBack.ToArgb
        m_settings &= ControlChars.Tab & My.Settings.OFore.ToArgb & ControlChars.Tab & My.Settings.OBack.ToArgb
    End Sub

    ''' <summary>
    ''' Blank or unparsable text gives Integer.MaxValue, which acts as no limit. CInt also accepts
    ''' decimals and rounds them. A Nothing argument throws at Trim, outside the Try.
    ''' </summary>
    Public Shared Function GetIntFld(ByVal fld As String) As Integer
        If fld.Trim.Length = 0 Then Return Integer.MaxValue
        Try : Return CInt(fld) : Catch ex As Exception : Return Integer.MaxValue : End Try
    End Function
    ''' <summary>
    ''' Takes the device's major OS version v and selects type rows with VMin &lt;= v &lt;= VMax,
    ''' ordered by ID. It returns the first row whose IPSM folder exists on the device and whose
    ''' Type passes its test. Type 1 needs IsHHP, then either v &gt; 5 or a device that is not a
    ''' 7600. Type 2 needs a 7600 with v &lt;= 5. Any other type needs only the folder. For example,
    ''' with v = 5 on a device where IsHHP7600 is true, a type 1 row is skipped and a type 2 row
    ''' matches.
    ''' </summary>
    Private Function GetDeviceType() As DeviceData.DeviceTypeRow
        Dim v As Integer
        Dim rs() As DeviceData.DeviceTypeRow
        v = objRapi.GetCeOsVerMajor()
        rs = CType(DsDeviceData.DeviceType.Select("VMax >= " & v & " AND VMIN <= " & v, "ID"), DeviceData.DeviceTypeRow())
        For Each r As DeviceData.DeviceTypeRow In rs
            If objRapi.DirectoryExists(r.IPSM) Then
                Select Case r.Type
                    Case 1
                        If objRapi.IsHHP(True) Then
                            If v > 5 Then Return r
                            If Not (objRapi.IsHHP7600(True)) Then Return r
                        End If
                    Case 2
                        ' The single-line nested If returns only when both conditions hold;
                        ' otherwise the scan moves to the next row.
                        If objRapi.IsHHP7600(True) Then If v <= 5 Then Return r
                    Case Else
                        Return r
                End Select
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Scrolls the log to its end and re-lays out the panel, so the newest text stays in view.
    ''' </summary>
    Private Sub Action()
        TxtAction.SelectionStart = TxtAction.TextLength
        TxtAction.ScrollToCaret()
        PanSetHeight()

        TxtAction.Refresh()
    End Sub

    ''' <summary>
    ''' When not loaded, hides the list controls and collapses rows 0 to 2. When loaded, row 0 gets
    ''' 18, row 2 fits the Export button plus its margins, and row 4 gets 18 only if the log has
    ''' text. Row 1 takes what is left, with a floor of 84. For example, a panel of 400 with row 2
    ''' at 30, row 4 at 18 and a text height of 100 gives row 1 = 400-18-30-18-100-8 = 226.
    ''' </summary>
    Private Sub PanSetHeight()
        If Not IsLoaded Then
            Label5.Visible = False
            Label6.Visible = False
            LVTxns.Visible = False
            LVTxnsOut.Visible = False
            Import.Visible = False
            Export.Visible = False
            TableLayoutPanel1.RowStyles(0).Height = 0
            TableLayoutPanel1.RowStyles(1).Height = 0
            TableLayoutPanel1.RowStyles(2).Height = 0
        Else
            Label5.Visible = True
            Label6.Visible = True
            LVTxns.Visible = True
            LVTxnsOut.Visible = True
            Import.Visible = True
            Export.Visible = True
            TableLayoutPanel1.RowStyles(0).Height = 18
            TableLayoutPanel1.RowStyles(2).Height = Export.GetPreferredSize(Export.Size).Height + Export.Margin.Vertical
            If TxtAction.Text = "" Then
                TableLayoutPanel1.RowStyles(4).Height = 0
            Else
                TableLayoutPanel1.RowStyles(4).Height = 18
            End If
            TableLayoutPanel1.RowStyles(1).Height = Math.Max(84, TableLayoutPanel1.Height - _
                                                             TableLayoutPanel1.RowStyles(0).Height - _
                                                             TableLayoutPanel1.RowStyles(2).Height - _
                                                             TableLayoutPanel1.RowStyles(4).Height - _
                                                             TxtAction.TextHeight - 8)

        End If
        ' Pumps pending messages, so other handlers such as timer ticks can run before this
        ' returns.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Clamps negative values to 0; other values pass through unchanged.
    ''' </summary>
    Private Function Min0(ByVal x As Integer) As Integer
        If x < 0 Then Return 0
        Return x
    End Function

    Private Property ShipDateOn() As Boolean
        Get
            Return m_shipdateon
        End Get
        Set(ByVal Value As Boolean)
            m_shipdateon = Value
            ChShipDateFilter.Visible = Value
            DPShip.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter acts only when the value changes, so setting the same value again does no redraw.
    ''' Becoming true reapplies the filter, redraws both lists and starts DisplayTimer. Becoming
    ''' false stops the timer.
    ''' </summary>
    Private Property IsLoaded() As Boolean
        Get
            Return m_isloaded
        End Get
        Set(ByVal Value As Boolean)
            If m_isloaded <> Value Then
                m_isloaded = Value
                BtRefresh.Enabled = Value
                BtRun.Enabled = Value
                PanSetHeight()
                If Value Then
                    MuFilter_CheckChanged(Nothing, Nothing)
                    DrawTxns()
                    DrawHHTxns()
                    DisplayTimer.Enabled = True
                Else
                    DisplayTimer.Enabled = False
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Runs ActionTimer_Tick and stops DisplayTimer before acting on the current status. The result
    ''' of Close, Abort or Open arrives later through ConnectionStatus_Change.
    ''' </summary>
    Private Sub Connect_Click(sender As System.Object, e As System.EventArgs) Handles Connect.Click
        ActionTimer_Tick(sender, e)
        DisplayTimer.Enabled = False
        Select Case objRapi.ConnectionStatus
            Case IxrorelRapiLib.Rapi.Status.Connected
                TxtAction.Text &= "Disconnecting . "
                objRapi.Close()
            Case IxrorelRapiLib.Rapi.Status.Connecting
                TxtAction.Text &= "Disconnecting . "
                ' DoEvents paints the appended text before the call.
                Application.DoEvents()
                objRapi.Abort()
            Case IxrorelRapiLib.Rapi.Status.Disconnected
                TxtAction.Text &= "Connecting . "
                Application.DoEvents()
                objRapi.Open()
        End Select
    End Sub
    ''' <summary>
    ''' PBar.Value throws when at is outside Minimum to Maximum. The Catch swallows that, and the
    ''' dot is then not appended.
    ''' </summary>
    Private Sub sync_File_Step(ByVal at As Integer)
        Try
            PBar.Value = at
            TxtAction.Text &= ". "
        Catch ex As Exception
        End Try
    End Sub
    Private Delegate Sub FileStep(ByVal at As Integer)
    ''' <summary>
    ''' Invoke is synchronous, so the raising thread waits until the UI thread has updated the bar.
    ''' </summary>
    Private Sub objRapi_File_Step(ByVal at As Integer) Handles objRapi.File_Step
        If Me.InvokeRequired Then
            Me.Invoke(New FileStep(AddressOf sync_File_Step), New Object() {at})
        Else
            sync_File_Step(at)
        End If

    End Sub
    ''' <summary>
    ''' PrevStat is a Static local, so it lasts across calls for this form and starts as
    ''' Disconnected. It picks the message for a disconnect: Connecting gives "Aborted", Connected
    ''' gives "Disconnected", and Disconnected gives "Failed". It is updated at the end of every
    ''' call.
    ''' </summary>
    Private Sub sync_Connection_Change()
        Static PrevStat As IxrorelRapiLib.Rapi.Status = IxrorelRapiLib.Rapi.Status.Disconnected

        Select Case objRapi.ConnectionStatus
            Case IxrorelRapiLib.Rapi.Status.Connected
                LblStatus.Text = "Connected"
                LblStatus.Refresh()
                Connect.Text = "Disconnect"
                TxtAction.Text &= "Connected"
                DisplayDevice()
                LblStatus.Refresh()
            Case IxrorelRapiLib.Rapi.Status.Connecting
                LblStatus.Text = "Connecting"
                LblStatus.Refresh()
                Connect.Text = "Stop Connecting"
            Case IxrorelRapiLib.Rapi.Status.Disconnected
                Select Case PrevStat
                    Case IxrorelRapiLib.Rapi.Status.Connecting
                        TxtAction.Text &= "Connection Aborted"
                    Case IxrorelRapiLib.Rapi.Status.Connected
                        TxtAction.Text &= "Disconnected"
                    Case IxrorelRapiLib.Rapi.Status.Disconnected
                        TxtAction.Text &= "Failed"
                End Select
                ' Setting IsLoaded to false hides the lists and stops DisplayTimer, through its
                ' setter.
                IsLoaded = False
                BtInstall.Enabled = False : BtInstall.BackColor = SystemColors.Control
                BtRun.BackColor = SystemColors.Control
                ' The DeviceID setter runs the name lookup for "" and assigns DeviceName again.
                DeviceName = "" : DeviceID = "" : BtName.Enabled = False
                LblStatus.Text = "Not Connected" : LblStatus.Refresh()
                Connect.Text = "Connect"
                LblProgram.Text = ""
                ActionTimer.Enabled = True
        End Select
        PrevStat = objRapi.ConnectionStatus

    End Sub
    Private Delegate Sub ConChange()
    Private Sub objRapi_ConnectionStatus_Change() Handles objRapi.ConnectionStatus_Change
        If Me.InvokeRequired Then
            ' Invoke has no arguments here, because the handler reads the status from objRapi
            ' itself.
            Me.Invoke(New ConChange(AddressOf sync_Connection_Change))
        Else
            sync_Connection_Change()
        End If
    End Sub
    Private Sub BtClose_Click(sender As System.Object, e As System.EventArgs) Handles BtClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The timers are stopped before the connection closes, so no tick runs against the device
    ''' while the form shuts down. Each folder delete is recursive, and each one fails on its own
    ''' without stopping the rest. SetShowAllSites(False) undoes the True set in Load.
    ''' </summary>
    Private Sub FrmTransfers_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ActionTimer.Enabled = False
        DisplayTimer.Enabled = False
        objRapi.Close()
        Try : IO.Directory.Delete(AppPath & "\Temp", True) : Catch ex As Exception : End Try
        Try : IO.Directory.Delete(AppPath & "\Imports", True) : Catch ex As Exception : End Try
        Try : IO.Directory.Delete(AppPath & "\Exports", True) : Catch ex As Exception : End Try
        [base].SetShowAllSites(qbd, False)
    End Sub

    ''' <summary>
    ''' Opens DbConn once so that all three fills use the same open connection. FixupSiteNames runs
    ''' before EndInit. AcceptChanges makes the loaded rows count as unchanged.
    ''' </summary>
    Private Sub FrmTransfers_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        With DsDeviceData
            DbConn.Open()
            .BeginInit()
            DADeviceList.Fill(.DeviceList)
            DACheckedOut.Fill(.CheckedOut)
            DACheckedOutLines.Fill(.CheckedOutLines)
            .CheckedOutLines.FixupSiteNames()
            .EndInit()
            DbConn.Close()
            .AcceptChanges()
        End With
        TxtAction.Text = ""
        ' From here on, any error moves to the next statement, so each folder and the site setting
        ' are attempted even if an earlier step fails. Fill errors above are not covered.
        On Error Resume Next
        IO.Directory.CreateDirectory(AppPath & "\Temp")
        IO.Directory.CreateDirectory(AppPath & "\Imports")
        IO.Directory.CreateDirectory(AppPath & "\Exports")
        [base].SetShowAllSites(qbd, True)
    End Sub


    ''' <summary>
    ''' PBar.Maximum is set from GetDeviceIDProgressLen, so File_Step values raised during
    ''' GetDeviceID fit the bar. A name gives "Rename", a bare ID gives "Name", and no ID closes the
    ''' link. The steps after the If run in all three cases.
    ''' </summary>
    Private Sub DisplayDevice()
        TxtAction.Text &= vbCrLf & "Getting Device Info . "
        PBar.Maximum = objRapi.GetDeviceIDProgressLen
        DeviceID = objRapi.GetDeviceID(True, True)
        PBar.Value = PBar.Maximum
        TxtAction.Text &= "Done"
        If DeviceName <> "" Then
            LblStatus.Text = "Connected to " & DeviceName
            BtName.Text = "Re&name Device"
            BtName.Enabled = True
        ElseIf DeviceID <> "" Then
            LblStatus.Text = "Connected to Unnamed Device: " & DeviceID
            BtName.Text = "&Name Device"
            BtName.Enabled = True
        Else
            LblStatus.Text = "Error: Connected to an Unknown Device"
            If TxtAction.Text <> "" Then TxtAction.Text &= vbCrLf
            TxtAction.Text &= "Error Could Not Get Device ID"
            objRapi.Close()

            MsgBox("Error: Could Not Get Device ID" & vbCrLf & "Connection Terminated", MsgBoxStyle.Critical, "Remote Connection")
        End If
        PBar.Value = 0
        CurDevice = GetDeviceType()
        TestIsLoaded()
        ActionTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' An unknown ID gets a DeviceList row with a null name, so later lookups find it. An unnamed
    ''' device returns "".
    ''' </summary>
    Private Function GetDeviceName(ByVal id As String) As String
        Dim dev As DeviceData.DeviceListRow = DsDeviceData.DeviceList.FindByID(id)
        If dev Is Nothing Then dev = DsDeviceData.DeviceList.AddDeviceListRow(id, Nothing)
        If dev.IsNameNull Then Return ""
        Return dev.Name
    End Function
    ''' <summary>
    ''' The program counts as loaded only if MobileName exists on the device and a GAC mscorlib file
    ''' is present. The Integer from If converts to Boolean, with 1 as True. Green marks the next
    ''' step: Run when installed but not running, Install when connected but not installed.
    ''' </summary>
    Private Sub TestIsLoaded()
        IsLoaded = If(objRapi.FileExists(MobileName) AndAlso GACLibLoaded("mscorlib"), 1, 0)
        If IsLoaded Then
            BtInstall.BackColor = SystemColors.Control

            If objRapi.IsRunning(MobileName) Then
                LblProgram.Text = "Mobile " & Globals.[base].TxnLong & " Verification is Running" & _
                                  GetRunningVersion()
                LblProgram.Refresh()
                BtInstall.Enabled = False
                BtRun.BackColor = SystemColors.Control
            Else
                LblProgram.Text = "Mobile " & Globals.[base].TxnLong & " Verification" & GetRunningVersion() & " Installed"
                LblProgram.Refresh()
                BtInstall.Enabled = True

                BtRun.BackColor = Color.LightGreen
            End If
        Else
            If objRapi.IsConnected Then
                LblProgram.Text = "Mobile " & Globals.[base].TxnLong & " Verification not Installed"
                LblProgram.Refresh()
                BtInstall.Enabled = True : BtInstall.BackColor = Color.LightGreen
                BtRun.BackColor = SystemColors.Control
            Else
                BtInstall.BackColor = SystemColors.Control
                BtRun.BackColor = SystemColors.Control
            End If

        End If
    End Sub
    Private Function GACLibLoaded(ByVal name As String) As Boolean
        ' Matches files such as GAC_mscorlib_*.dll in \Windows; any match counts as present.
        Return objRapi.GetFiles("\Windows", "GAC_" & name & "_*.dll").Length > 0
    End Function


    Private Function GetCEFileVersion(ByVal File As String, Optional ByVal TriggerEvents As Boolean = False, Optional ByVal disp As String = "") As Version
        Dim ver As Version
        Dim f2 As String = GetFileName(File)

        If TxtAction.Text <> "" Then TxtAction.Text &= vbCrLf
        If disp <> "" Then
            TxtAction.Text &= "Checking " & disp & " File Version . "
        Else
            TxtAction.Text &= "Checking " & f2 & " File Version . "
        End If
        If TriggerEvents Then PBar.Maximum = objRapi.FileLen(File)
        If objRapi.CopyCEFileToPC(File, AppPath & "\Temp\" & f2, True, TriggerEvents) Then
            TxtAction.Text &= "Done"
            If TriggerEvents Then PBar.Value = PBar.Maximum
            Try
                ver = New Version(FileVersionInfo.GetVersionInfo(AppPath & "\Temp\" & f2).FileVersion)
            Catch ex As Exception
                ver = Reflection.AssemblyName.GetAssemblyName(AppPath & "\Temp\" & f2).Version
            End Try
        Else
            TxtAction.Text &= "Failed"
            If TriggerEvents Then PBar.Value = PBar.Maximum
            ver = Nothing
        End If
        Try : IO.File.Delete(AppPath & "\Temp\" & f2) : Catch ex As Exception : End Try
        PBar.Value = 0
        Return ver
    End Function

    ''' <summary>
    ''' Any failure reading Version.txt gives an empty string. The leading space lets callers append
    ''' the result straight after other text.
    ''' </summary>
    Private Function GetRunningVersion() As String
        Dim run As String = String.Empty
        Try
            If objRapi.FileExists(MobilePath & "\Version.txt") Then
                run = objRapi.ReadCeFile(MobilePath & "\Version.txt", True)
            End If
        Catch ex As Exception
        End Try
        If run <> "" Then Return " Ver. " & run Else Return String.Empty
    End Function
    ''' <summary>
    ''' For example, "\Windows\a.dll" gives "a.dll", and a path ending in a separator gives "".
    ''' </summary>
    Private Function GetFileName(ByVal path As String) As String
        Dim sp As String() = path.Split("\"c, "/"c)
        ' This returns the text after the last backslash (or slash: Mono's file listings end in one), or the whole string if there is none.
        Return sp(sp.GetLength(0) - 1)
    End Function

    ''' <summary>
    ''' Updates LVTxns in place to match DVTxns order. For each position i, it looks for the TxnID
    ''' from i onward: a match further down is moved to i, a match at i gets its status refreshed,
    ''' and no match means a new item is inserted. For example, [B,A] against view [A,B] moves A to
    ''' 0, then refreshes B at 1. Moved items keep their old status text.
    ''' </summary>
    Private Sub DrawTxns()
        LVTxns.BeginUpdate()
        Dim i As Integer
        For i = 0 To DVTxns.Count - 1
            Dim readdv As DataRowView = DVTxns.Item(i)
            Dim ExistingIndex As Integer = FindTxn(LVTxns, CType(readdv.Item("TxnID"), String), i)
            If ExistingIndex <> -1 Then
                If ExistingIndex <> i Then
                    Dim item As ListViewItem = LVTxns.Items.Item(ExistingIndex)
                    LVTxns.Items.RemoveAt(ExistingIndex)
                    LVTxns.Items.Insert(i, item)
                Else
                    LVTxns.Items.Item(ExistingIndex).SubItems(2).Text = _
                         StatusToString(CByte(readdv.Item("Status")), "")
                End If
            Else
                Dim item As New ListViewItem(New String() {CStr(readdv.Item("TxnID")), _
                                             CStr(readdv.Item("RefN")), StatusToString(CByte(readdv.Item("Status")), "")})
                Try : LVTxns.Items.Insert(i, item) : Catch ex As Exception : LVTxns.Items.Add(item) : End Try
            End If
            readdv = Nothing

        Next
        ' After the For loop, i equals DVTxns.Count, so this removes every item past the view, or
        ' all items when the view is empty.
        While LVTxns.Items.Count > i
            LVTxns.Items.RemoveAt(i)
        End While
        LVTxns.EndUpdate()

    End Sub
    ''' <summary>
    ''' Items before start are already in place, so the search skips them. It returns -1 when no
    ''' column 0 text matches.
    ''' </summary>
    Private Function FindTxn(ByRef LV As ListView, ByVal txnid As String, Optional ByVal start As Integer = 0) As Integer
        For i As Integer = start To LV.Items.Count - 1
            If LV.Items.Item(i).SubItems.Item(0).Text = txnid Then Return i
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Works like DrawTxns, but new items start with the status "Unknown", and items already at
    ''' their position are not touched. CheckHHTxnStatus runs after the list is rebuilt.
    ''' </summary>
    Private Sub DrawHHTxns()
        LVTxnsOut.BeginUpdate()
        Dim i As Integer
        For i = 0 To DVHH.Count - 1
            Dim readdv As DataRowView = DVHH.Item(i)
            Dim ExistingIndex As Integer = FindTxn(LVTxnsOut, CType(readdv.Item("TxnID"), String), i)
            If ExistingIndex <> -1 Then
                If ExistingIndex <> i Then
                    Dim item As ListViewItem = LVTxnsOut.Items.Item(ExistingIndex)
                    LVTxnsOut.Items.RemoveAt(ExistingIndex)
                    LVTxnsOut.Items.Insert(i, item)
                End If
            Else
                Dim item As New ListViewItem(New String() {CStr(readdv.Item("TxnID")), _
                                             CStr(readdv.Item("RefN")), "Unknown"})
                Try : LVTxnsOut.Items.Insert(i, item) : Catch ex As Exception : LVTxnsOut.Items.Add(item) : End Try
            End If
            readdv = Nothing

        Next
        ' Removes from the end, which leaves the same result as removing at i.
        While LVTxnsOut.Items.Count > i
            LVTxnsOut.Items.RemoveAt(LVTxnsOut.Items.Count - 1)
        End While
        LVTxnsOut.EndUpdate()
        CheckHHTxnStatus()

    End Sub
End Class
