' Lists cloud devices in a combo box and shows two transaction lists: LVTxns follows the status
' filter applied to DVTxns, and LVTxnsOut follows the checked-out rows in DVHH for the selected
' device. Picking a device sets CurrentDevice, which refreshes the labels, the name button and the
' DVHH filter through DeviceChanged. A BackgroundWorker runs while the form is open. UI work holds
' it off through the counted BWPause property, which both Busy and DrawHHTxns use. Load opens the
' database to fill the device data set, then draws both lists, starts the worker and builds the
' first filter, in that order. Closing stops the worker and undoes the folder and site-display
' changes made by Load.
Imports IxrorelRapiLib
Imports LitS3CFDesktop

Partial Public Class FrmS3Remote
    Inherits System.Windows.Forms.Form

#Region "Controls"

    ''' <summary>
    ''' Supplies the site list and site filter, and carries out the account-side steps: showing all
    ''' sites, setting a transaction's status and checking a transaction in.
    ''' </summary>
    Private WithEvents base As AccountBaseClass
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Private WithEvents DACheckedOutLines As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents BtOpen As System.Windows.Forms.ToolStripButton

#End Region

#Region "Private Members"

    ''' <summary>
    ''' Holds the Sites and Transaction tables read by LoadSites and CheckInTxn.
    ''' </summary>
    Private qbd As QBData
    Private m_devices As CloudDeviceList
    ''' <summary>
    ''' Filled as a side effect of GetIsDemo, and set to -1 when reading the registration keys
    ''' fails.
    ''' </summary>
    Private Shared m_copycode As Integer
    Private Shared m_owner As String
    Private WithEvents m_curdevice As CloudDevice
    ''' <summary>
    ''' Template used by GetStatus, which replaces every "*" in it with the transaction ID and
    ''' reference number.
    ''' </summary>
    Private Pattern As String
    Private TxnFilter As String 'Has filters like Company or Project that cannot be set by the interface
    ''' <summary>
    ''' Built by LoadSites, with one line per site, or empty when sites are off.
    ''' </summary>
    Private m_sitelist As String
    ''' <summary>
    ''' Built by LoadSettings: a tab-separated line of bar-code font values, then a line of six ARGB
    ''' integers.
    ''' </summary>
    Private m_settings As String

#End Region


#Region "Properties"

    ''' <summary>
    ''' The setter returns early on an unchanged value, so LblCon and LblDis are switched only on a
    ''' real change and always show opposite states.
    ''' </summary>
    Public Property connected() As Boolean
        Get
            Return m_connected
        End Get
        Set(ByVal value As Boolean)
            If m_connected = value Then Return
            m_connected = value
            LblCon.Visible = value
            LblDis.Visible = Not value
        End Set
    End Property
    ''' <summary>
    ''' Because an unchanged value returns early, each switch to True adds exactly one pause
    ''' request, and the next switch to False removes exactly that one.
    ''' </summary>
    Public Property Busy() As Boolean
        Get
            Return m_busy
        End Get
        Set(ByVal value As Boolean)
            If m_busy = value Then Return
            m_busy = value
            If value Then
                Me.Cursor = Cursors.WaitCursor
                PBar.Visible = True
                BWPause = True
            Else
                BWPause = False
                PBar.Visible = False
                Me.Cursor = Cursors.Default
            End If
        End Set
    End Property
    ''' <summary>
    ''' Works as a counter rather than a flag, so pause requests can nest. Busy=True makes it 1,
    ''' DrawHHTxns makes it 2, and when DrawHHTxns ends it drops back to 1, so a pause is still
    ''' held. Get and Set both lock on BW so the count is read and changed consistently.
    ''' </summary>
    Private Property BWPause() As Boolean
        Get
            SyncLock BW
                Return m_bwpc > 0
            End SyncLock
        End Get
        Set(ByVal value As Boolean)
            SyncLock BW
                If value Then
                    m_bwpc += 1
                Else
                    m_bwpc -= 1
                    ' An extra release never takes the count below zero.
                    If m_bwpc < 0 Then m_bwpc = 0
                End If
            End SyncLock
            If value Then
                ' Sleeps for about 20 ms in total, only when a pause is added and after the lock
                ' is released.
                Threading.Thread.Sleep(10)  'Try to give the backgroundworker a chance to get paused
                System.Threading.Thread.Sleep(10)  'to make room for UI thread
            End If
        End Set
    End Property
    Private Sub StartWork()
        ' Clears any pause requests left over before the worker starts. RunWorkerAsync throws if
        ' the worker is already running.
        m_bwpc = 0
        BW.RunWorkerAsync()
        System.Threading.Thread.Sleep(0)          'Give more time to others
        Application.DoEvents()
    End Sub
    Private Sub StopWork()
        ' CancelAsync throws when the worker does not support cancellation, and that exception is
        ' ignored here. The call only requests cancellation and does not wait for the worker.
        Try
            BW.CancelAsync()
        Catch ex As Exception
        End Try
        System.Threading.Thread.Sleep(0)          'Give more time to others
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Compares serials by a linear scan and returns -1 when no item matches. Every item must be a
    ''' CloudDevice or the cast throws.
    ''' </summary>
    Public Function GetDeviceIndex(ByVal d As String) As Integer
        For i As Integer = 0 To Me.CmbDevice.Items.Count - 1
            If CType(me.CmbDevice.Items(i), CloudDevice).Serial = d Then
                Return i
            End If
        Next
        Return -1
    End Function
    Protected Property CurrentDevice() As CloudDevice
        Get
            Return m_curdevice
        End Get
        Set(ByVal value As CloudDevice)
            If value Is Nothing Then
                If Not (m_curdevice Is Nothing) Then
                    m_curdevice = Nothing
                    DeviceChanged()
                End If
            Else
                If m_curdevice Is Nothing OrElse m_curdevice IsNot value Then
                    m_curdevice = value
                    DeviceChanged()
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Refreshes everything that depends on the device. With no device, DVHH is filtered to blank
    ''' DeviceIDs, which empties LVTxnsOut. With a device whose serial is ABC, the filter becomes
    ''' "DeviceID = 'ABC'".
    ''' </summary>
    Private Sub DeviceChanged()
        NameChanged()
        m_ignorefiles.Clear()
        If m_curdevice Is Nothing Then
            DeviceConnected = False
            DeviceRegistered = CType(1, TriState)
            DVHH.RowFilter = "DeviceID = ''"
        Else
            DeviceConnected = True
            DeviceRegistered = m_curdevice.Registered
            ' Writes the setting only when the serial differs from the stored one.
            If My.Settings.LastRemoteDevice <> m_curdevice.Serial Then _
               My.Settings.LastRemoteDevice = m_curdevice.Serial
            DVHH.RowFilter = String.Format("DeviceID = '{0}'",
                                           m_curdevice.Serial)
            m_curdevice.CheckUpdates()
        End If
    End Sub
    Private Property DeviceConnected() As Boolean
        Get
            Return m_dc
        End Get
        Set(ByVal value As Boolean)
            If m_dc = value Then Return
            m_dc = value
            LblDCon.Visible = value
            LblDDis.Visible = Not value
        End Set
    End Property
    Private Property DeviceRegistered() As TriState
        Get
            Return m_dr
        End Get
        Set(ByVal value As TriState)
            ' Each of the three labels is visible only for its own value. PnMain is enabled only
            ' for UseDefault and True.
            If value = m_dr Then Return
            m_dr = value
            LblDDemo.Visible = (value = TriState.UseDefault)
            LblDReg.Visible = (value = TriState.True)
            LblDUnReg.Visible = (value = TriState.False)
            Select Case value
                Case TriState.UseDefault, TriState.True
                    PnMain.Enabled = True
                Case Else
                    PnMain.Enabled = False
            End Select
        End Set
    End Property
    Private Sub NameChanged()
        If m_curdevice Is Nothing Then
            BtName.Enabled = False
        Else
            BtName.Enabled = True
            If m_curdevice.HasName Then
                ' The & marks the keyboard mnemonic letter.
                BtName.Text = "Re&name Device"
            Else
                BtName.Text = "&Name Device"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the product is not registered. As a side effect it fills the shared owner
    ''' and copy code. If reading either key, or converting the copy value to Integer, throws, both
    ''' are reset together.
    ''' </summary>
    Public Shared Function GetIsDemo() As Boolean
        Dim code As IxrorelRegisterLib2005.ComRegister
        code = New IxrorelRegisterLib2005.ComRegister(My.Application.Info.ProductName, 15, CType(My.Application.Info.Version.Major, Byte), False)
        GetIsDemo = Not code.IsRegistered
        Try
            m_owner = code.ProgKeyStr("Owner")
            m_copycode = code.ProgKeyStr("Copy")
        Catch ex As Exception
            m_owner = String.Empty
            m_copycode = -1
        End Try
        code = Nothing
    End Function
    ''' <summary>
    ''' Has no early return, so every set refreshes the visibility of the filter controls. The date
    ''' range is applied only when this and the checkbox are both on.
    ''' </summary>
    Private Property ShipDateOn() As Boolean
        Get
            Return m_shipdateon
        End Get
        Set(ByVal value As Boolean)
            m_shipdateon = value
            ChShipDateFilter.Visible = value
            DPShip.Visible = value
        End Set
    End Property
#End Region 'Properties
#Region "Methods"
    ''' <summary>
    ''' Sites are taken in Ord order, and any ListID found in SiteFilter is skipped. A site with
    ''' ListID A, PID 7 and Name North gives the line "A&lt;tab&gt;7&lt;tab&gt;North". Without a PID
    ''' the line is "A&lt;tab&gt;North".
    ''' </summary>
    Private Sub LoadSites()
        If base.HasSites AndAlso My.Settings.SitesOn Then
            Dim sb As New System.Text.StringBuilder
            Dim r As QBData.SitesRow
            For Each d As DataRow In qbd.Sites.Select("", "Ord")
                r = d
                If Not base.SiteFilter.Contains(r.ListID) Then
                    sb.Append(r.ListID)
                    If Not r.IsPIDNull AndAlso Not String.IsNullOrEmpty(r.PID) Then
                        sb.Append(vbTab)
                        sb.Append(r.PID)
                    End If
                    sb.Append(vbTab)
                    sb.AppendLine(r.Name)
                End If
            Next
            m_sitelist = sb.ToString
            sb = Nothing
        Else
            m_sitelist = String.Empty
        End If
    End Sub
    Private Sub LoadSettings()
        m_settings = My.Settings.UseBCodeFont.ToString
        m_settings &= vbTab
        m_settings &= My.Settings.BCodeFontStart
        m_settings &= vbTab
        m_settings &= My.Settings.BCodeFontStop
        m_settings &= vbCrLf
        ' ToArgb gives a signed integer, so colors can appear as negative numbers.
        m_settings &= My.Settings.NSFore.ToArgb & vbTab & My.Settings.NSBack.ToArgb
        m_settings &= vbTab
        m_settings &= My.Settings.CFore.ToArgb & vbTab & My.Settings.CBack.ToArgb
        m_settings &= vbTab
        m_settings &= My.Settings.OFore.ToArgb & vbTab & My.Settings.OBack.ToArgb
    End Sub
#End Region


    Private Sub BtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Close()
    End Sub
    Private Sub CmbDevice_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles CmbDevice.DrawItem
        ' Index is -1 when there is no item to draw.
        If e.Index < 0 Then Return
        e.DrawBackground()
        Dim r As RectangleF
        Dim r2 As RectangleF
        Dim sf As StringFormat
        Dim br As SolidBrush
        ' Centers the 16-pixel icon vertically. A 20-pixel row gives (20-18)/2+1 = 2 pixels from
        ' the top. The text starts 18 pixels to the right of the item's edge.
        r = New RectangleF(e.Bounds.X + 1, e.Bounds.Y + (e.Bounds.Height - 18) / 2 + 1, 16, 16)
        r2 = New RectangleF(e.Bounds.X + 18, e.Bounds.Y, e.Bounds.Width - 18, e.Bounds.Height)
        Select Case CType(CmbDevice.Items(e.Index), CloudDevice).Registered
            Case TriState.UseDefault
                e.Graphics.DrawImage(My.Resources.clock, r)
            Case TriState.True
                e.Graphics.DrawImage(My.Resources.ProtectFormHS, r)
            Case Else
                e.Graphics.DrawImage(My.Resources.Key_16x16, r)
        End Select
        sf = New StringFormat(StringFormatFlags.NoWrap Or _
                              StringFormatFlags.NoClip)
        ' The nested Try/Finally blocks dispose the brush and the format even when DrawString
        ' throws.
        Try
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Near
            br = New SolidBrush(e.ForeColor)
            Try
                e.Graphics.DrawString(CmbDevice.GetItemText(CmbDevice.Items(e.Index)), _
                                      e.Font, br, r2, sf)
            Finally
                If Not br Is Nothing Then
                    br.Dispose()
                End If
            End Try
        Finally
            If Not sf Is Nothing Then
                sf.Dispose()
            End If
        End Try
        e.DrawFocusRectangle()
    End Sub
    Private Sub CmbDevice_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDevice.DropDown
        ' Sizes the drop-down to fit the longest device text plus 26 pixels and the scroll bar,
        ' but never narrower than the combo. A 200-pixel text with a 17-pixel scroll bar gives
        ' 243.
        Dim w As Double = 0.0#
        Using m As New TextMeasure
            For Each d As CloudDevice In m_devices
                Dim tmp As Double
                Try
                    ' Each device is refreshed before its text is measured. A failed refresh is
                    ' ignored so that one device cannot stop the sizing.
                    d.CheckUpdates()
                Catch ex As Exception
                End Try
                tmp = m.MeasureWidth(d.ToString, CmbDevice.Font)
                If w < (tmp) Then w = tmp
            Next
        End Using
        w += 26 + SystemInformation.VerticalScrollBarWidth
        If w > CmbDevice.Width Then
            CmbDevice.DropDownWidth = CInt(w)
        Else
            CmbDevice.DropDownWidth = CmbDevice.Width
        End If
    End Sub
    Private Sub CmbDevice_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDevice.SelectedIndexChanged
        If Me.CmbDevice.SelectedIndex < 0 Then
            CurrentDevice = Nothing
        Else
            CurrentDevice = Me.CmbDevice.Items(Me.CmbDevice.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' The combo is invalidated on a "Registered" change so that its registration icon is redrawn.
    ''' </summary>
    Private Sub m_curdevice_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles m_curdevice.PropertyChanged
        Select Case e.PropertyName
            Case "Registered"
                DeviceRegistered = m_curdevice.Registered
                CmbDevice.Invalidate()
            Case "Name"
                NameChanged()
        End Select
    End Sub
    Private Function Min0(ByVal x As Int32) As Int32
        If x < 0 Then Return 0
        Return x
    End Function
    ''' <summary>
    ''' Shared by both lists, and acts only when a list has three columns. Columns 1 and 2 split the
    ''' width left after the scroll bar and border. A width of 300 with a 17-pixel scroll bar gives
    ''' (300-17-5)\2 = 139 each, and Min0 keeps a very narrow list at 0.
    ''' </summary>
    Private Sub LVTxnsOut_Resized(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVTxnsOut.Resize, LVTxns.Resize
        With CType(sender, ListView)
            If .Columns.Count = 3 Then
                Dim tmp As Int32
                tmp = (Min0(.Width - SystemInformation.VerticalScrollBarWidth - 5) \ 2)      '5 for nominal border
                .Columns(1).Width = tmp
                .Columns(2).Width = tmp
            End If
        End With
    End Sub
    Private Sub DVTxns_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVTxns.ListChanged
        DrawTxns()
    End Sub
    Private Sub DVHH_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVHH.ListChanged
        DrawHHTxns()
    End Sub
    ''' <summary>
    ''' Toggling Checked raises CheckedChanged, which rebuilds the filter.
    ''' </summary>
    Private Sub MuFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOpen.Click, BtClosed.Click, BtFilled.Click, BtShort.Click, BtOver.Click
        If sender Is Nothing Then Exit Sub
        With CType(sender, ToolStripButton)
            .Checked = Not .Checked
        End With
    End Sub
    Private Sub MuFilter_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOpen.CheckedChanged, BtClosed.CheckedChanged, BtFilled.CheckedChanged, BtShort.CheckedChanged, BtOver.CheckedChanged, ChShipDateFilter.CheckedChanged, DPShip.ValueChanged
        ' Load also calls this handler with a Nothing sender just to build the filter, so the
        ' image is swapped only when the sender is a button.
        If Not sender Is Nothing AndAlso GetType(ToolStripButton).IsInstanceOfType(sender) Then
            With CType(sender, System.Windows.Forms.ToolStripButton)
                If .Checked Then
                    .Image = My.Resources.CHECKMRK
                Else
                    .Image = My.Resources.Blank
                End If
            End With
        End If
        Dim sb As New System.Text.StringBuilder
        ' Each unchecked status adds an exclusion. With only Open checked the filter reads "Status
        ' <> Short AND Status <> Completed AND Status <> Over AND Status <> Closed AND Status <
        ' CheckedOut", with each status written as its byte value.
        If Not BtOpen.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Globals.Status.Open))
            sb.Append(" AND ")
        End If
        If Not BtShort.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Globals.Status.Short))
            sb.Append(" AND ")
        End If
        If Not BtFilled.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Globals.Status.Completed))
            sb.Append(" AND ")
        End If
        If Not BtOver.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Globals.Status.Over))
            sb.Append(" AND ")
        End If
        If Not BtClosed.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Globals.Status.Closed))
            sb.Append(" AND ")
        End If
        ' This term is always appended, so the trailing " AND " left by each unchecked status is
        ' always followed by something, and statuses from CheckedOut upward never show.
        sb.Append("Status < ")
        sb.Append(CByte(Globals.Status.CheckedOut))
        ' In Visual Basic, Nothing compares equal to "", so an unset TxnFilter adds nothing.
        If TxnFilter <> "" Then
            sb.Append(" AND ")
            sb.Append(TxnFilter)
        End If
        ' Keeps rows on the picked day only, from that midnight up to the next one, whatever time
        ' the picker holds. The invariant MM/dd/yyyy format inside # is the date literal that
        ' DataView expressions read.
        If ShipDateOn AndAlso ChShipDateFilter.Checked Then
            sb.Append(" AND DDate >= #")
            sb.Append(DPShip.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sb.Append("# AND DDate < #")
            sb.Append(DPShip.Value.Date.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sb.Append("#")
        End If
        ' Setting RowFilter raises ListChanged and a full DrawTxns, so it is set only when the
        ' text differs.
        If sb.ToString <> DVTxns.RowFilter Then
            DVTxns.RowFilter = sb.ToString
        End If
    End Sub
    ''' <summary>
    ''' Brings LVTxns in line with DVTxns without clearing it. Items before position i already match
    ''' rows 0 to i-1, so the search starts at i. A match found further down is moved up to i. A
    ''' match already at i has its status text refreshed. A missing row is inserted at i.
    ''' </summary>
    Private Sub DrawTxns()
        If m_loading = True Then Return
        LVTxns.BeginUpdate()
        Dim i As Int32
        Dim x As Int32
        Dim li As ListViewItem
        For i = 0 To DVTxns.Count - 1
            Dim r As DataRowView
            r = DVTxns.Item(i)
            x = Me.FindTxn(LVTxns, r("TxnID"), i)
            If x <> -1 Then        'item exists
                If x <> i Then 'item out of place
                    li = LVTxns.Items(x)
                    LVTxns.Items.RemoveAt(x)
                    LVTxns.Items.Insert(i, li)
                Else
                    LVTxns.Items(x).SubItems(2).Text = _
                        StatusToString(CType(r("Status"), Globals.Status), "")
                End If
            Else
                ' The three columns are TxnID, RefN and status text, matching the three-column
                ' layout the resize handler expects.
                Dim ss(2) As String
                ss(0) = r("TxnID")
                ss(1) = r("RefN")
                ss(2) = StatusToString(CType(r("Status"), Globals.Status), "")
                li = New ListViewItem(ss)
                Try
                    LVTxns.Items.Insert(i, li)
                Catch ex As Exception
                    LVTxns.Items.Add(li)     'If we're bad, anyway, it's better than nothing
                End Try
            End If
        Next
        ' After the For loop, i equals DVTxns.Count, so every item past the view's rows is
        ' removed. An empty view clears the whole list.
        While i < LVTxns.Items.Count
            LVTxns.Items.RemoveAt(i)
        End While
        LVTxns.EndUpdate()
    End Sub
    ''' <summary>
    ''' Matches on the first column, and returns -1 when no match is found at or after start.
    ''' </summary>
    Private Function FindTxn(ByRef LV As ListView, ByVal txnid As String, _
                             Optional ByVal start As Integer = 0) As Integer
        For i As Integer = start To LV.Items.Count - 1
            If LV.Items(i).SubItems(0).Text = txnid Then Return i
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Uses the same in-place sync as DrawTxns, but status comes from the device and is filled only
    ''' for new items. UpdateHHTxnStatus refreshes the existing ones. The pause is held for the
    ''' whole pass and released in the Finally block even if an error occurs.
    ''' </summary>
    Private Sub DrawHHTxns()
        If m_loading = True Then Return
        BWPause = True
        Try
            LVTxnsOut.BeginUpdate()
            Dim i As Int32
            Dim x As Int32
            Dim li As ListViewItem
            For i = 0 To Me.DVHH.Count - 1
                Dim r As DataRowView
                r = DVHH.Item(i)
                x = Me.FindTxn(LVTxnsOut, r("TxnID"), i)
                If x <> -1 Then 'was here before
                    If x <> i Then 'was here just in the wrong place
                        li = LVTxnsOut.Items(x)
                        LVTxnsOut.Items.RemoveAt(x)
                        LVTxnsOut.Items.Insert(i, li)
                    End If
                Else
                    Dim ss(2) As String
                    ss(0) = r("TxnID")
                    ss(1) = r("RefN")
                    ss(2) = GetStatus(r("TxnID"), r("RefN"), Nothing)
                    li = New ListViewItem(ss)
                    Try
                        LVTxnsOut.Items.Insert(i, li)
                    Catch ex As Exception
                        LVTxnsOut.Items.Add(li)     'If we're bad, anyway, it's better than nothing
                    End Try
                End If
            Next
            ' Extra items are removed from the end until the list has exactly DVHH.Count items.
            While LVTxnsOut.Items.Count > i
                LVTxnsOut.Items.RemoveAt(LVTxnsOut.Items.Count - 1)
            End While
            LVTxnsOut.EndUpdate()
        Finally
            BWPause = False
        End Try
    End Sub
    Private Function GetStatus(ByVal ID As String, ByVal refn As String, Optional ByVal dev As CloudDevice = Nothing) As String
        Dim txnid As String
        ' Trim strips only leading and trailing asterisks. With Pattern "X*", ID 12 and refn
        ' "*R5*", the key is "X12_R5".
        txnid = Pattern.Replace("*", ID & "_" & refn.Trim("*"c))
        If dev Is Nothing Then
            If Not (m_curdevice Is Nothing) Then
                Return m_curdevice.GetTxnStatus(txnid)
            End If
        Else
            Return dev.GetTxnStatus(txnid)
        End If
        ' Reached only when no device is given and none is selected.
        Return "Unknown"
    End Function
    ''' <summary>
    ''' Calls BeginUpdate only at the first status that actually differs. EndUpdate and Refresh run
    ''' only if something changed.
    ''' </summary>
    Private Sub UpdateHHTxnStatus()
        Dim i As Int32
        Dim sts As String
        Dim u As Boolean = False
        For i = 0 To LVTxnsOut.Items.Count - 1
            With LVTxnsOut.Items(i)
                sts = GetStatus(.SubItems(0).Text, .SubItems(1).Text, Nothing)
                If .SubItems(2).Text <> sts Then
                    If Not u Then
                        LVTxnsOut.BeginUpdate()
                        u = True
                    End If
                    .SubItems(2).Text = sts
                End If
            End With
        Next
        If u Then
            LVTxnsOut.EndUpdate()
            LVTxnsOut.Refresh()
        End If
    End Sub
    Private Sub FrmRemote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Setting m_loading makes both draw methods return at once while the form closes.
        m_loading = True
        StopWork()
        Try
            BW.CancelAsync()
        Catch ex As Exception
        End Try
        ' Deletes the folder created in Load, together with everything in it.
        If IO.Directory.Exists(Globals.AppPath & "\Imports") Then
            IO.Directory.Delete(Globals.AppPath & "\Imports", True)
        End If
        ' Undoes the SetShowAllSites(qbd, True) call made in Load.
        base.SetShowAllSites(qbd, False)
    End Sub
    Private Sub FrmRemote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me.DsDeviceData
            ' One open connection serves all three fills and is closed straight after.
            ' FixupSiteNames runs before EndInit.
            Globals.DbConn.Open()
            .BeginInit()
            DADeviceList.Fill(.DeviceList)
            DACheckedOut.Fill(.CheckedOut)
            DACheckedOutLines.Fill(.CheckedOutLines)
            .CheckedOutLines.FixupSiteNames()
            .EndInit()
            Globals.DbConn.Close()
            ' Marks all rows as unchanged, including any edits from FixupSiteNames, so the first
            ' CheckInTxn writes only its own changes.
            .AcceptChanges()
        End With
        Try
            ' Failure to create the folder is ignored.
            IO.Directory.CreateDirectory(Globals.AppPath & "\Imports")
        Catch ex As Exception

        End Try
        base.SetShowAllSites(qbd, True)
        ' m_loading is cleared only after the data is loaded. The draw calls, StartWork and the
        ' first filter must follow it, because both draw methods return early while it is True.
        m_loading = False
        DrawTxns()
        DrawHHTxns()
        StartWork()
        MuFilter_CheckChanged(Nothing, EventArgs.Empty)

    End Sub


    ''' <summary>
    ''' The transaction must have a CheckedOut row, because cor is deleted without a check. The
    ''' steps run in order: the QB transaction is reset to Open and pushed through base,
    ''' base.CheckInTxn is called, the checked-out row and its lines are deleted, and the changes
    ''' are written under one connection.
    ''' </summary>
    Private Sub CheckInTxn(ByVal TxnID As String)
        Dim cor As DeviceData.CheckedOutRow
        Dim t As QBData.TransactionRow = Nothing
        cor = DsDeviceData.CheckedOut.FindByTxnID(TxnID)
        Try
            ' Index 0 throws when nothing matches, and the catch leaves t as Nothing, so the
            ' status step is skipped.
            t = CType(qbd.Transaction.Select("TxnID = '" & TxnID & "'")(0), QBData.TransactionRow)
        Catch ex As Exception

        End Try
        If Not t Is Nothing Then
            t.Status = Globals.Status.Open
            base.SetTxnStatus(t, qbd)
            qbd.AcceptChanges()
        End If
        cor.Delete()
        base.CheckInTxn(TxnID)
        'Remove the txn's rows
        For Each dr As DataRow In DsDeviceData.CheckedOutLines.Select("TxnID = '" & TxnID & "'")
            dr.Delete()
        Next
        With DsDeviceData
            If .HasChanges Then
                Globals.DbConn.Open()
                Try
                    ' The CheckedOut deletions are written before the CheckedOutLines deletions,
                    ' and the connection is closed in the Finally block even if an update throws.
                    DACheckedOut.Update(.CheckedOut)
                    DACheckedOutLines.Update(.CheckedOutLines)
                Finally
                    Globals.DbConn.Close()
                End Try
            End If
            .AcceptChanges()
        End With
    End Sub

End Class
