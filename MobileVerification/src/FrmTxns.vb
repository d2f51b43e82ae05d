''' <summary>
''' The program's first screen: the transactions on the handheld with their states, and the ways
''' to get more from the desktop, verify one, send them back and set up the transfer.
''' </summary>
Public Class FrmTxns
    Inherits System.Windows.Forms.Form

    Private App As Base

    Public Sub New(ByVal app As Base)
        MyBase.New()
        Me.App = app
        InitializeComponent()
        Me.Text = app.AppName
        LblTitle.Text = app.AppName
        LvTxns.Columns(0).Text = app.Transaction & " #"
        BtVerify.Text = "Verify " & app.Transaction
        BtGet.Text = "Get " & app.Transaction & "s"
        BtSend.Text = "Send " & app.Transaction & "s"
    End Sub

#Region " Windows Form Designer generated code "
    Friend WithEvents LblTitle As Label
    Friend WithEvents LvTxns As ListView
    Friend WithEvents BtVerify As Button
    Friend WithEvents BtGet As Button
    Friend WithEvents BtSend As Button
    Friend WithEvents BtSetup As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New Label
        Me.LvTxns = New ListView
        Me.BtVerify = New Button
        Me.BtGet = New Button
        Me.BtSend = New Button
        Me.BtSetup = New Button
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Size = New System.Drawing.Size(240, 34)
        Me.LblTitle.TextAlign = ContentAlignment.MiddleCenter
        '
        'LvTxns
        '
        Me.LvTxns.Columns.Add("#", 70)
        Me.LvTxns.Columns.Add("Name", 100)
        Me.LvTxns.Columns.Add("Status", 66)
        Me.LvTxns.FullRowSelect = True
        Me.LvTxns.HideSelection = False
        Me.LvTxns.MultiSelect = False
        Me.LvTxns.View = View.Details
        Me.LvTxns.Location = New System.Drawing.Point(0, 34)
        Me.LvTxns.Size = New System.Drawing.Size(240, 180)
        '
        'Buttons
        '
        Me.BtVerify.Location = New System.Drawing.Point(2, 218)
        Me.BtVerify.Size = New System.Drawing.Size(116, 34)
        Me.BtGet.Location = New System.Drawing.Point(122, 218)
        Me.BtGet.Size = New System.Drawing.Size(116, 34)
        Me.BtSend.Location = New System.Drawing.Point(2, 256)
        Me.BtSend.Size = New System.Drawing.Size(116, 34)
        Me.BtSetup.Location = New System.Drawing.Point(122, 256)
        Me.BtSetup.Size = New System.Drawing.Size(116, 34)
        Me.BtSetup.Text = "Setup"
        '
        'FrmTxns
        '
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.AddRange(New Control() {Me.LblTitle, Me.LvTxns, Me.BtVerify, Me.BtGet, Me.BtSend, Me.BtSetup})
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
#End Region

    Private Sub DrawTxns()
        LvTxns.BeginUpdate()
        LvTxns.Items.Clear()
        For Each t As Txn In App.GetTxns
            Dim lvi As New ListViewItem(New String() {t.RefN, t.Name, t.Status(App.Completed)})
            ' Tag keeps the file path rather than the Txn, so Verify reads the file again and
            ' works on what is on disk after any earlier save or transfer.
            lvi.Tag = t.File
            LvTxns.Items.Add(lvi)
        Next
        LvTxns.EndUpdate()
    End Sub

    Private Sub FrmTxns_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DrawTxns()
    End Sub

    ''' <summary>
    ''' A new Transfer is made for each fetch. An error is shown, but the list is redrawn anyway so
    ''' it reflects whatever files are now in the export folder.
    ''' </summary>
    Private Sub BtGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtGet.Click
        Cursor.Current = Cursors.WaitCursor
        Try
            Call New Transfer(App).Receive()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Cursor.Current = Cursors.Default
        DrawTxns()
    End Sub

    ''' <summary>
    ''' This runs both from the button and from activating a row. With no row selected it does
    ''' nothing.
    ''' </summary>
    Private Sub BtVerify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtVerify.Click, LvTxns.ItemActivate
        If LvTxns.SelectedItems.Count = 0 Then Return
        Using f As New FrmVerify(App, New Txn(CStr(LvTxns.SelectedItems(0).Tag)))
            f.ShowDialog(Me)
        End Using
        ' FrmVerify saves to the file on each change, so redrawing after it closes picks up the
        ' new statuses.
        DrawTxns()
    End Sub

    Private Sub BtSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtSend.Click
        Using f As New FrmSend(App)
            f.ShowDialog(Me)
        End Using
        DrawTxns()
    End Sub

    ''' <summary>
    ''' There is no redraw here, because setup scans change only Setup.txt and not the transaction
    ''' files.
    ''' </summary>
    Private Sub BtSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtSetup.Click
        Using f As New FrmSetup(App)
            f.ShowDialog(Me)
        End Using
    End Sub
End Class
