Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class AccountBaseClass
    Inherits System.Windows.Forms.Form

#Region "Inventory site and bin"

    Private m_site As String = String.Empty
    Private m_bin As String = String.Empty
    Private m_sitename As String = String.Empty
    Private m_binname As String = String.Empty
    Private m_showall As Boolean

    ''' <summary>ListID of the site scans are taken at; empty when sites are not used.</summary>
    Public ReadOnly Property InvSite() As String
        Get
            Return m_site
        End Get
    End Property
    Public ReadOnly Property InvBin() As String
        Get
            Return m_bin
        End Get
    End Property
    Public ReadOnly Property InvSiteName() As String
        Get
            Return m_sitename
        End Get
    End Property
    Public ReadOnly Property InvBinName() As String
        Get
            Return m_binname
        End Get
    End Property
    ''' <summary>"Site" or "Site:Bin".</summary>
    Public ReadOnly Property InvBinSiteName() As String
        Get
            If String.IsNullOrEmpty(m_binname) Then Return m_sitename
            Return m_sitename & ":" & m_binname
        End Get
    End Property
    ''' <summary>Scans at a site may also go to lines with no site.</summary>
    Public ReadOnly Property ShowUnknownSite() As Boolean
        Get
            Return My.Settings.SiteUnk
        End Get
    End Property
    ''' <summary>Row filter terms that keep the line details of the current site and bin.</summary>
    Public ReadOnly Property InvSiteFilter() As String
        Get
            If String.IsNullOrEmpty(m_site) Then Return String.Empty
            Return " AND Site = '" & m_site.Replace("'", "''") & "' AND Bin = '" & m_bin.Replace("'", "''") & "'"
        End Get
    End Property

    Public Sub SetInvSite(ByVal QBD As QBData, ByVal id As String)
        m_site = If(id, String.Empty)
        m_sitename = QBD.Sites.SiteName(m_site)
        m_bin = String.Empty
        m_binname = String.Empty
        LoadTotals(QBD)
    End Sub

    Public Sub SetInvBin(ByVal QBD As QBData, ByVal id As String)
        m_bin = If(id, String.Empty)
        m_binname = QBD.Sites.SiteName(m_bin)
        LoadTotals(QBD)
    End Sub

    ''' <summary>
    ''' The device screens work on whole transactions: while they are open the line totals count
    ''' every site.
    ''' </summary>
    Public Sub SetShowAllSites(ByVal QBD As QBData, ByVal show As Boolean)
        m_showall = show
        LoadTotals(QBD)
    End Sub

    ''' <summary>True when the line totals count the lines of this site.</summary>
    Public Function TestSite(ByVal site As String) As Boolean
        Return m_showall OrElse String.IsNullOrEmpty(m_site) OrElse site = m_site
    End Function

    ''' <summary>
    ''' Builds TxnLineTotal, one row per item of each transaction, from the transaction lines the
    ''' current site and bin take (all lines with no site chosen or all sites shown). Quantities of
    ''' lines in different units are added in base units.
    ''' </summary>
    Protected Sub LoadTotals(ByVal QBD As QBData)
        QBD.TxnLineTotal.Clear()
        Dim filter As String = String.Empty
        If Not m_showall AndAlso Not String.IsNullOrEmpty(m_site) Then
            filter = "(Site = '" & m_site.Replace("'", "''") & "'"
            If Not String.IsNullOrEmpty(m_bin) Then filter &= " AND Bin = '" & m_bin.Replace("'", "''") & "'"
            filter &= ")"
            If ShowUnknownSite Then filter &= " OR Site = '' OR Site Is Null"
        End If
        For Each dr As DataRow In QBD.TxnLine.Select(filter)
            Dim l As QBData.TxnLineRow = CType(dr, QBData.TxnLineRow)
            Dim t As QBData.TxnLineTotalRow = QBD.TxnLineTotal.FindScanableRow(l.TxnID, l.Name)
            If t Is Nothing Then
                t = QBD.TxnLineTotal.AddTxnLineTotalRow(l.TxnID, l.Name, Convert.ToString(l("Description")), l.Type, Convert.ToString(l("Other1")), Convert.ToString(l("Other2")), l.Status, l.IsClosed, Convert.ToString(l("Location")), Convert.ToString(l("Barcode")), l.Button, _
                    l.LineQty, l.PrevQty, l.ScanQty, l.RemQty, l.HasSerial, l.HasLot, l.Unit, l.Conversion, Convert.ToString(l("SName")), m_bin, m_binname)
            Else
                If t.Conversion <> l.Conversion Then
                    t.LineQty *= t.Conversion : t.PrevQty *= t.Conversion : t.ScanQty *= t.Conversion : t.RemQty *= t.Conversion
                    t.Conversion = 1
                    t.Unit = String.Empty
                End If
                Dim f As Double = l.Conversion / t.Conversion
                t.LineQty += l.LineQty * f
                t.PrevQty += l.PrevQty * f
                t.ScanQty += l.ScanQty * f
                t.RemQty += l.RemQty * f
                t.IsClosed = t.IsClosed AndAlso l.IsClosed
            End If
            SetLineStatus(t)
        Next
        QBD.TxnLineTotal.AcceptChanges()
    End Sub

#End Region

#Region "Status"

    ''' <summary>
    ''' A line's status from its quantities: not scanned (Open), scanned to what remains
    ''' (Completed), less (Short) or more (Over); a closed line is Closed, a line that cannot be
    ''' scanned NonScanable.
    ''' </summary>
    Public Sub SetLineStatus(ByVal row As QBData.TxnLineRow)
        Dim st As Status = LineStatus(row.Type, row.IsClosed, row.ScanQty, row.RemQty)
        If row.Status <> st Then row.Status = st
    End Sub

    Public Sub SetLineStatus(ByVal row As QBData.TxnLineTotalRow)
        Dim st As Status = LineStatus(row.Type, row.IsClosed, row.ScanQty, row.RemQty)
        If row.Status <> st Then row.Status = st
    End Sub

    Private Shared Function LineStatus(ByVal type As String, ByVal closed As Boolean, ByVal scan As Double, ByVal remaining As Double) As Status
        If type = "Non-Scannable" Then Return Status.NonScanable
        If closed Then Return Status.Closed
        Dim left As Double = FixFloat(remaining - scan)
        If FixFloat(scan) = 0 AndAlso FixFloat(remaining) <> 0 Then Return Status.Open
        If left = 0 Then Return Status.Completed
        If (remaining >= 0 AndAlso left > 0) OrElse (remaining < 0 AndAlso left < 0) Then Return Status.Short
        Return Status.Over
    End Function

    ''' <summary>
    ''' A transaction's status from its lines, unless it is checked out to a device: Open when
    ''' nothing is scanned, Over when a line is over, Short when a line is short or open, else
    ''' Completed (Closed when every line is closed).
    ''' </summary>
    Public Sub SetTxnStatus(ByVal txn As QBData.TransactionRow, ByVal QBD As QBData)
        If txn.Status = Status.CheckedOut Then Exit Sub
        Dim open, scanned, shrt, over, closed As Boolean
        closed = True
        For Each dr As DataRow In QBD.TxnLine.Select("TxnID = '" & txn.TxnID.Replace("'", "''") & "'")
            Dim l As QBData.TxnLineRow = CType(dr, QBData.TxnLineRow)
            Select Case CType(l.Status, Status)
                Case Status.Open : open = True : closed = False
                Case Status.Short : shrt = True : scanned = True : closed = False
                Case Status.Over : over = True : scanned = True : closed = False
                Case Status.Completed : scanned = True : closed = False
            End Select
        Next
        Dim st As Status
        If over Then
            st = Status.Over
        ElseIf shrt OrElse (open AndAlso scanned) Then
            st = Status.Short
        ElseIf open Then
            st = Status.Open
        ElseIf closed Then
            st = Status.Closed
        Else
            st = Status.Completed
        End If
        If txn.Status <> st Then txn.Status = st
    End Sub

    ''' <summary>Sets every line's and every transaction's status, and the line totals.</summary>
    Public Sub SetAllLineStatus(ByVal QBD As QBData)
        For Each l As QBData.TxnLineRow In QBD.TxnLine.Rows
            SetLineStatus(l)
        Next
        For Each t As QBData.TransactionRow In QBD.Transaction.Rows
            If CheckedOutTxns.Contains(t.TxnID) Then t.Status = Status.CheckedOut
            SetTxnStatus(t, QBD)
        Next
        LoadTotals(QBD)
    End Sub

    Private m_checkedout As List(Of String)

    ''' <summary>The transactions checked out to a device: at first those of the CheckedOut table, which the transfer screens keep.</summary>
    Private ReadOnly Property CheckedOutTxns() As List(Of String)
        Get
            If m_checkedout Is Nothing Then
                m_checkedout = New List(Of String)
                Dim wasopen As Boolean = DbConn.State = ConnectionState.Open
                If Not wasopen Then DbConn.Open()
                Try
                    Using cmd As OleDbCommand = Command("SELECT TxnID FROM CheckedOut")
                        Using r As IDataReader = cmd.ExecuteReader()
                            While r.Read()
                                m_checkedout.Add(r.GetString(0))
                            End While
                        End Using
                    End Using
                Finally
                    If Not wasopen Then DbConn.Close()
                End Try
            End If
            Return m_checkedout
        End Get
    End Property

    ''' <summary>A transaction was sent to a device; it stays CheckedOut until checked in.</summary>
    Public Sub CheckOutTxn(ByVal row As DeviceData.CheckedOutRow)
        If Not CheckedOutTxns.Contains(row.TxnID) Then CheckedOutTxns.Add(row.TxnID)
    End Sub

    Public Sub CheckInTxn(ByVal txnid As String)
        CheckedOutTxns.Remove(txnid)
    End Sub

#End Region

#Region "Scan data"

    Private Shared Function Command(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand
        cmd.CommandText = sql
        cmd.Connection = DbConn
        For Each v As Object In values
            Dim p As New OleDbParameter
            p.Value = If(v, DBNull.Value)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    Private Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim wasopen As Boolean = DbConn.State = ConnectionState.Open
        If Not wasopen Then DbConn.Open()
        Try
            Using cmd As OleDbCommand = Command(sql, values)
                cmd.ExecuteNonQuery()
            End Using
        Finally
            If Not wasopen Then DbConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Records the quantities scanned on the transaction's lines since they were loaded (in base
    ''' units) in the ScanData table, which LoadScanData adds up again.
    ''' </summary>
    Public Sub SaveScanData(ByVal txnid As String, ByVal lines As QBData.TxnLineDataTable, ByVal QBD As QBData)
        For Each dr As DataRow In lines.Select("TxnID = '" & txnid.Replace("'", "''") & "'")
            Dim l As QBData.TxnLineRow = CType(dr, QBData.TxnLineRow)
            Dim qty As Double = l.ScanQty
            If l.HasVersion(DataRowVersion.Original) Then qty -= CDbl(l(lines.ScanQtyColumn, DataRowVersion.Original))
            If FixFloat(qty) <> 0 Then AddScanDataLine(QBD, txnid, l.Name, qty, l.Conversion, l.Site, l.Bin, False)
        Next
        Dim t As QBData.TransactionRow = QBD.Transaction.FindByTxnID(txnid)
        If t IsNot Nothing Then SetTxnStatus(t, QBD)
    End Sub

    ''' <summary>
    ''' Adds one scan (qty in the line's unit, conv to base units) to ScanData, and to the line in
    ''' memory unless it is already there.
    ''' </summary>
    Public Sub AddScanDataLine(ByVal QBD As QBData, ByVal txnid As String, ByVal item As String, ByVal qty As Double, ByVal conv As Double, ByVal site As String, ByVal bin As String)
        AddScanDataLine(QBD, txnid, item, qty, conv, site, bin, True)
    End Sub

    Private Sub AddScanDataLine(ByVal QBD As QBData, ByVal txnid As String, ByVal item As String, ByVal qty As Double, ByVal conv As Double, ByVal site As String, ByVal bin As String, ByVal toline As Boolean)
        Execute("INSERT INTO ScanData (TxnID, Item, Qty, TStamp, Site, Bin) VALUES (?, ?, ?, ?, ?, ?)", txnid, item, qty * conv, Now, If(site, String.Empty), If(bin, String.Empty))
        If toline Then
            Dim l As QBData.TxnLineRow = QBD.TxnLine.FindRow(txnid, item, If(site, String.Empty), If(bin, String.Empty))
            ' As LoadScanData does: a scan from no site (or another) counts on the item's first line.
            If l Is Nothing AndAlso QBD.TxnLine.FindRows(txnid, item).Length > 0 Then l = QBD.TxnLine.FindRows(txnid, item)(0)
            If l IsNot Nothing Then
                l.ScanQty += qty * conv / l.Conversion
                SetLineStatus(l)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the recorded scans to the loaded transactions' lines, and reads their recorded serial
    ''' and lot values (LineDetailData) again.
    ''' </summary>
    Public Sub LoadScanData(ByVal QBD As QBData)
        DbConn.Open()
        Try
            Using da As New OleDbDataAdapter
                da.SelectCommand = Command("SELECT Item, Qty, TStamp, TxnID, [Value], RefN, Entity, Class, Site, SiteName, TxnDeleted, Bin, BinName FROM LineDetailData")
                da.TableMappings.Add("Table", "LineDetailData").ColumnMappings.Add("Item", "_Item")
                da.Fill(QBD)
            End Using
            QBD.LineDetailData.AcceptChanges()
            Using cmd As OleDbCommand = Command("SELECT TxnID, Item, Site, Bin, SUM(Qty) FROM ScanData GROUP BY TxnID, Item, Site, Bin")
                Using r As IDataReader = cmd.ExecuteReader()
                    While r.Read()
                        If QBD.Transaction.FindByTxnID(r.GetString(0)) Is Nothing Then Continue While
                        Dim qty As Double = Convert.ToDouble(r(4))
                        Dim l As QBData.TxnLineRow = QBD.TxnLine.FindRow(r.GetString(0), r.GetString(1), Convert.ToString(r(2)), Convert.ToString(r(3)))
                        If l Is Nothing Then
                            Dim ls As QBData.TxnLineRow() = QBD.TxnLine.FindRows(r.GetString(0), r.GetString(1))
                            If ls.Length = 0 Then Continue While
                            l = ls(0)
                        End If
                        l.ScanQty += qty / l.Conversion
                    End While
                End Using
            End Using
        Finally
            DbConn.Close()
        End Try
    End Sub

#End Region

#Region "Update report"

    Private m_reportid As Integer

    ''' <summary>Starts a new set of update lines.</summary>
    Public Sub StartReport()
        m_reportid = 0
    End Sub

    ''' <summary>Reference number and entity of a checked-out transaction.</summary>
    Public Sub GetTxnEntRef(ByVal QBD As QBData, ByVal co As DeviceData.CheckedOutRow, ByVal txnid As String, ByRef ref As String, ByRef ent As String)
        If co IsNot Nothing Then
            ref = co.RefN
            ent = co.Entity
            Exit Sub
        End If
        Dim t As QBData.TransactionRow = QBD.Transaction.FindByTxnID(txnid)
        If t IsNot Nothing Then
            ref = t.RefN
            ent = t.Name
        End If
    End Sub

    ''' <summary>
    ''' Adds an update line (a scanned quantity to report) and returns its ID, which the line's
    ''' serial/lot values take (AddReportLineData).
    ''' </summary>
    Public Function AddReportLine(ByVal QBD As QBData, ByVal ref As String, ByVal item As String, ByVal qty As Double, ByVal ent As String, ByVal txnid As String, ByVal user As String, ByVal unit As String, ByVal conv As Double, ByVal site As SiteInfo, ByVal orgsite As String, ByVal itemtype As String, ByVal bin As SiteInfo, ByVal orgbin As String) As Integer
        Dim r As QBData.UpdateRow = QBD.Update.AddUpdateRow(True, ent, item, qty, ref, Now, txnid, user, unit, conv, site.Site, site.Name, orgsite, itemtype, bin.Site, bin.Name, orgbin)
        m_reportid += 1
        Return r.ID
    End Function

    Public Sub AddReportLineData(ByVal QBD As QBData, ByVal id As Integer, ByVal item As String, ByVal value As String, ByVal qty As Double)
        Dim slt As SerialLotType = SerialLotType.None
        Dim i As QBData.ItemListRow = QBD.ItemList.FindByName(item)
        If i IsNot Nothing Then slt = i.SLType
        Dim r As QBData.UpdateLIRow = QBD.UpdateLI.FindByIDValue(id, value)
        If r Is Nothing Then
            QBD.UpdateLI.AddUpdateLIRow(id, value, qty, CByte(slt))
        Else
            r.Qty += qty
        End If
    End Sub

    ''' <summary>
    ''' Adds the update lines of a scanned transaction: one per line scanned since it was loaded,
    ''' with its serial/lot values.
    ''' </summary>
    Public Sub CreateReport(ByVal txnid As String, ByVal QBD As QBData, ByVal user As String, ByVal site As String, ByVal sitename As String, ByVal bin As String, ByVal binname As String)
        Dim t As QBData.TransactionRow = QBD.Transaction.FindByTxnID(txnid)
        Dim ref As String = String.Empty, ent As String = String.Empty
        GetTxnEntRef(QBD, Nothing, txnid, ref, ent)
        StartReport()
        Dim detailed As New List(Of String)
        For Each dr As DataRow In QBD.TxnLine.Select("TxnID = '" & txnid.Replace("'", "''") & "'")
            Dim l As QBData.TxnLineRow = CType(dr, QBData.TxnLineRow)
            Dim qty As Double = l.ScanQty
            If l.HasVersion(DataRowVersion.Original) Then qty -= CDbl(l(QBD.TxnLine.ScanQtyColumn, DataRowVersion.Original))
            If FixFloat(qty) = 0 Then Continue For
            Dim s As New SiteInfo, b As New SiteInfo
            s.Site = l.Site : s.Name = QBD.Sites.SiteName(l.Site)
            b.Site = l.Bin : b.Name = QBD.Sites.SiteName(l.Bin)
            Dim id As Integer = AddReportLine(QBD, ref, l.Name, qty, ent, txnid, user, l.Unit, l.Conversion, s, site, QBD.ItemList.ItemType(l.Name), b, bin)
            ' The serial/lot values were scanned at the current site and bin (no site: spread over
            ' the item's lines); they go with the item's first update line.
            If detailed.Contains(l.Name) Then Continue For
            detailed.Add(l.Name)
            For Each d As DataRow In QBD.LineDetailData.Select("TxnID = '" & txnid.Replace("'", "''") & "' AND _Item = '" & l.Name.Replace("'", "''") & "' AND Site = '" & If(site, "").Replace("'", "''") & "' AND Bin = '" & If(bin, "").Replace("'", "''") & "'")
                If d.RowState = DataRowState.Added OrElse d.RowState = DataRowState.Modified Then
                    AddReportLineData(QBD, id, l.Name, CType(d, QBData.LineDetailDataRow).Value, CType(d, QBData.LineDetailDataRow).Qty)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reports the selected update lines the way the Properties say (UpdateType): printed, as a
    ''' to-do of the accounting system, or as new transactions the transaction class creates; reported
    ''' lines are removed.
    ''' </summary>
    Public Sub ReportUpdate(ByVal QBD As QBData)
        Dim rows As New List(Of QBData.UpdateRow)
        For Each r As QBData.UpdateRow In QBD.Update.Rows
            If r.RowState <> DataRowState.Deleted AndAlso Not r.IsSelectedNull AndAlso r.Selected Then rows.Add(r)
        Next
        If rows.Count = 0 Then Exit Sub
        Dim done As Boolean = False
        Dim type As UpdateType = CType(My.Settings.UpdateType, UpdateType)
        Dim sb As New System.Text.StringBuilder
        For Each r As QBData.UpdateRow In rows
            sb.AppendLine(r.RefN & vbTab & r.Entity & vbTab & r._Item & vbTab & r.Qty & " " & r.Unit)
            If My.Settings.SLOnToDo OrElse type = UpdateType.Print Then
                For Each li As QBData.UpdateLIRow In QBD.UpdateLI.GetRows(r.ID)
                    sb.AppendLine(vbTab & SerialLotTypeToLabel(li.SLType) & " " & li.Value & vbTab & li.Qty)
                Next
            End If
        Next
        Select Case type
            Case UpdateType.Print
                done = PrintUpdate(sb.ToString)
            Case UpdateType.ToDo
                If Open(QBD.QBFileInfo(0).QBFilePath, QBD.QBFileInfo(0).QBFileID) Then
                    done = SendToDo(sb.ToString, QBD)
                    Close()
                End If
            Case UpdateType.New
                done = CreateNewTxns(rows, QBD)
        End Select
        If done Then
            For Each r As QBData.UpdateRow In rows
                QBD.UpdateLI.DeleteRows(r.ID)
                r.Delete()
            Next
        End If
    End Sub

    ''' <summary>Prints the update lines on the printer the user chooses; False when not printed.</summary>
    Private Function PrintUpdate(ByVal text As String) As Boolean
        Dim lines As String() = text.TrimEnd.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        Dim at As Integer = 0
        Using doc As New Drawing.Printing.PrintDocument, dlg As New PrintDialog, fmt As New StringFormat
            doc.DocumentName = TxnLong & " Updates"
            fmt.SetTabStops(0, New Single() {80, 160, 160})
            AddHandler doc.PrintPage, Sub(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
                                          Dim y As Single = e.MarginBounds.Top
                                          Dim h As Single = Font.GetHeight(e.Graphics)
                                          While at < lines.Length AndAlso y + h <= e.MarginBounds.Bottom
                                              e.Graphics.DrawString(lines(at), Font, Brushes.Black, e.MarginBounds.Left, y, fmt)
                                              y += h
                                              at += 1
                                          End While
                                          e.HasMorePages = at < lines.Length
                                      End Sub
            dlg.Document = doc
            If dlg.ShowDialog() <> DialogResult.OK Then Return False
            Try
                doc.Print()
                Return True
            Catch ex As Exception
                MsgBox("Could Not Print" & vbCrLf & ex.Message, MsgBoxStyle.Critical, ProgramName)
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Enters update lines as new transactions (NewTxnName); the transaction class that can
    ''' (IsCreateNewTxn) does it.
    ''' </summary>
    Protected Overridable Function CreateNewTxns(ByVal rows As List(Of QBData.UpdateRow), ByVal QBD As QBData) As Boolean
        Return False
    End Function

#End Region

#Region "Reports"

    Private m_reportdata As ReportData

    ''' <summary>The company header of the reports, kept in the settings (HD*).</summary>
    Public Function GetReportData() As ReportData
        If m_reportdata Is Nothing Then
            m_reportdata = New ReportData
            m_reportdata.ReportHeader.AddReportHeaderRow(My.Settings.HDCompany, My.Settings.HDAddrLab, My.Settings.HDAddr1, My.Settings.HDAddr2, My.Settings.HDAddr3, My.Settings.HDAddr4, _
                My.Settings.HDLab1, My.Settings.HDLab2, My.Settings.HDLab3, My.Settings.HDLab4, My.Settings.HDLab5, My.Settings.HDFld1, My.Settings.HDFld2, My.Settings.HDFld3, My.Settings.HDFld4, My.Settings.HDFld5, Logo)
        End If
        Return m_reportdata
    End Function

    ''' <summary>The logo on the reports (a JPEG), kept beside the program as Logo.jpg.</summary>
    Public Property Logo() As Byte()
        Get
            Dim f As String = IO.Path.Combine(AppPath, "Logo.jpg")
            If IO.File.Exists(f) Then Return IO.File.ReadAllBytes(f)
            Return Nothing
        End Get
        Set(ByVal value As Byte())
            Dim f As String = IO.Path.Combine(AppPath, "Logo.jpg")
            If value Is Nothing Then
                If IO.File.Exists(f) Then IO.File.Delete(f)
            Else
                IO.File.WriteAllBytes(f, value)
            End If
            m_reportdata = Nothing
        End Set
    End Property

    ''' <summary>Names of the reports on the Print and Print Preview menus.</summary>
    Protected Overridable ReadOnly Property ReportNames() As String()
        Get
            If HasPackingSlip Then Return New String() {"Item List", "Packing Slip"}
            Return New String() {"Item List"}
        End Get
    End Property

    Public Sub SetUpPrintMenus(ByVal menu As ToolStripMenuItem, ByVal handler As EventHandler)
        menu.DropDownItems.Clear()
        For Each name As String In ReportNames
            menu.DropDownItems.Add(name, Nothing, handler)
        Next
    End Sub

    ''' <summary>
    ''' The report of that name: the item list (with as many custom-field columns as there are
    ''' custom fields) over the transactions in Selector2, or the current transaction's packing
    ''' slip (saved to the Reports folder too when BackUpPack). Its data set holds the tables the
    ''' report reads and the company header (GetReportData).
    ''' </summary>
    Public Overridable Function GetReport(ByVal QBD As QBData, ByVal name As String) As ReportDocument
        Dim rpt As ReportDocument
        Dim ds As QBData = CType(QBD.Clone, QBData)
        If name = "Packing Slip" Then
            rpt = New PackingSlip
            ds.Packslip.Merge(QBD.Packslip)
            ds.PackSlipLines.Merge(QBD.PackSlipLines)
            ds.PackSlipLIDetail.Merge(QBD.PackSlipLIDetail)
            rpt.SetParameterValue("Grey", My.Settings.GreyRpt)
            rpt.SetParameterValue("LIDetail", LIMode.IsSerial OrElse LIMode.IsLot)
            rpt.SetParameterValue("BackOrder", QBD.PackSlipLines.Select("LineQty - PrevQty - ScanQty > 0").Length > 0)
            rpt.SetParameterValue("PackSlipBackrpt_Grey", My.Settings.GreyRpt)
            rpt.SetParameterValue("PackSlipHeadrpt_TxnShort", TxnShort)
            rpt.SetParameterValue("PackSlipHeadrpt_Entity", Entity)
            rpt.SetParameterValue("PackSlipHeadrpt_Date", [Date])
            rpt.SetParameterValue("PackSlipHeadrpt_Addr1", Address1)
            rpt.SetParameterValue("PackSlipHeadrpt_Addr2", Address2)
        Else
            Dim cfs As DataRow() = QBD.CustomFields.Select("", "Index")
            Dim n As Integer = Math.Min(cfs.Length, 17)
            rpt = CType(Activator.CreateInstance(GetType(ItemList0).Assembly.GetType("Verification.ItemList" & n)), ReportDocument)
            ds.CustomFields.Merge(QBD.CustomFields)
            For Each s As QBData.Selector2Row In QBD.Selector2
                ds.Selector2.ImportRow(s)
                If QBD.Transaction.FindByTxnID(s.TxnID) IsNot Nothing Then ds.Transaction.ImportRow(QBD.Transaction.FindByTxnID(s.TxnID))
                For Each l As QBData.TxnLineTotalRow In QBD.TxnLineTotal.Select("TxnID = '" & s.TxnID.Replace("'", "''") & "'" & If(My.Settings.PrintNS, "", " AND Type <> 'Non-Scannable'"))
                    ds.TxnLineTotal.ImportRow(l)
                    If QBD.ItemList.FindByName(l.Name) IsNot Nothing AndAlso ds.ItemList.FindByName(l.Name) Is Nothing Then ds.ItemList.ImportRow(QBD.ItemList.FindByName(l.Name))
                Next
            Next
            For i As Integer = 1 To n
                rpt.SetParameterValue("CF" & i, CType(cfs(i - 1), QBData.CustomFieldsRow).Name)
            Next
            rpt.SetParameterValue("Grey", My.Settings.GreyRpt)
        End If
        ds.Tables.Add(GetReportData.ReportHeader.Copy)
        rpt.SetDataSource(ds)
        rpt.SummaryInfo.ReportTitle = name
        If name = "Packing Slip" AndAlso My.Settings.BackUpPack AndAlso QBD.Packslip.Count > 0 Then
            ' Kept SaveRep days: the main window deletes older copies by the time after the last "_".
            Dim dir As String = IO.Path.Combine(AppPath, "Reports")
            IO.Directory.CreateDirectory(dir)
            rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.RichText, IO.Path.Combine(dir, "PackingSlip_" & QBD.Packslip(0).RefN & "_" & Now.ToString("yyMMddHHmmss") & ".rtf"))
        End If
        Return rpt
    End Function

    Private m_printfile As New Dictionary(Of String, String)

    ''' <summary>The file a report was last exported to, by report title.</summary>
    Public Function GetPrintFile(ByVal title As String) As String
        m_lasttitle = If(title, String.Empty)
        If m_printfile.ContainsKey(m_lasttitle) Then Return m_printfile(m_lasttitle)
        Dim dir As String = IO.Path.Combine(AppPath, "Reports")
        IO.Directory.CreateDirectory(dir)
        Return IO.Path.Combine(dir, m_lasttitle.Replace(" ", "") & ".rtf")
    End Function
    Private m_lasttitle As String = String.Empty

    Public Sub SetPrintFile(ByVal path As String)
        m_printfile(m_lasttitle) = path
    End Sub

    ''' <summary>The packing slip of a transaction (Nothing: none), from its header and lines.</summary>
    Public Sub LoadPackingSlip(ByVal QBD As QBData, ByVal txn As QBData.TransactionRow, ByVal shipdatesrc As Short)
        ClearPackSlip(QBD)
        If txn Is Nothing OrElse Not HasPackingSlip Then Exit Sub
        Dim shipdate As Date = If(shipdatesrc = 1 OrElse txn.IsDDateNull, Now.Date, txn.DDate)
        QBD.Packslip.AddPackslipRow(txn.RefN, txn("Name").ToString, txn("Class").ToString, txn("Addr1City").ToString, txn("Addr1Line1").ToString, txn("Addr1Line2").ToString, txn("Addr1Line3").ToString, txn("Addr1Line4").ToString, txn("Addr1State").ToString, txn("Addr1Zip").ToString, _
            txn("Addr2City").ToString, txn("Addr2Line1").ToString, txn("Addr2Line2").ToString, txn("Addr2Line3").ToString, txn("Addr2Line4").ToString, txn("Addr2State").ToString, txn("Addr2Zip").ToString, shipdate, If(txn.IsDueDateNull, shipdate, txn.DueDate), txn("ShipMethod").ToString, txn("Msg").ToString, txn("PON").ToString)
        For Each dr As DataRow In QBD.TxnLine.Select("TxnID = '" & txn.TxnID.Replace("'", "''") & "'" & If(My.Settings.PrintNS, "", " AND Type <> 'Non-Scannable'"))
            Dim l As QBData.TxnLineRow = CType(dr, QBData.TxnLineRow)
            QBD.PackSlipLines.Add(l.Name, l.LineQty, l.PrevQty, l("Description").ToString, l.ScanQty, l.Unit)
        Next
        For Each dr As DataRow In QBD.LineDetailData.Select("TxnID = '" & txn.TxnID.Replace("'", "''") & "'")
            Dim d As QBData.LineDetailDataRow = CType(dr, QBData.LineDetailDataRow)
            QBD.PackSlipLIDetail.AddPackSlipLIDetailRow(d._Item, d.Value, d.Qty)
        Next
        QBD.Packslip.AcceptChanges()
        QBD.PackSlipLines.AcceptChanges()
        QBD.PackSlipLIDetail.AcceptChanges()
    End Sub

    Public Sub ClearPackSlip(ByVal QBD As QBData)
        QBD.Packslip.Clear()
        QBD.PackSlipLines.Clear()
        QBD.PackSlipLIDetail.Clear()
    End Sub

#End Region

#Region "Frame program"

    Private WithEvents m_frameipc As IxrorelIPC.ProcMsg
    Private m_frame As Guid = Guid.Empty
    Private m_framesync As Threading.SynchronizationContext

    ''' <summary>
    ''' Starts taking the messages of the frame program (the launcher) this program may run in:
    ''' it sends "suspend" when another of its programs comes to the front and "resume" when this
    ''' one does, which suspend and resume the screens' scanners. Called on the screens' thread.
    ''' </summary>
    Public Sub ListenToFrame()
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly
        If asm Is Nothing OrElse m_frameipc IsNot Nothing Then Exit Sub
        m_framesync = Threading.SynchronizationContext.Current
        m_frameipc = New IxrorelIPC.ProcMsg(IxrorelIPC.ProcMsg.AsmMsgID(asm))
    End Sub

    Private Sub m_frameipc_MsgReceived(ByVal Src As Guid, ByVal msg As String) Handles m_frameipc.MsgReceived
        If m_framesync Is Nothing Then
            FrameMsg(New Object() {Src, msg})
        Else
            m_framesync.Post(AddressOf FrameMsg, New Object() {Src, msg})
        End If
    End Sub

    Private Sub FrameMsg(ByVal state As Object)
        Dim m As Object() = CType(state, Object())
        m_frame = CType(m(0), Guid)
        Select Case CStr(m(1))
            Case "suspend"
                RaiseEvent Suspend()
            Case "resume"
                RaiseEvent [Resume]()
        End Select
    End Sub

    ''' <summary>True once a frame program has sent this one a message.</summary>
    Public ReadOnly Property InFrame() As Boolean
        Get
            Return m_frame <> Guid.Empty
        End Get
    End Property

    ''' <summary>
    ''' A message to the frame program this one runs in ("lookup": open the look-up program);
    ''' nothing without a frame.
    ''' </summary>
    Public Overridable Sub SendFrameMsg(ByVal msg As String)
        If m_frame = Guid.Empty Then Exit Sub
        IxrorelIPC.ProcMsg.Send(msg, IxrorelIPC.ProcMsg.AsmMsgID(Reflection.Assembly.GetEntryAssembly), m_frame)
    End Sub

#End Region

End Class
