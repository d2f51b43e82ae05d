''' <summary>
''' Verifies one transaction: each item barcode scanned or typed adds the quantity to its line, a
''' quantity barcode sets the quantity of the next item, and a line whose item the HD mode tracks
''' asks for its serial or lot value next. Each line shows its state in the desktop's colours; the
''' file is saved after each change.
''' </summary>
Public Class FrmVerify
    Inherits ScanForm

    Private m_txn As Txn
    Private m_colors() As Color
    Private m_sites As Dictionary(Of String, String)
    ''' <summary>The line waiting for its serial or lot value, and the quantity it is for.</summary>
    Private m_detail As TxnLine
    Private m_detailQty As Double

    Public Sub New(ByVal app As Base, ByVal txn As Txn)
        MyBase.New(app)
        m_txn = txn
        InitializeComponent()
        Me.Text = app.Transaction & " # " & txn.RefN
        LblName.Text = Me.Text & "  " & txn.Name
        BtMinus.Visible = app.ShowKeys
        BtPlus.Visible = app.ShowKeys
        m_colors = app.StateColors
        m_sites = app.Sites
        DrawLines()
    End Sub

#Region " Windows Form Designer generated code "
    Friend WithEvents LblName As Label
    Friend WithEvents LvLines As ListView
    Friend WithEvents LblMsg As Label
    Friend WithEvents NudQty As NumericUpDown
    Friend WithEvents BtEnter As Button
    Friend WithEvents BtMinus As Button
    Friend WithEvents BtPlus As Button
    Friend WithEvents BtDone As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblName = New Label
        Me.LvLines = New ListView
        Me.LblMsg = New Label
        Me.TxtCode = New TextBox
        Me.NudQty = New NumericUpDown
        Me.BtEnter = New Button
        Me.BtMinus = New Button
        Me.BtPlus = New Button
        Me.BtDone = New Button
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblName.Location = New System.Drawing.Point(0, 0)
        Me.LblName.Size = New System.Drawing.Size(240, 18)
        '
        'LvLines
        '
        Me.LvLines.Columns.Add("Item", 80)
        Me.LvLines.Columns.Add("Qty", 36)
        Me.LvLines.Columns.Add("Scan", 36)
        Me.LvLines.Columns.Add("Site", 60)
        Me.LvLines.Columns.Add("Description", 140)
        Me.LvLines.FullRowSelect = True
        Me.LvLines.HideSelection = False
        Me.LvLines.MultiSelect = False
        Me.LvLines.View = View.Details
        Me.LvLines.Location = New System.Drawing.Point(0, 18)
        Me.LvLines.Size = New System.Drawing.Size(240, 172)
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(0, 192)
        Me.LblMsg.Size = New System.Drawing.Size(240, 32)
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(2, 226)
        Me.TxtCode.Size = New System.Drawing.Size(140, 22)
        '
        'NudQty
        '
        Me.NudQty.Location = New System.Drawing.Point(146, 226)
        Me.NudQty.Maximum = New Decimal(999999)
        Me.NudQty.Minimum = New Decimal(1)
        Me.NudQty.Size = New System.Drawing.Size(56, 22)
        Me.NudQty.Value = New Decimal(1)
        '
        'Buttons
        '
        Me.BtEnter.Location = New System.Drawing.Point(204, 225)
        Me.BtEnter.Size = New System.Drawing.Size(34, 24)
        Me.BtEnter.Text = "OK"
        Me.BtMinus.Location = New System.Drawing.Point(2, 258)
        Me.BtMinus.Size = New System.Drawing.Size(50, 32)
        Me.BtMinus.Text = "-1"
        Me.BtPlus.Location = New System.Drawing.Point(56, 258)
        Me.BtPlus.Size = New System.Drawing.Size(50, 32)
        Me.BtPlus.Text = "+1"
        Me.BtDone.Location = New System.Drawing.Point(158, 258)
        Me.BtDone.Size = New System.Drawing.Size(80, 32)
        Me.BtDone.Text = "Done"
        '
        'FrmVerify
        '
        Me.Controls.AddRange(New Control() {Me.LblName, Me.LvLines, Me.LblMsg, Me.TxtCode, Me.NudQty, Me.BtEnter, Me.BtMinus, Me.BtPlus, Me.BtDone})
        Me.ResumeLayout(False)
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds every row and reselects the earlier selection by index, which stays valid because
    ''' no line is added or removed on this screen. A site ListID missing from SITES.txt shows as
    ''' the raw ID.
    ''' </summary>
    Private Sub DrawLines()
        Dim sel As Integer = -1
        If LvLines.SelectedIndices.Count > 0 Then sel = LvLines.SelectedIndices(0)
        LvLines.BeginUpdate()
        LvLines.Items.Clear()
        For Each l As TxnLine In m_txn.Lines
            Dim site As String = l.Site
            If m_sites.ContainsKey(site) Then site = m_sites(site)
            Dim lvi As New ListViewItem(New String() {l.Item, l.RemQty.ToString, l.ScanQty.ToString, site, l.Description})
            ' The colours by state: 1 completed, 2 over, 3 non-scannable; a short line keeps the list's.
            Select Case l.State
                ' State checks over and full before it checks the barcode. So a line with no
                ' barcode, nothing to verify and nothing scanned draws in the completed colours.
                Case 1 : lvi.ForeColor = m_colors(2) : lvi.BackColor = m_colors(3)
                Case 2 : lvi.ForeColor = m_colors(4) : lvi.BackColor = m_colors(5)
                Case 3 : lvi.ForeColor = m_colors(0) : lvi.BackColor = m_colors(1)
            End Select
            LvLines.Items.Add(lvi)
        Next
        If sel >= 0 AndAlso sel < LvLines.Items.Count Then LvLines.Items(sel).Selected = True
        LvLines.EndUpdate()
    End Sub

    ''' <summary>
    ''' Saves before redrawing so the file and status keep pace with the screen. It then selects the
    ''' changed line; MultiSelect is off, so this replaces the selection DrawLines restored.
    ''' </summary>
    Private Sub Changed(ByVal l As TxnLine)
        m_txn.Save(App.Completed)
        DrawLines()
        Dim i As Integer = m_txn.Lines.IndexOf(l)
        LvLines.Items(i).Selected = True
        LvLines.EnsureVisible(i)
    End Sub

    Protected Overrides Sub OnScan(ByVal code As String)
        code = code.Trim
        If code.Length = 0 Then Return
        ' When a line is waiting for its serial or lot value, this code is taken as that value
        ' rather than as an item, with the earlier scan's quantity. Quantities don't change, so a
        ' save is enough.
        If m_detail IsNot Nothing Then
            m_detail.AddDetail(code, m_detailQty)
            LblMsg.Text = m_detail.Item & ": " & code
            m_detail = Nothing
            m_txn.Save(App.Completed)
            Return
        End If
        Dim qty As Integer = CInt(NudQty.Value)
        Dim l As TxnLine = m_txn.Scan(code, qty)
        If l Is Nothing Then
            ' With the pattern "Q*#", a scan of "Q12#" sets the next quantity to 12. A scan of
            ' "Q0#" fails the range check and is reported as not on this transaction.
            If m_txn.TryQty(code, qty) AndAlso qty >= NudQty.Minimum AndAlso qty <= NudQty.Maximum Then
                NudQty.Value = qty
                LblMsg.Text = "Quantity: " & qty
            Else
                LblMsg.Text = "Not On This " & App.Transaction & ": " & code
            End If
            Return
        End If
        ' The chosen quantity applies to one item scan only, then drops back to 1.
        NudQty.Value = 1
        LblMsg.Text = l.Item & " +" & qty
        ' Setting m_detail before Changed makes the next OnScan take the serial or lot value.
        If l.Detail(m_txn.LIMode) IsNot Nothing Then
            m_detail = l
            m_detailQty = qty
            LblMsg.Text = "Scan " & l.Detail(m_txn.LIMode) & " For " & l.Item
        End If
        Changed(l)
    End Sub

    Private Sub BtEnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtEnter.Click
        Dim code As String = TxtCode.Text
        TxtCode.Text = String.Empty
        OnScan(code)
        TxtCode.Focus()
    End Sub

    ''' <summary>
    ''' The step comes from the button's own text, "+1" or "-1", and the result is floored at zero,
    ''' so -1 on 0 stays 0. No LI record is added or removed.
    ''' </summary>
    Private Sub BtPlusMinus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtPlus.Click, BtMinus.Click
        If LvLines.SelectedIndices.Count = 0 Then Return
        Dim l As TxnLine = m_txn.Lines(LvLines.SelectedIndices(0))
        l.ScanQty = Math.Max(0, l.ScanQty + CInt(CType(sender, Control).Text))
        Changed(l)
    End Sub

    Private Sub BtDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtDone.Click
        Close()
    End Sub
End Class
