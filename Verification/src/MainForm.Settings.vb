Imports System.Data.OleDb

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the settings that the Properties dialog changes into the window: filters, colours,
    ''' scanning and line-item options, sites, and the grids' columns. Runs at start-up and after
    ''' the dialog is saved.
    ''' </summary>
    Private Sub LoadSettings()
        Beeps = Not My.Settings.BeepOff
        m_SendAck = My.Settings.Ack
        m_QtyBarcode = My.Settings.QtyBarcode
        m_QtyBegin = My.Settings.QtyPrefix
        m_QtyEnd = My.Settings.QtySuffix
        m_UpdateType = My.Settings.UpdateType
        m_ShipDateSrc = My.Settings.ShipDateSrc

        Globals.SetBrushes()
        ShowNonScanable = My.Settings.NSOn
        ShowGridColors = My.Settings.ColorSL
        ShipViaFilter = My.Settings.ShipVia
        ToBePrintedFilterOn = My.Settings.TBPrint
        ToBePrintedFilterDir = My.Settings.TBPrintDir
        ShowShipOn = My.Settings.ShowFilterShipDate
        ShowSites = base.HasSites AndAlso My.Settings.SitesOn

        base.LIMode = New LineItemDetailType(My.Settings.LidSerial, My.Settings.LidLot, My.Settings.LidAuto)

        ' The quantity box is only for a serial-port scanner with manual entry.
        PanDetailQty.Visible = My.Settings.ScSerial AndAlso My.Settings.ManualEntry

        If My.Settings.ListCols Is Nothing Then My.Settings.ListCols = New ColumnInfoList
        If My.Settings.DetailCols Is Nothing Then My.Settings.DetailCols = New ColumnInfoList
        ApplyColumns(GridList, My.Settings.ListCols)
        ApplyColumns(GridDetail, My.Settings.DetailCols)
    End Sub

    Private Shared Sub ApplyColumns(ByVal grid As DataGridView, ByVal cols As ColumnInfoList)
        ' A column not in the list yet is added as the designer laid it out.
        Dim known As New List(Of String)
        For Each ci As ColumnInfoList.ColumnInfo In cols
            known.Add(ci.name)
        Next
        For Each c As DataGridViewColumn In grid.Columns
            If known.Contains(c.Name) Then
                c.Visible = cols(c.Name).visible
            Else
                With cols.AddColumn(c.Name, c.DisplayIndex)
                    .visible = c.Visible
                    .width = c.Width
                End With
            End If
        Next
        ' Each column in turn, by its place, is moved behind all the others, which leaves them in
        ' that order. Past the last place where the grid takes it (Mono, which does not shift the
        ' column already there), else to the last place.
        Dim placed As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In grid.Columns
            placed.Add(c)
        Next
        placed.Sort(Function(a, b) cols(a.Name).order.CompareTo(cols(b.Name).order))
        For Each c As DataGridViewColumn In placed
            Try
                c.DisplayIndex = grid.Columns.Count
            Catch ex As ArgumentOutOfRangeException
                c.DisplayIndex = grid.Columns.Count - 1
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The Properties dialog: lists the grids' columns (header, name, shown, place) for the column
    ''' tabs, opens the pages the user may change, and works on the window's data set; once saved,
    ''' the window takes the new settings. The scanner port is let go while the dialog is open (its
    ''' scan test uses it) and opens again with the saved port settings.
    ''' </summary>
    Private Sub MuProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuProperties.Click
        Dim scanner As Boolean = ScannerOn(ComScannerDetail)
        ScannerOn(ComScannerDetail) = False
        Using f As New FrmProperties
            For Each c As DataGridViewColumn In GridList.Columns
                If c.HeaderText <> "" Then f.DsPropertiesData.ListGrid.AddListGridRow(c.HeaderText, c.Name, c.Visible, c.DisplayIndex)
            Next
            For Each c As DataGridViewColumn In GridDetail.Columns
                If c.HeaderText <> "" Then f.DsPropertiesData.DetailGrid.AddDetailGridRow(c.HeaderText, c.Name, c.Visible, c.DisplayIndex)
            Next
            f.DsQb = DsQbData
            ' The user's permissions are the dialog's pages, in their order (list ... users); Admin,
            ' whose permissions the dialog does not let anyone change, has them all.
            If m_Permitions IsNot Nothing AndAlso User <> "Admin" Then
                For i As Integer = 0 To Math.Min(f.Tabs.TabCount, m_Permitions.Length) - 1
                    f.Tabs(i) = m_Permitions(i)
                Next
            End If
            f.ShowDialog(Me)
            If f.Saved Then
                LoadSettings()
                LoadSites()
                GridList.Invalidate()
                GridDetail.Invalidate()
            End If
        End Using
        ScannerOn(ComScannerDetail) = scanner
    End Sub

    ''' <summary>
    ''' Brings the database up to date before the tables are filled: creates each table the
    ''' window reads and writes that is missing, and adds the columns an older database lacks.
    ''' DbConn is open.
    ''' </summary>
    Private Sub UpdateDBTables()
        For Each t As String() In DBTables
            Dim cols As DataColumnCollection = Nothing
            Try
                Using cmd As OleDbCommand = DBCommand("SELECT * FROM [" & t(0) & "] WHERE 1 = 0")
                    Using r As IDataReader = cmd.ExecuteReader()
                        cols = New DataTable().Columns
                        For i As Integer = 0 To r.FieldCount - 1
                            cols.Add(r.GetName(i))
                        Next
                    End Using
                End Using
            Catch ex As Exception
            End Try
            If cols Is Nothing Then
                Dim sql As New System.Text.StringBuilder("CREATE TABLE [" & t(0) & "] (")
                For i As Integer = 1 To t.Length - 1
                    If i > 1 Then sql.Append(", ")
                    sql.Append(t(i))
                Next
                sql.Append(")")
                Using cmd As OleDbCommand = DBCommand(sql.ToString)
                    cmd.ExecuteNonQuery()
                End Using
            Else
                For i As Integer = 1 To t.Length - 1
                    Dim name As String = t(i).Substring(1, t(i).IndexOf("]"c) - 1)
                    If Not cols.Contains(name) AndAlso Not t(i).Contains("PRIMARY KEY") Then
                        Using cmd As OleDbCommand = DBCommand("ALTER TABLE [" & t(0) & "] ADD COLUMN " & t(i))
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Next
            End If
        Next
    End Sub

    Private Shared Function DBCommand(ByVal sql As String) As OleDbCommand
        Dim cmd As New OleDbCommand
        cmd.CommandText = sql
        cmd.Connection = DbConn
        Return cmd
    End Function

    ''' <summary>
    ''' The tables of the program's database and their columns, as the adapters use them.
    ''' </summary>
    Private Shared ReadOnly DBTables As String()() = { _
        New String() {"CustomFields", "[Index] SMALLINT", "[Name] VARCHAR(31)"}, _
        New String() {"ItemList", "[Name] VARCHAR(159) PRIMARY KEY", "[Type] VARCHAR(20)", "[CF1] VARCHAR(255)", "[CF2] VARCHAR(255)", "[CF3] VARCHAR(255)", "[CF4] VARCHAR(255)", "[CF5] VARCHAR(255)", "[CF6] VARCHAR(255)", "[CF7] VARCHAR(255)", "[CF8] VARCHAR(255)", "[CF9] VARCHAR(255)", "[CF10] VARCHAR(255)", "[CF11] VARCHAR(255)", "[CF12] VARCHAR(255)", "[CF13] VARCHAR(255)", "[CF14] VARCHAR(255)", "[CF15] VARCHAR(255)", "[CF16] VARCHAR(255)", "[CF17] VARCHAR(255)", "[HasSerial] BIT", "[HasLot] BIT", "[UOM] VARCHAR(50)"}, _
        New String() {"Update", "[ID] COUNTER PRIMARY KEY", "[Entity] VARCHAR(209)", "[Item] VARCHAR(159)", "[Qty] DOUBLE", "[RefN] VARCHAR(15)", "[tStamp] DATETIME", "[TxnID] VARCHAR(50)", "[Who] VARCHAR(50)", "[Unit] VARCHAR(31)", "[Conversion] DOUBLE", "[Site] VARCHAR(50)", "[OrgSite] VARCHAR(50)", "[ItemType] VARCHAR(50)", "[Bin] VARCHAR(50)", "[OrgBin] VARCHAR(50)"}, _
        New String() {"UpdateLI", "[ID] INTEGER", "[Value] VARCHAR(40)", "[Qty] DOUBLE", "[SLType] BYTE"}, _
        New String() {"LineDetailData", "[Item] VARCHAR(159)", "[Qty] DOUBLE", "[TStamp] DATETIME", "[TxnID] VARCHAR(50)", "[Value] VARCHAR(40)", "[RefN] VARCHAR(25)", "[Entity] VARCHAR(209)", "[Class] VARCHAR(159)", "[TxnDeleted] BIT", "[Site] VARCHAR(50)", "[SiteName] VARCHAR(31)", "[Bin] VARCHAR(50)", "[BinName] VARCHAR(31)"}, _
        New String() {"ScanData", "[TxnID] VARCHAR(50)", "[Item] VARCHAR(159)", "[Qty] DOUBLE", "[TStamp] DATETIME", "[Site] VARCHAR(50)", "[Bin] VARCHAR(50)"}, _
        New String() {"UOM", "[ListID] VARCHAR(50)", "[UnitName] VARCHAR(31)", "[Abbreviation] VARCHAR(31)", "[Qty] DOUBLE"}, _
        New String() {"Sites", "[ListID] VARCHAR(50) PRIMARY KEY", "[Name] VARCHAR(31)", "[PID] VARCHAR(50)", "[Ord] INTEGER"}, _
        New String() {"DeviceList", "[ID] VARCHAR(255) PRIMARY KEY", "[Name] VARCHAR(25)"}, _
        New String() {"CheckedOut", "[TxnID] VARCHAR(50) PRIMARY KEY", "[RefN] VARCHAR(25)", "[DeviceID] VARCHAR(255)", "[Entity] VARCHAR(209)", "[OldStatus] BYTE", "[Class] VARCHAR(159)", "[Addr1City] VARCHAR(31)", "[Addr1Line1] VARCHAR(41)", "[Addr1Line2] VARCHAR(41)", "[Addr1Line3] VARCHAR(41)", "[Addr1Line4] VARCHAR(41)", "[Addr1State] VARCHAR(21)", "[Addr1Zip] VARCHAR(13)", "[Addr2City] VARCHAR(31)", "[Addr2Line1] VARCHAR(41)", "[Addr2Line2] VARCHAR(41)", "[Addr2Line3] VARCHAR(41)", "[Addr2Line4] VARCHAR(41)", "[Addr2State] VARCHAR(21)", "[Addr2Zip] VARCHAR(13)", "[DDate] DATETIME", "[DueDate] DATETIME", "[ShipMethod] VARCHAR(15)", "[Msg] VARCHAR(101)", "[PON] VARCHAR(25)"}, _
        New String() {"CheckedOutLines", "[TxnID] VARCHAR(50)", "[Item] VARCHAR(159)", "[LineQty] DOUBLE", "[PrevQty] DOUBLE", "[Description] VARCHAR(255)", "[Unit] VARCHAR(31)", "[Conversion] DOUBLE", "[Site] VARCHAR(50)", "[Bin] VARCHAR(50)"}, _
        New String() {"Users", "[Name] VARCHAR(50) PRIMARY KEY", "[Password] INTEGER", "[ListSet] BIT", "[DetailSet] BIT", "[LISet] BIT", "[UpdateSet] BIT", "[ScannerSet] BIT", "[FilterSet] BIT", "[DataSet] BIT", "[UserSet] BIT"}}

    ''' <summary>
    ''' Fills the site list with the top-level sites in their order, leaving out those the site
    ''' filter hides, and selects the last used site and bin again.
    ''' </summary>
    Private Sub LoadSites()
        Dim last As String = My.Settings.LastSite
        Dim lastbin As String = My.Settings.LastBin
        CmbSite.Items.Clear()
        ShowSites = base.HasSites AndAlso My.Settings.SitesOn
        If Not ShowSites Then
            CmbSite_SelectedIndexChanged(Nothing, Nothing)
            Exit Sub
        End If
        For Each dr As DataRow In DsQbData.Sites.Select("PID Is Null OR PID = ''", "Ord, Name")
            Dim r As QBData.SitesRow = CType(dr, QBData.SitesRow)
            If Not base.SiteFilter.Contains(r.ListID) Then CmbSite.Items.Add(r.Name)
        Next
        Dim name As String = DsQbData.Sites.SiteName(last)
        If Not String.IsNullOrEmpty(name) AndAlso CmbSite.Items.Contains(name) Then
            CmbSite.SelectedItem = name
        ElseIf CmbSite.Items.Count > 0 Then
            CmbSite.SelectedIndex = 0
        End If
        For i As Integer = 0 To BSBin.Count - 1
            If CType(CType(BSBin(i), DataRowView).Row, QBData.SitesRow).ListID = lastbin Then
                CmbBin.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub MuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.WaitCursor
        LoadSelecter2()

        [base].Show()
        [base].Text = "Preparing Report"
        Dim pr As New FrmPrint([base].GetReport(DsQbData, sender.Text))
        [base].Hide()
        Cursor.Current = Cursors.Default
        pr.ShowDialog(Me)
        pr.Dispose()
    End Sub

    ''' <summary>The report header dialog, over the open company file when there is one.</summary>
    Private Sub MuReportHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuReportHeader.Click
        Using f As New FrmReportHeader(If(DsQbData.QBFileInfo.Count > 0, DsQbData.QBFileInfo(0), Nothing))
            f.ShowDialog(Me)
        End Using
    End Sub

End Class
