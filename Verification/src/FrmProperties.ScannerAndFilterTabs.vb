' Drives two tabs of the properties form: testing a barcode scanner read either as keyboard input
' or from a serial port, and editing item filter, print, ship-date, colour and site settings.
' Serial data arrives on the port's event thread, is marshalled to the UI thread into ComIn, and
' is cut into lines by SendScan, either at CR/LF or after a quiet spell counted down by ScanTimer.
' Each line is written to TxtScanText, whose TextChanged handler moves it to the top of the
' history box. The shared loading flag makes the change handlers skip writing back to
' DsPropertiesData while SetFilterTab and SetDataTab fill the controls. The site list mirrors
' BSSites row by row, and the up/down buttons reorder sites by rewriting Ord.
Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

#Region "Serial Port"

    ''' <summary>
    ''' Setting True starts a scan test and setting False stops it. The backing field m_test is
    ''' written last, so it holds the state actually reached rather than the one requested.
    ''' </summary>
    Private Property ScanTest As Boolean
        Set(ByVal value As Boolean)
            If value Then ' Set 
                TxtScanTextHistory.Text = ""
                ' In keyboard mode nothing is opened: the scanner types into the focused
                ' TxtScanText and TxtScanText_KeyDown handles each Enter.
                If RbScannerKey.Checked Then
                    TxtScanText.Focus()
                    BtScanTest.Text = "Stop"
                Else
                    ' Only the first Scanner row is read, so that row must exist before a serial
                    ' test starts.
                    Dim ScanInfo = DsPropertiesData.Scanner(0)
                    ' A port name or setting the port refuses (none chosen) fails as the open does.
                    Try
                        ' Flow switches between software (XON/XOFF) handshaking and none. IIf
                        ' returns Object, which is converted back to the Handshake enum on
                        ' assignment.
                        ComPort.Handshake = IIf(ScanInfo.Flow, IO.Ports.Handshake.XOnXOff, IO.Ports.Handshake.None)
                        ComPort.PortName = ScanInfo.Port
                        ComPort.BaudRate = ScanInfo.BaudRate
                        ComPort.DataBits = ScanInfo.DataBit
                        ComPort.Parity = ScanInfo.Parity
                        ComPort.StopBits = ScanInfo.StopBit
                        ComPort.ReadTimeout = 1500
                        ComPort.Open()
                        ' Clearing the input buffer and portout keeps bytes received before the
                        ' test started out of the first scan.
                        ComPort.DiscardInBuffer()
                        portout = String.Empty
                        TxtScanText.Focus()
                        BtScanTest.Text = "Stop"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        ' Forcing value to False makes m_test stay False, so the next click tries
                        ' to start the test again instead of stopping it.
                        value = False
                        If RbScannerSerial.Checked Then ComPort.Close()
                        BtScanTest.Text = "Test"

                        ' Resetting counter to 1 means a ScanTimer that is still running flushes
                        ' whatever is left in portout on its very next tick.
                        counter = 1
                    End Try
                End If
            Else ' Un Set
                If RbScannerSerial.Checked Then ComPort.Close()
                BtScanTest.Text = "Test"

                counter = 1
            End If

            m_test = value
        End Set
        Get
            Return m_test
        End Get
    End Property

    Private Sub BtScanTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtScanTest.Click
        ScanTest = Not ScanTest
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. portout collects partial data across calls until SendScan consumes
    ''' it.
    ''' </summary>
    Private Sub ComIn(ByVal s As String)
        portout &= s
        If ChCRLF.Checked Then
            SendScan()
        Else
            ' Without CR/LF there is no end marker. Every chunk is added to portout and resets the
            ' countdown to 10 ticks, so the scan is sent only after 10 ticks with no new data.
            counter = 10
            ScanTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread, so the text is read there and then passed
    ''' to ComIn through Invoke before any control is touched. Events of type Eof are ignored.
    ''' </summary>
    Private Sub ComPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles ComPort.DataReceived
        If e.EventType = IO.Ports.SerialData.Chars Then
            Dim s As String = DirectCast(sender, IO.Ports.SerialPort).ReadExisting
            If Me.InvokeRequired Then
                ' Invoke blocks the port thread until ComIn has finished, so chunks reach portout
                ' in the order they arrived.
                Me.Invoke(New CIdel(AddressOf ComIn), s)
            Else
                ComIn(s)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits portout on CR+LF and writes every complete line to TxtScanText. Each assignment
    ''' raises TextChanged, which moves the line into the history and clears the box before the next
    ''' line is written. Example: "A\r\nB\r\nC" gives {A, B, C}; A and B are shown and i ends at 2.
    ''' </summary>
    Private Sub SendScan()
        Dim t() As String = Split(portout, vbNewLine)
        Dim i As Integer
        For i = 0 To t.GetLength(0) - 2
            TxtScanText.Text = t(i)
        Next
        ' After the For loop, i is one past the last value used, so this picks the final element.
        ' With a single element the loop does not run and i stays 0. A trailing newline leaves an
        ' empty element, and TextChanged ignores that. With CR/LF on, the final element is kept in
        ' portout until the rest of its line arrives.
        If ChCRLF.Checked Then
            portout = t(i)
        Else
            TxtScanText.Text = t(i)
            portout = String.Empty
        End If
        ' A single ACK character (ASCII 6) is sent for each SendScan call, however many lines that
        ' call wrote.
        If ChSendAck.Checked Then ComPort.Write(Chr(6))

    End Sub

    ''' <summary>
    ''' The timer is disabled while the tick runs and re-enabled only while counter is above zero.
    ''' Starting from 10, it calls SendScan on the tenth tick that follows without ComIn setting
    ''' counter again.
    ''' </summary>
    Private Sub ScanTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanTimer.Tick
        ScanTimer.Enabled = False
        counter -= 1
        If counter = 0 Then
            SendScan()
        Else
            ScanTimer.Enabled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Serial-mode sink. Each non-empty line is put in front of the history, so the newest scan
    ''' appears first. Clearing the box raises this event again with "" and returns at once.
    ''' </summary>
    Private Sub TxtScanText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtScanText.TextChanged
        If RbScannerKey.Checked Then Exit Sub
        If TxtScanText.Text = "" Then Exit Sub
        TxtScanTextHistory.Text = TxtScanText.Text & vbNewLine & TxtScanTextHistory.Text
        TxtScanText.Text = ""
    End Sub
    ''' <summary>
    ''' Keyboard mode: the scanner's Enter ends a scan and moves the typed text into the history. A
    ''' line feed key is swallowed so that it does not reach the box.
    ''' </summary>
    Private Sub TxtScanText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtScanText.KeyDown
        If RbScannerKey.Checked Then
            Select Case e.KeyCode
                Case Keys.LineFeed
                    e.Handled = True
                Case Keys.Enter
                    e.Handled = True
                    TxtScanTextHistory.Text = TxtScanText.Text & vbNewLine & TxtScanTextHistory.Text
                    TxtScanText.Text = ""
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shared by three controls through late binding on sender. Text that CInt cannot convert
    ''' becomes "0". Examples: "" and "12a" both give 0, and "2.5" gives 2 because CInt rounds
    ''' halves to even.
    ''' </summary>
    Private Sub Number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbScannerDataBits.TextChanged, CmbScannerBaud.TextChanged, TxtDataPeriod.TextChanged
        Try
            sender.text = CInt(sender.text)
        Catch ex As Exception
            sender.text = 0
        End Try
    End Sub
    ''' <summary>
    ''' Lets through only digits, numpad digits, Backspace and the arrow keys (Left through Down are
    ''' four adjacent key codes). Any text that still gets in is normalised by Number_TextChanged.
    ''' </summary>
    Private Sub Number_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDataPeriod.KeyDown, CmbScannerDataBits.KeyDown, CmbScannerBaud.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
            Case Keys.NumPad0 To Keys.NumPad9
            Case Keys.Back
            Case Keys.Left To Keys.Down
            Case Else
                e.Handled = True
        End Select
    End Sub

#Region "Sites"
    ''' <summary>
    ''' Loads sites from the company file and sets the filter-tab controls. loading stays True for
    ''' the whole method, so the color and combo handlers below do not write these values back.
    ''' </summary>
    Private Sub SetFilterTab()

        loading = True
        Try
            ' Company data is read only when XmlMajor is above 9. Close is called after the
            ' attempt in both the success path and the catch, so the file is released either way.
            If DsQbData.QBFileInfo(0).XmlMajor > 9 Then
                If [Base].Open(DsQbData.QBFileInfo(0).QBFilePath, DsQbData.QBFileInfo(0).QBFileID, False) Then
                    [Base].LoadProperties(DsQbData)

                    If [Base].HasSites Then
                        [Base].GetSites(DsQbData)
                    End If
                End If
                [Base].Close()
            End If
        Catch ex As Exception
            [Base].Close()
            ' Any failure here, whatever its cause, is reported with this one fixed message.
            MsgBox("No Company Selected", MsgBoxStyle.Critical, "Error")
        End Try
        ' HasChanges covers the whole dataset, but only the Sites table is written through DASite.
        ' AcceptChanges stops the same rows from being saved again next time.
        If DsQbData.HasChanges Then
            Try
                DbConn.Open()
                DASite.Update(DsQbData.Sites)
                DsQbData.Sites.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                Try
                    ' The inner Try keeps a failing Close from replacing the outcome of the
                    ' update.
                    DbConn.Close()
                Catch ex As Exception

                End Try
            End Try
        End If
        If DsPropertiesData.ItemFilter(0).ItemGroup Then
            RBFilterGroup.Checked = True
        Else
            RBFilterScanSub.Checked = True
        End If

        ' TBPrintDir maps to index 0 when True and index 1 when False.
        ' CmbFilterTbPrint_SelectedIndexChanged uses the same mapping.
        If DsPropertiesData.Filter(0).TBPrintDir Then
            CmbFilterTbPrint.SelectedIndex = 0
        Else
            CmbFilterTbPrint.SelectedIndex = 1
        End If
        'Shipping default
        If DsPropertiesData.Filter(0).ShipDateDef > 0 Then
            CmbFilterShipDefault.SelectedIndex = 1
        Else
            CmbFilterShipDefault.SelectedIndex = 0
        End If

        ' Colors are stored as ARGB integers. FromArgb turns them back into colors, and the
        ' *ColorChanged handlers below store them again with ToArgb.
        LblColorNonScan.ForeColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).NonScanFore)
        LblColorNonScan.BackColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).NonScanBack)

        LblColorCompleted.ForeColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).CompletedFore)
        LblColorCompleted.BackColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).CompletedBack)

        LblColorOver.ForeColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).OverFore)
        LblColorOver.BackColor = Drawing.Color.FromArgb(DsPropertiesData.Color(0).OverBack)
        loading = False
    End Sub
    Private Sub ChFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChFilterAsm.CheckedChanged, _
     ChFilterSer.CheckedChanged, ChFilterOther.CheckedChanged, _
     ChFilterInv.CheckedChanged, ChFilterAsset.CheckedChanged, _
     ChFilterNonInv.CheckedChanged

        CustomFieldsRowChanged()

    End Sub
    ''' <summary>
    ''' Both radio buttons raise this event on one switch. Comparing with the stored value means
    ''' ItemGroup is changed, and custom fields refreshed, only once.
    ''' </summary>
    Private Sub RBFilterGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBFilterGroup.CheckedChanged, _
     RBFilterScanSub.CheckedChanged

        ' Skipped during SetFilterTab, which checks one of the two buttons itself.
        If loading Then Exit Sub


        Try
            If DsPropertiesData.ItemFilter(0).ItemGroup <> RBFilterGroup.Checked Then
                DsPropertiesData.ItemFilter(0).ItemGroup = RBFilterGroup.Checked
                CustomFieldsRowChanged()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ChFilterTBPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFilterTBPrint.CheckedChanged
        CmbFilterTbPrint.Enabled = ChFilterTBPrint.Checked
    End Sub
    Private Sub ChFilterColorLI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFilterColorLI.CheckedChanged
        GrColors.Enabled = ChFilterColorLI.Checked
    End Sub
    Private Sub ChFilterNonScanable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFilterNonScanable.CheckedChanged
        PanNonScan.Enabled = ChFilterNonScanable.Checked
    End Sub

    ''' <summary>
    ''' Assigning the chosen color to the label raises its ForeColorChanged handler (when the color
    ''' differs), and that handler stores it in DsPropertiesData. The same holds for the other five
    ''' color buttons.
    ''' </summary>
    Private Sub BtColorNScanF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorNScanF.Click
        ColorBox.Color = LblColorNonScan.ForeColor
        ColorBox.ShowDialog()
        LblColorNonScan.ForeColor = ColorBox.Color
    End Sub
    Private Sub BtColorNScanB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorNScanB.Click
        ColorBox.Color = LblColorNonScan.BackColor
        ColorBox.ShowDialog()
        LblColorNonScan.BackColor = ColorBox.Color
    End Sub

    Private Sub BtColorCompF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorCompF.Click
        ColorBox.Color = LblColorCompleted.ForeColor
        ColorBox.ShowDialog()
        LblColorCompleted.ForeColor = ColorBox.Color
    End Sub
    Private Sub BtColorCompB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorCompB.Click
        ColorBox.Color = LblColorCompleted.BackColor
        ColorBox.ShowDialog()
        LblColorCompleted.BackColor = ColorBox.Color
    End Sub

    Private Sub BtColorOverF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorOverF.Click
        ColorBox.Color = LblColorOver.ForeColor
        ColorBox.ShowDialog()
        LblColorOver.ForeColor = ColorBox.Color
    End Sub
    Private Sub BtColorOverB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorOverB.Click
        ColorBox.Color = LblColorOver.BackColor
        ColorBox.ShowDialog()
        LblColorOver.BackColor = ColorBox.Color
    End Sub


    ''' <summary>
    ''' The six color handlers are the only writers of DsPropertiesData.Color from this tab. During
    ''' loading they are skipped so that SetFilterTab's assignments are not written back.
    ''' </summary>
    Private Sub LblColorCompleted_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorCompleted.BackColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).CompletedBack = sender.BackColor.ToArgb
    End Sub
    Private Sub LblColorCompleted_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorCompleted.ForeColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).CompletedFore = sender.ForeColor.ToArgb
    End Sub
    Private Sub LblColorNonScan_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorNonScan.BackColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).NonScanBack = sender.BackColor.ToArgb
    End Sub
    Private Sub LblColorNonScan_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorNonScan.ForeColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).NonScanFore = sender.ForeColor.ToArgb
    End Sub
    Private Sub LblColorOver_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorOver.BackColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).OverBack = sender.BackColor.ToArgb
    End Sub
    Private Sub LblColorOver_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblColorOver.ForeColorChanged
        If loading Then Exit Sub
        DsPropertiesData.Color(0).OverFore = sender.ForeColor.ToArgb
    End Sub
    Private Sub CmbFilterTbPrint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFilterTbPrint.SelectedIndexChanged
        If loading Then Exit Sub
        DsPropertiesData.Filter(0).TBPrintDir = (CmbFilterTbPrint.SelectedIndex = 0)
    End Sub
    ''' <summary>
    ''' The stored value is kept to 0 or 1. SetFilterTab shows any value above 0 as index 1, so a
    ''' larger stored value becomes 1 once the user changes this combo.
    ''' </summary>
    Private Sub CmbFilterShipDefault_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFilterShipDefault.SelectedIndexChanged
        If loading Then Exit Sub
        If CmbFilterShipDefault.SelectedIndex > 0 Then
            DsPropertiesData.Filter(0).ShipDateDef = 1
        Else
            DsPropertiesData.Filter(0).ShipDateDef = 0
        End If
    End Sub

    ''' <summary>
    ''' Rows with a PID (child sites) are indented by five spaces. A null PID converts to "" and so
    ''' counts as a top-level site.
    ''' </summary>
    Private Function GetLabel(ByVal i As DataRowView) As String
        If String.IsNullOrEmpty(i("PID").ToString) Then
            Return i("Name").ToString
        Else
            Return "     " & i("Name").ToString
        End If

    End Function
    ''' <summary>
    ''' Keeps LBSites in step with BSSites index by index. Each added or changed item gets its check
    ''' state from SiteFilter.IsShown. The Up/Down buttons are re-evaluated after every change.
    ''' </summary>
    Private Sub BSSites_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles BSSites.ListChanged
        LBSites.BeginUpdate()

        Select Case e.ListChangedType
            Case System.ComponentModel.ListChangedType.Reset
                LBSites.Items.Clear()
                For Each BSSitesi As DataRowView In BSSites
                    SetSiteFilter(LBSites.Items.Add(GetLabel(BSSitesi)), BSSitesi.Item("ListID").ToString)
                Next
            Case System.ComponentModel.ListChangedType.ItemAdded
                LBSites.Items.Insert(e.NewIndex, GetLabel(DirectCast(BSSites(e.NewIndex), DataRowView)))
                SetSiteFilter(e.NewIndex, BSSites(e.NewIndex).Item("ListID").ToString)
            Case System.ComponentModel.ListChangedType.ItemChanged
                ' A changed row is replaced rather than edited in place, so its label and check
                ' state are rebuilt from the row.
                LBSites.Items.RemoveAt(e.NewIndex)
                LBSites.Items.Insert(e.NewIndex, GetLabel(DirectCast(BSSites(e.NewIndex), DataRowView)))
                SetSiteFilter(e.NewIndex, BSSites(e.NewIndex).Item("ListID").ToString)
            Case System.ComponentModel.ListChangedType.ItemDeleted
                Try
                    ' Errors while removing an item are ignored here.
                    LBSites.Items.RemoveAt(e.OldIndex)
                Catch ex As Exception
                End Try
            Case System.ComponentModel.ListChangedType.ItemMoved
                LBSites.Items.RemoveAt(e.OldIndex)
                LBSites.Items.Insert(e.NewIndex, GetLabel(DirectCast(BSSites(e.NewIndex), DataRowView)))
                SetSiteFilter(e.NewIndex, BSSites(e.NewIndex).Item("ListID").ToString)

        End Select
        LBSites.EndUpdate()
        UpdateSelectedSite()
    End Sub

    Private Sub SetSiteFilter(ByVal idx As Integer, ByVal id As String)
        ' SetItemChecked raises LBSites_ItemCheck, so syncing check states from the filter also
        ' runs that handler.
        LBSites.SetItemChecked(idx, DsPropertiesData.SiteFilter.IsShown(id))
    End Sub
    Private Sub LBSites_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LBSites.ItemCheck
        ' If the index has no matching row, sid stays empty and the filter lookups below run with
        ' "".
        Dim sid As String = String.Empty
        Try
            sid = BSSites(e.Index).Item("ListID").ToString
        Catch ex As Exception

        End Try
        ' ItemCheck is raised before the check state changes, so GetItemChecked returns the state
        ' the item had before this click.
        If LBSites.GetItemChecked(e.Index) = False Then
            If DsPropertiesData.SiteFilter.IsShown(sid) = False Then
                DsPropertiesData.SiteFilter.FindByListID(sid).Delete()
            End If
        Else
            If DsPropertiesData.SiteFilter.IsShown(sid) Then
                DsPropertiesData.SiteFilter.AddSiteFilterRow(sid)
            End If
        End If
    End Sub

    Private Sub LBSites_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBSites.SelectedIndexChanged
        UpdateSelectedSite()
    End Sub

    ''' <summary>
    ''' Scans upward for the nearest top-level site, meaning one with an empty PID. Returns -1 when
    ''' none exists above i, and FindNextSite does the same going down.
    ''' </summary>
    Private Function FindPrevSite(ByVal i As Integer) As Integer
        Dim j As Integer = i - 1
        Do While j >= 0
            If String.IsNullOrEmpty(BSSites(j).item("PID").ToString) Then
                Return j
            End If
            j -= 1
        Loop
        Return -1
    End Function
    Private Function FindNextSite(ByVal i) As Integer
        Dim j As Integer = i + 1
        Do While j <= BSSites.Count - 1
            If String.IsNullOrEmpty(BSSites(j).item("PID").ToString) Then
                Return j
            End If
            j += 1
        Loop
        Return -1
    End Function

    ''' <summary>
    ''' With no selection, BSSites(-1) throws and r stays Nothing, so both buttons are disabled. A
    ''' top-level site can move past the next top-level site. A child can move only within a run of
    ''' adjacent rows that share its PID.
    ''' </summary>
    Private Sub UpdateSelectedSite()
        Dim i As Integer = LBSites.SelectedIndex
        Dim r As QBData.SitesRow = Nothing
        Try
            r = DirectCast(BSSites(i), DataRowView).Row
        Catch ex As Exception
        End Try
        If r Is Nothing Then
            BtFilterSiteUp.Enabled = False
            BtFilterSiteDown.Enabled = False
        Else
            If String.IsNullOrEmpty(r.PID) Then
                BtFilterSiteUp.Enabled = FindPrevSite(i) <> -1
                BtFilterSiteDown.Enabled = FindNextSite(i) <> -1
            Else
                BtFilterSiteUp.Enabled = (i > 0 AndAlso BSSites(i - 1).item("PID").ToString = r.PID)
                BtFilterSiteDown.Enabled = (i < LBSites.Items.Count - 1 AndAlso BSSites(i + 1).item("PID").ToString = r.PID)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reorders two blocks, each made of a row and the rows whose PID is its ListID (sorted by Ord,
    ''' then Name). The block that was lower is placed first, and every row is renumbered with
    ''' consecutive Ord values from the upper row's Ord. Quotes in ListID are doubled so the Select
    ''' filter stays valid.
    ''' </summary>
    Private Function SwapSite(ByVal i1 As Integer, ByVal i2 As Integer) As Integer
        Dim rows1 As New List(Of QBData.SitesRow)
        Dim r1 As QBData.SitesRow = Nothing
        Dim r2 As QBData.SitesRow = Nothing
        Dim i As Integer
        Dim shift As Integer = 0

        If i1 < i2 Then
            Try
                r1 = DirectCast(BSSites(i2), DataRowView).Row
                r2 = DirectCast(BSSites(i1), DataRowView).Row
            Catch ex As Exception

            End Try
        Else
            Try
                r1 = DirectCast(BSSites(i1), DataRowView).Row
                r2 = DirectCast(BSSites(i2), DataRowView).Row
            Catch ex As Exception

            End Try
        End If

        If Not r2 Is Nothing Then
            i = r2.Ord
            rows1.Add(r1)
            rows1.AddRange(DirectCast(DsQbData.Sites.Select("PID = '" & r1.ListID.Replace("'", "''") & "'", "Ord,Name"), QBData.SitesRow()))
            shift = rows1.Count
            rows1.Add(r2)
            rows1.AddRange(DirectCast(DsQbData.Sites.Select("PID = '" & r2.ListID.Replace("'", "''") & "'", "Ord,Name"), QBData.SitesRow()))
            ' shift starts as the size of the first block (a), so the result is b − a. Example: a
            ' block of 3 followed by one of 1 gives 4 − 6 = −2.
            shift = rows1.Count - (shift + shift)
            For Each rx As QBData.SitesRow In rows1
                rx.Ord = i
                i += 1
            Next
        End If
        Return shift
    End Function

    Private Sub BtFilterSiteUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFilterSiteUp.Click
        Dim i As Integer = LBSites.SelectedIndex
        Dim n As Integer

        ' A top-level site swaps with the previous top-level site, and a child swaps with the row
        ' just above it. The selection then follows to the upper index n, where the moved block
        ' now begins.
        If String.IsNullOrEmpty(DirectCast(BSSites(i), DataRowView).Item("PID")) Then
            n = FindPrevSite(i)
        Else
            n = i - 1
        End If

        SwapSite(n, i)
        Try
            LBSites.SelectedIndex = n
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BtFilterSiteDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFilterSiteDown.Click
        Dim i As Integer = LBSites.SelectedIndex
        Dim n As Integer

        If String.IsNullOrEmpty(DirectCast(BSSites(i), DataRowView).Item("PID")) Then
            n = FindNextSite(i)
        Else
            n = i + 1
        End If
        ' The index n is corrected by the difference in block sizes. Example: the selected site is
        ' at 2 with one child (block 2) and the next site is at 4 with none (block 1). SwapSite
        ' returns 2 − 1 = 1, and the selection moves to 3, the site's new position.
        i = SwapSite(i, n)
        n -= i

        Try
            LBSites.SelectedIndex = n
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChFilterSites_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFilterSites.CheckedChanged
        GrFiterSite.Enabled = ChFilterSites.Checked
    End Sub
    Private Sub ChFilterShipDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFilterShipDate.CheckedChanged
        CmbFilterShipDefault.Enabled = ChFilterShipDate.Checked
    End Sub
#End Region

    ''' <summary>
    ''' Fills the data tab from the first DataCF row. Stored indices must be in range for their
    ''' combos. loading suppresses change handlers until custom fields, the user prefix and the S3
    ''' enable states are set.
    ''' </summary>
    Private Sub SetDataTab()
        LblDataSaveRep.Visible = [Base].HasPackingSlip
        NUDDataSavRep.Visible = [Base].HasPackingSlip

        loading = True
        CmbDataFreq.SelectedIndex = DsPropertiesData.DataCF(0).SaveFreq
        CmbDataTxnFetchPer.SelectedIndex = DsPropertiesData.DataCF(0).TxnFetchPer
        CmbDataBarcode.Text = DsPropertiesData.DataCF(0).Barcode
        CmbDataLoc.Text = DsPropertiesData.DataCF(0).Location
        CmbDataOther2.Text = DsPropertiesData.DataCF(0).Other2
        ChBCodeFont.Checked = DsPropertiesData.DataCF(0).UseBCFont
        TxtBFStart.Text = DsPropertiesData.DataCF(0).BCFontStart
        TxtBFStop.Text = DsPropertiesData.DataCF(0).BCFontStop
        ' SelectedItem is matched against the list items by value, so an interval missing from the
        ' list leaves no item selected.
        CmbS3Refresh.SelectedItem = DsPropertiesData.DataCF(0).S3Interval
        CustomFieldsRowChanged()
        SetUserPrefix()
        ChS3Refresh.Enabled = ChEnableS3.Checked
        CmbS3Refresh.Enabled = ChEnableS3.Checked AndAlso ChS3Refresh.Checked

        loading = False

    End Sub

    Private Sub BtDataViewItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDataViewItems.Click
        Dim j As New FrmItemList
        j.ItemList = DsQbData.ItemList
        ' An empty filter string selects every custom-field row, sorted by Index. The form is
        ' disposed after its modal dialog closes.
        j.CFNames = DirectCast(DsQbData.CustomFields.Select("", "Index"), QBData.CustomFieldsRow())
        j.ShowDialog()
        j.Dispose()

    End Sub
    Private Sub BtDataItemRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDataItemRefresh.Click

        Try
            ' This refresh needs only XmlMajor above 3, which is lower than the threshold in
            ' SetFilterTab. The ReloadItems and ReloadUOM settings are set before the fetch
            ' starts.
            If DsQbData.QBFileInfo(0).XmlMajor > 3 Then
                If [Base].Open(DsQbData.QBFileInfo(0).QBFilePath, DsQbData.QBFileInfo(0).QBFileID, False) Then
                    My.Settings.ReloadItems = True
                    My.Settings.ReloadUOM = True
                    [Base].GetCustomFieldNames(DsQbData)
                    [Base].GetUOM(DsQbData)
                    [Base].GetItems(DsQbData)
                End If
                [Base].Close()
            End If
        Catch ex As Exception
            [Base].Close()
            MsgBox("No Company Selected", MsgBoxStyle.Critical, "Error")
        End Try
        ' Runs whether or not the refresh succeeded, so the custom-field display matches whatever
        ' DsQbData now holds.
        CustomFieldsRowChanged()
    End Sub
End Class
