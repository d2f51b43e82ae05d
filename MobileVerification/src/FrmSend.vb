''' <summary>
''' The send transactions screen. With ActiveSync the desktop can import the transactions only
''' while it is open (it reads their states in LStat.txt); by FTP or the cloud it sends those checked.
''' </summary>
Public Class FrmSend
    Inherits System.Windows.Forms.Form

    Private App As Base
    Private m_transfer As Transfer

    ''' <summary>
    ''' One Transfer serves the whole screen, so Ready on each redraw, Send for each checked
    ''' transaction and NotReady on close all reach the same object.
    ''' </summary>
    Public Sub New(ByVal app As Base)
        MyBase.New()
        Me.App = app
        m_transfer = New Transfer(app)
        InitializeComponent()
        Me.Text = "Send " & app.Transaction & "s"
        LvTxns.Columns(0).Text = app.Transaction & " #"
        ' TranType 0 is ActiveSync, where nothing is sent from here. So the Send key is hidden,
        ' and the timer polls the export folder every two seconds instead.
        If app.TranType = 0 Then
            LblMsg.Text = "Import them on the desktop now."
            BtSend.Visible = False
            Timer.Enabled = True
        Else
            LblMsg.Text = "Send those checked."
            LvTxns.CheckBoxes = True
        End If
    End Sub

#Region " Windows Form Designer generated code "
    Friend WithEvents LblMsg As Label
    Friend WithEvents LvTxns As ListView
    Friend WithEvents BtSend As Button
    Friend WithEvents BtDone As Button
    Friend WithEvents Timer As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMsg = New Label
        Me.LvTxns = New ListView
        Me.BtSend = New Button
        Me.BtDone = New Button
        Me.Timer = New System.Windows.Forms.Timer
        Me.SuspendLayout()
        Me.LblMsg.Location = New System.Drawing.Point(0, 0)
        Me.LblMsg.Size = New System.Drawing.Size(240, 20)
        Me.LvTxns.Columns.Add("#", 70)
        Me.LvTxns.Columns.Add("Name", 100)
        Me.LvTxns.Columns.Add("Status", 66)
        Me.LvTxns.FullRowSelect = True
        Me.LvTxns.View = View.Details
        Me.LvTxns.Location = New System.Drawing.Point(0, 20)
        Me.LvTxns.Size = New System.Drawing.Size(240, 232)
        Me.BtSend.Location = New System.Drawing.Point(2, 256)
        Me.BtSend.Size = New System.Drawing.Size(116, 34)
        Me.BtSend.Text = "Send"
        Me.BtDone.Location = New System.Drawing.Point(122, 256)
        Me.BtDone.Size = New System.Drawing.Size(116, 34)
        Me.BtDone.Text = "Done"
        Me.Timer.Interval = 2000
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.AddRange(New Control() {Me.LblMsg, Me.LvTxns, Me.BtSend, Me.BtDone})
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
#End Region

    ''' <summary>
    ''' Reads the transactions afresh from the export folder and hands that same list to Ready
    ''' before drawing it. Each row keeps its Txn in Tag for Send, and every row starts checked, so
    ''' Send takes all the transactions the user leaves alone.
    ''' </summary>
    Private Sub DrawTxns()
        Dim txns As List(Of Txn) = App.GetTxns
        m_transfer.Ready(txns)
        LvTxns.BeginUpdate()
        LvTxns.Items.Clear()
        For Each t As Txn In txns
            Dim lvi As New ListViewItem(New String() {t.RefN, t.Name, t.Status(App.Completed)})
            lvi.Tag = t
            lvi.Checked = True
            LvTxns.Items.Add(lvi)
        Next
        LvTxns.EndUpdate()
    End Sub

    Private Sub FrmSend_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DrawTxns()
    End Sub

    ''' <summary>ActiveSync: the list follows the transactions the desktop takes.</summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        If App.GetTxns.Count <> LvTxns.Items.Count Then DrawTxns()
    End Sub

    Private Sub BtSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtSend.Click
        Cursor.Current = Cursors.WaitCursor
        ' The first failure ends the loop, so transactions checked after it stay unsent; the list
        ' is still redrawn below.
        Try
            For Each lvi As ListViewItem In LvTxns.CheckedItems
                m_transfer.Send(CType(lvi.Tag, Txn))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Cursor.Current = Cursors.Default
        DrawTxns()
    End Sub

    Private Sub BtDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtDone.Click
        Close()
    End Sub

    Private Sub FrmSend_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Polling stops before NotReady, so no later tick can run DrawTxns and call Ready again.
        Timer.Enabled = False
        m_transfer.NotReady()
    End Sub
End Class
