' Tracks the device chosen in CmbDevice and keeps two ListViews in step with two DataViews: LVTxns
' mirrors DVTxns, whose RowFilter is built from the status buttons, TxnFilter and an optional ship
' date, and LVTxnsOut mirrors DVHH, filtered to the current device's serial. Choosing a device
' sets CurrentDevice, which calls DeviceChanged to refresh labels, the DVHH filter and the saved
' last device, while PropertyChanged events from that device update the labels later. Busy and
' DrawHHTxns raise and lower the BWPause counter, which is locked on BW and reset by StartWork.
' Load fills DsDeviceData, draws both lists, starts BW and applies the filter, and closing cancels
' BW and removes the Imports folder. m_loading stops both redraws before Load finishes and once
' closing has begun.
Imports System.ComponentModel
Imports System.IO
Imports IxrorelRapiLib

Partial Public Class FrmRemote
    Inherits Form

    ''' <summary>
    ''' The labels are touched only when the value really changes, and LblCon and LblDis are always
    ''' shown opposite to each other.
    ''' </summary>
    Public Property connected() As Boolean
        Get
            Return m_connected
        End Get
        Set(ByVal value As Boolean)
            If m_connected = value Then Exit Property
            m_connected = value

            LblCon.Visible = value
            LblDis.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' Turning this on shows the wait cursor and progress bar, then adds one pause, and turning it
    ''' off undoes these steps in reverse order. The equality guard means a repeated Busy = True
    ''' adds only one pause, so one Busy = False balances it.
    ''' </summary>
    Public Property Busy() As Boolean
        Get
            Return m_busy
        End Get
        Set(ByVal value As Boolean)
            If value = m_busy Then Exit Property
            m_busy = value
            If value Then
                Cursor = Cursors.WaitCursor
                PBar.Visible = True
                BWPause = True
            Else
                BWPause = False
                PBar.Visible = False
                Cursor = Cursors.Default
            End If
        End Set
    End Property

    ''' <summary>
    ''' Works as a nesting counter, not a flag: each True adds one, each False removes one (never
    ''' below zero), and the getter reports paused while any remain. For example, Busy = True
    ''' followed by DrawHHTxns' True/False pair leaves the count at 1, so it is still paused.
    ''' </summary>
    Private Property BWPause() As Boolean
        Get
            SyncLock BW
                Return (m_bwpc > 0)
            End SyncLock
        End Get
        Set(ByVal value As Boolean)
            SyncLock BW
                If value Then
                    m_bwpc += 1
                Else
                    m_bwpc -= 1
                    If m_bwpc < 0 Then
                        m_bwpc = 0
                    End If
                End If
            End SyncLock
            ' The two 10 ms sleeps happen after the lock is released, so the caller waits about 20
            ' ms without blocking other users of the lock.
            If value Then
                System.Threading.Thread.Sleep(10)
                System.Threading.Thread.Sleep(10)
            End If
        End Set
    End Property

    Private Sub StartWork()
        ' Any pauses still pending are discarded before the worker starts. RunWorkerAsync throws
        ' if BW is already running, and Sleep(0) plus DoEvents let pending messages run right
        ' after the start.
        m_bwpc = 0
        BW.RunWorkerAsync()
        Threading.Thread.Sleep(0)
        Application.DoEvents()
    End Sub

    Private Sub StopWork()
        ' CancelAsync throws when the worker does not support cancellation; that exception is
        ' swallowed here.
        Try
            BW.CancelAsync()
        Catch ex As System.Exception
        End Try
        Threading.Thread.Sleep(0)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Linear search on Serial that returns the first match, or -1 when nothing matches. DirectCast
    ''' requires every combo item to be a RemoteDevice.
    ''' </summary>
    Public Function GetDeviceIndex(ByVal d As String) As Integer
        Dim i As Integer
        For i = 0 To CmbDevice.Items.Count - 1
            If DirectCast(CmbDevice.Items(i), RemoteDevice).Serial = d Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Because this is WithEvents, assigning a new device moves the PropertyChanged subscription
    ''' from the old instance to the new one.
    ''' </summary>
    Private WithEvents m_curdevice As RemoteDevice
    Protected Property CurrentDevice() As RemoteDevice
        Get
            Return m_curdevice
        End Get
        Set(ByVal value As RemoteDevice)
            ' DeviceChanged runs only on a real change. Setting Nothing twice, or the same
            ' instance again, does nothing. The check compares references, so a different instance
            ' with the same serial still counts as a change.
            If value Is Nothing Then
                If m_curdevice IsNot Nothing Then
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
    ''' The name button is updated and m_ignorefiles is emptied before the labels and filter, so
    ''' nothing ignored for the previous device carries over.
    ''' </summary>
    Private Sub DeviceChanged()
        NameChanged()
        m_ignorefiles.Clear()
        If m_curdevice Is Nothing Then
            DeviceConnected = False
            ' The value 1 matches none of TriState's members (True = -1, False = 0, UseDefault =
            ' -2), so DeviceRegistered hides all three registration labels and disables PnMain.
            DeviceRegistered = CType(1, TriState)
            DVHH.RowFilter = "DeviceID = ''"
        Else
            DeviceConnected = m_curdevice.Connected
            DeviceRegistered = m_curdevice.Registered
            ' Only the in-memory setting changes here; nothing in this code saves the settings.
            If My.Settings.LastRemoteDevice <> m_curdevice.Serial Then
                My.Settings.LastRemoteDevice = m_curdevice.Serial
            End If
            DVHH.RowFilter = String.Format("DeviceID = '{0}'", m_curdevice.Serial)

            m_curdevice.CheckUpdates()
        End If
    End Sub

    Private Property DeviceConnected() As Boolean
        Get
            Return m_dc
        End Get
        Set(ByVal value As Boolean)
            If m_dc = value Then Exit Property
            m_dc = value

            LblDCon.Visible = value
            LblDDis.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' UseDefault shows the demo label, True shows the registered label and False the unregistered
    ''' one. PnMain is enabled only for UseDefault and True, so False and any other value lock the
    ''' main panel.
    ''' </summary>
    Private Property DeviceRegistered() As TriState
        Get
            Return CType(m_dr, TriState)
        End Get
        Set(ByVal value As TriState)
            If value = m_dr Then Exit Property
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

    ''' <summary>
    ''' With no device the button is disabled. Otherwise its caption depends on HasName, and the
    ''' &amp; marks the access-key letter.
    ''' </summary>
    Private Sub NameChanged()
        If m_curdevice Is Nothing Then
            BtName.Enabled = False
        Else
            BtName.Enabled = True
            If m_curdevice.HasName Then
                BtName.Text = "Re&name Device"
            Else
                BtName.Text = "&Name Device"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the product is not registered. As a side effect it fills the shared
    ''' m_owner and m_copycode. If reading either key fails, or CInt cannot parse "Copy", both fall
    ''' back to String.Empty and -1.
    ''' </summary>
    Public Shared Function GetIsDemo() As Boolean
        Dim r As Boolean
        Dim objregister As New IxrorelRegisterLib2005.ComRegister(My.Application.Info.ProductName, 15, CByte(My.Application.Info.Version.Major), False)
        r = Not objregister.IsRegistered
        Try
            m_owner = objregister.GetWinKeyStr("Owner")
            m_copycode = CInt(objregister.GetWinKeyStr("Copy"))
        Catch ex As System.Exception
            m_owner = String.Empty
            m_copycode = -1
        End Try
        objregister = Nothing
        Return r
    End Function

    ''' <summary>
    ''' There is no change guard. MuFilter_CheckChanged also tests this flag, so hiding the controls
    ''' drops the date clause even when the checkbox stays checked.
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

    ''' <summary>
    ''' Builds one line per site in Ord order, skipping ListIDs in SiteFilter. Each line is ListID,
    ''' then tab and PID when PID is present, then tab and Name. For example, ListID "A1", PID "P"
    ''' and Name "Main" give "A1&lt;tab&gt;P&lt;tab&gt;Main"; without PID it is "A1&lt;tab&gt;Main".
    ''' </summary>
    Private Sub LoadSites()
        If base.HasSites AndAlso My.Settings.SitesOn Then
            Dim sb As New System.Text.StringBuilder
            Dim r As QBData.SitesRow
            For Each dr As DataRow In qbd.Sites.Select("", "Ord")
                r = DirectCast(dr, QBData.SitesRow)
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

    ''' <summary>
    ''' The first line holds the barcode-font flag, start and stop, separated by tabs. The second
    ''' line holds six ARGB integers: NS fore/back, C fore/back and O fore/back.
    ''' </summary>
    Private Sub LoadSettings()
        m_settings = My.Settings.UseBCodeFont.ToString()
        m_settings += vbTab
        m_settings += My.Settings.BCodeFontStart
        m_settings += vbTab
        m_settings += My.Settings.BCodeFontStop
        m_settings += vbNewLine
        m_settings += My.Settings.NSFore.ToArgb.ToString & vbTab & My.Settings.NSBack.ToArgb.ToString
        m_settings += vbTab
        m_settings += My.Settings.CFore.ToArgb.ToString & vbTab & My.Settings.CBack.ToArgb.ToString
        m_settings += vbTab
        m_settings += My.Settings.OFore.ToArgb.ToString & vbTab & My.Settings.OBack.ToArgb.ToString
    End Sub

    Private Sub BtClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Close()
    End Sub


    Private Sub CmbDevice_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles CmbDevice.DrawItem
        ' -1 is passed when there is no item to draw, so the handler returns before painting.
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        ' The icon is 16x16 and vertically centred with Y = top + (height - 18) / 2 + 1. For
        ' example, a height of 20 puts it 2 px below the top. The text starts 18 px in, clear of
        ' the icon.
        Dim ir As Drawing.RectangleF = New Drawing.RectangleF(e.Bounds.X + 1, CSng(e.Bounds.Y + (e.Bounds.Height - 18) / 2.0 + 1), 16, 16)
        Dim tr As Drawing.RectangleF = New Drawing.RectangleF(e.Bounds.X + 18, e.Bounds.Y, e.Bounds.Width - 18, e.Bounds.Height)
        ' The icon follows the same three-way registration mapping as DeviceRegistered, so a
        ' change in Registered needs CmbDevice repainted.
        Select Case DirectCast(CmbDevice.Items(e.Index), RemoteDevice).Registered
            Case TriState.UseDefault
                e.Graphics.DrawImage(My.Resources.clock, ir)
            Case TriState.True
                e.Graphics.DrawImage(My.Resources.ProtectFormHS, ir)
            Case Else
                e.Graphics.DrawImage(My.Resources.Key_16x16, ir)

        End Select
        Using sf As New Drawing.StringFormat(Drawing.StringFormatFlags.NoWrap Or Drawing.StringFormatFlags.NoClip)
            sf.LineAlignment = Drawing.StringAlignment.Center
            sf.Alignment = Drawing.StringAlignment.Near

            Using b As New Drawing.SolidBrush(e.ForeColor)

                e.Graphics.DrawString(CmbDevice.GetItemText(CmbDevice.Items(e.Index)), e.Font, b, tr, sf)
            End Using
        End Using
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Each device is refreshed first (errors ignored) so the widths measure current text. The
    ''' drop-down becomes the widest text plus 26 plus the scrollbar width, but never narrower than
    ''' the combo. For example, widest 200 with a 17 px scrollbar gives 243.
    ''' </summary>
    Private Sub CmbDevice_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDevice.DropDown
        Dim mx As Double = 0
        Using tm As New TextMeasure
            Dim dw As Double

            'Do we want to do this every time? Or should we just do it when the cache changes? (Probably best to do it every time).
            For Each rd As RemoteDevice In m_devices
                Try
                    rd.CheckUpdates()
                Catch ex As Exception
                End Try
                dw = tm(rd.ToString, CmbDevice.Font)
                If mx < dw Then mx = dw
            Next
        End Using
        mx += 26 + SystemInformation.VerticalScrollBarWidth
        If mx > CmbDevice.Width Then
            CmbDevice.DropDownWidth = CInt(mx)
        Else
            CmbDevice.DropDownWidth = CmbDevice.Width
        End If
    End Sub

    Private Sub CmbDevice_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDevice.SelectedIndexChanged
        ' An index of -1 means no selection and clears CurrentDevice.
        If CmbDevice.SelectedIndex < 0 Then
            CurrentDevice = Nothing
        Else
            CurrentDevice = DirectCast(CmbDevice.Items(CmbDevice.SelectedIndex), RemoteDevice)
        End If
    End Sub

    Private Sub m_curdevice_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles m_curdevice.PropertyChanged
        Select Case e.PropertyName
            Case "Connected"
                DeviceConnected = m_curdevice.Connected
            Case "Registered"
                DeviceRegistered = m_curdevice.Registered
                ' Repaints the combo because the item icon depends on Registered.
                CmbDevice.Invalidate()
            Case "Name"
                NameChanged()
        End Select

    End Sub

    Private Function Min0(ByVal x As Integer) As Integer
        If x < 0 Then Return 0
        Return x
    End Function
    ''' <summary>
    ''' Only a three-column list is adjusted. The usable width (width minus scrollbar minus 5,
    ''' clamped at 0) is halved with &gt;&gt; 1 between columns 1 and 2, and column 0 is left alone.
    ''' For example, width 300 with a 17 px scrollbar gives 278, so each column gets 139.
    ''' </summary>
    Private Sub LVTxnsOut_Resized(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVTxnsOut.Resize, LVTxns.Resize
        Dim lv As ListView = DirectCast(sender, ListView)
        If lv.Columns.Count = 3 Then
            Dim cw As Integer = Min0(lv.Width - SystemInformation.VerticalScrollBarWidth - 5) >> 1
            lv.Columns(1).Width = cw
            lv.Columns(2).Width = cw
        End If
        lv = Nothing
    End Sub

    Private Sub DVTxns_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVTxns.ListChanged
        DrawTxns()
    End Sub
    Private Sub DVHH_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVHH.ListChanged
        DrawHHTxns()
    End Sub

    Private Sub MuFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOpen.Click, BtShort.Click, BtFilled.Click, BtOver.Click, BtClosed.Click
        If sender Is Nothing Then Exit Sub
        With DirectCast(sender, ToolStripButton)
            ' Toggling Checked raises CheckedChanged, so the filter is rebuilt through
            ' MuFilter_CheckChanged rather than here.
            .Checked = Not .Checked
        End With

    End Sub
    Private Sub MuFilter_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOpen.CheckedChanged, BtShort.CheckedChanged, BtFilled.CheckedChanged, BtOver.CheckedChanged, BtClosed.CheckedChanged _
                , ChShipDateFilter.CheckedChanged, DPShip.ValueChanged

        ' When the call comes from the date controls, or with Nothing from Load, no button image
        ' is changed and only the filter is rebuilt.
        If sender IsNot Nothing AndAlso TypeOf sender Is ToolStripButton Then
            With DirectCast(sender, ToolStripButton)
                If .Checked Then
                    .Image = My.Resources.CHECKMRK
                Else
                    .Image = My.Resources.Blank
                End If
            End With
        End If
        Dim sb As New System.Text.StringBuilder

        ' Each unchecked button adds a "Status <> n AND " exclusion. For example, with only BtOpen
        ' unchecked and no other filters the result is "Status <> {Open} AND Status <
        ' {CheckedOut}".
        If Not BtOpen.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Status.Open))
            sb.Append(" AND ")
        End If
        If Not BtShort.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Status.Short))
            sb.Append(" AND ")
        End If
        If Not BtFilled.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Status.Completed))
            sb.Append(" AND ")
        End If
        If Not BtOver.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Status.Over))
            sb.Append(" AND ")
        End If
        If Not BtClosed.Checked Then
            sb.Append("Status <> ")
            sb.Append(CByte(Status.Closed))
            sb.Append(" AND ")
        End If
        ' This is always appended, so CheckedOut and later statuses never show whatever the buttons
        ' say. Each unchecked button adds one more exclusion ahead of it.
        sb.Append("Status < ")
        sb.Append(CByte(Status.CheckedOut))
        If TxnFilter <> "" Then
            sb.Append(" AND ")
            ' TxnFilter is inserted verbatim, so it must already be a valid DataView expression.
            sb.Append(TxnFilter)
        End If
        ' Covers the whole chosen day as the range [date, date + 1). The dates use invariant
        ' MM/dd/yyyy inside # literals, as DataColumn expressions require, whatever the UI culture
        ' is.
        If ShipDateOn AndAlso ChShipDateFilter.Checked Then
            sb.Append(" AND DDate >= #")
            sb.Append(DPShip.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sb.Append("# AND DDate < #")
            sb.Append(DPShip.Value.Date.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sb.Append("#")
        End If
        ' Assigning only when the text differs avoids a ListChanged event and a needless DrawTxns.
        If sb.ToString <> DVTxns.RowFilter Then
            DVTxns.RowFilter = sb.ToString
        End If
    End Sub

    ''' <summary>
    ''' Syncs the list in place. Items 0 to i-1 already match the view, so the search for row i
    ''' starts at i. A match found later is moved up to i, and a missing row is inserted at i.
    ''' </summary>
    Private Sub DrawTxns()
        If m_loading Then Exit Sub
        LVTxns.BeginUpdate()
        Dim i As Integer, j As Integer, drv As DataRowView, lvi As ListViewItem
        For i = 0 To DVTxns.Count - 1
            drv = DVTxns(i)
            'search list
            j = FindTxn(LVTxns, CStr(drv.Item("TxnID")), i)
            If j <> -1 Then
                If j <> i Then
                    lvi = LVTxns.Items(j)
                    LVTxns.Items.RemoveAt(j)
                    LVTxns.Items.Insert(i, lvi)
                Else
                    LVTxns.Items(j).SubItems(2).Text = StatusToString(CType(CByte(drv.Item("Status")), Status), String.Empty)
                End If
            Else
                lvi = New ListViewItem(New String() {CStr(drv.Item("TxnID")), CStr(drv.Item("RefN")), StatusToString(CType(CByte(drv.Item("Status")), Status), String.Empty)})
                Try
                    LVTxns.Items.Insert(i, lvi)
                Catch ex As Exception
                    LVTxns.Items.Add(lvi)
                End Try

            End If
            drv = Nothing
        Next
        ' After the For loop, i equals DVTxns.Count, so every item past the view's rows is
        ' removed. An empty view clears the whole list.
        Do While (i < LVTxns.Items.Count)
            LVTxns.Items.RemoveAt(i)
        Loop
        LVTxns.EndUpdate()
    End Sub

    ''' <summary>
    ''' Matches on column 0 (TxnID) from start onward and returns the first hit, or -1.
    ''' </summary>
    Private Function FindTxn(ByRef LV As ListView, ByVal txnid As String, Optional ByVal start As Integer = 0) As Integer
        Dim i As Integer
        For i = start To LV.Items.Count - 1
            If LV.Items(i).SubItems(0).Text = txnid Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same sync method as DrawTxns, but the status text is computed only for newly inserted items;
    ''' UpdateHHTxnStatus refreshes the existing ones.
    ''' </summary>
    Private Sub DrawHHTxns()
        If m_loading Then Exit Sub
        ' Try/Finally makes sure this pause is always paired with its release, even if filling the
        ' list throws.
        BWPause = True
        Try

            LVTxnsOut.BeginUpdate()
            Dim i As Integer, j As Integer, drv As DataRowView, lvi As ListViewItem
            For i = 0 To DVHH.Count - 1
                drv = DVHH(i)
                'search list
                j = FindTxn(LVTxnsOut, CStr(drv.Item("TxnID")), i)
                If j <> -1 Then
                    If j <> i Then
                        lvi = LVTxnsOut.Items(j)
                        LVTxnsOut.Items.RemoveAt(j)
                        LVTxnsOut.Items.Insert(i, lvi)
                    End If
                Else
                    lvi = New ListViewItem(New String() {CStr(drv.Item("TxnID")), CStr(drv.Item("RefN")), GetStatus(CStr(drv.Item("TxnID")), CStr(drv.Item("RefN")))})
                    Try
                        LVTxnsOut.Items.Insert(i, lvi)
                    Catch ex As Exception
                        LVTxnsOut.Items.Add(lvi)
                    End Try
                End If
                drv = Nothing
            Next
            ' Trims from the end until the item count equals DVHH.Count.
            Do While (LVTxnsOut.Items.Count > i)
                LVTxnsOut.Items.RemoveAt(LVTxnsOut.Items.Count - 1)
            Loop
            LVTxnsOut.EndUpdate()
        Finally
            BWPause = False
        End Try
    End Sub

    Private Function GetStatus(ByVal ID As String, ByVal refn As String) As String

        ' Every "*" in Pattern is replaced with ID_refn, where refn has leading and trailing
        ' asterisks trimmed. For example, a Pattern of "pre*" with ID "7" and refn "*12*" gives
        ' "pre7_12".
        Dim tid As String = Pattern.Replace("*", ID & "_" & refn.Trim("*"c))
        If m_curdevice IsNot Nothing Then
            Return m_curdevice.GetTxnStatus(tid)
        Else
            Return "Unknown"
        End If
    End Function

    ''' <summary>
    ''' BeginUpdate is called lazily at the first differing status, and EndUpdate and Refresh run
    ''' only if something changed, so an unchanged list is not repainted.
    ''' </summary>
    Private Sub UpdateHHTxnStatus()
        Dim changed As Boolean = False
        Dim i As Integer, t As String
        For i = 0 To LVTxnsOut.Items.Count - 1
            Dim lvi As ListViewItem = LVTxnsOut.Items(i)
            t = GetStatus(lvi.SubItems(0).Text, lvi.SubItems(1).Text)
            If lvi.SubItems(2).Text <> t Then
                If Not changed Then
                    LVTxnsOut.BeginUpdate()
                    changed = True
                End If
                lvi.SubItems(2).Text = t
            End If
            lvi = Nothing
        Next
        If changed Then
            LVTxnsOut.EndUpdate()
            LVTxnsOut.Refresh()
        End If
    End Sub

    Private Sub FrmRemote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Setting m_loading first stops ListChanged from redrawing the lists while the form tears
        ' down.
        m_loading = True
        StopWork()
        Try
            BW.CancelAsync()
        Catch ex As Exception
        End Try
        ' Removes the Imports folder that Load creates, together with everything inside it.
        If Directory.Exists(Globals.AppPath & "\Imports") Then
            Directory.Delete(Globals.AppPath & "\Imports", True)
        End If
        base.SetShowAllSites(qbd, False)
    End Sub

    Private Sub FrmRemote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With DsDeviceData
            ' The three fills share one open connection. FixupSiteNames runs between BeginInit and
            ' EndInit, and AcceptChanges marks all loaded rows as unchanged, so a later HasChanges
            ' reflects only edits.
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
        Try
            Directory.CreateDirectory(AppPath & "\Imports")
        Catch ex As Exception
        End Try
        base.SetShowAllSites(qbd, True)
        ' m_loading is cleared only after the data is in place, and both lists are then drawn
        ' explicitly because the fills ran while drawing was suppressed.
        m_loading = False

        DrawTxns()
        DrawHHTxns()


        StartWork()
        ' Passing Nothing skips the button-image branch and just applies the initial status
        ' filter.
        MuFilter_CheckChanged(Nothing, EventArgs.Empty)

    End Sub
    Private Sub CheckInTxn(ByVal TxnID As String)
        Dim r As DeviceData.CheckedOutRow = DsDeviceData.CheckedOut.FindByTxnID(TxnID)
        Dim rt As QBData.TransactionRow = Nothing
        Try
            ' Select(...)(0) throws when no transaction matches; that is caught and leaves rt as
            ' Nothing, so the status reset is skipped.
            rt = DirectCast(qbd.Transaction.Select("TxnID = '" & TxnID & "'")(0), QBData.TransactionRow)
        Catch ex As Exception
        End Try
        If rt IsNot Nothing Then
            rt.Status = CByte(Status.Open)
            base.SetTxnStatus(rt, qbd)
            qbd.AcceptChanges()
        End If
        ' The header row and its lines are deleted locally first. The adapters then push those
        ' deletions, headers before lines, with the connection closed in Finally. AcceptChanges
        ' runs only if the updates did not throw.
        r.Delete()
        base.CheckInTxn(TxnID)
        For Each rl As DataRow In DsDeviceData.CheckedOutLines.Select("TxnID = '" & TxnID & "'")
            rl.Delete()
        Next
        With DsDeviceData
            If .HasChanges Then
                DbConn.Open()
                Try
                    DACheckedOut.Update(.CheckedOut)
                    DACheckedOutLines.Update(.CheckedOutLines)
                Finally
                    DbConn.Close()
                End Try
            End If
            .AcceptChanges()
        End With

    End Sub


End Class
