''' <summary>
''' A screen that takes scans: the scanner is on while it is open, and each scan, or each code
''' typed in its box and entered, goes to OnScan.
''' </summary>
Public Class ScanForm
    Inherits System.Windows.Forms.Form

    Protected App As Base
    Protected WithEvents TxtCode As TextBox

    Public Sub New(ByVal app As Base)
        MyBase.New()
        Me.App = app
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>A scanned or typed code.</summary>
    Protected Overridable Sub OnScan(ByVal code As String)
    End Sub

    Private Sub ScanForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ActiveControl = TxtCode
        If App.Scanner Is Nothing Then Return
        AddHandler App.Scanner.Scan, AddressOf Scanner_Scan
        Try
            App.Scanner.Enabled(Me) = True
        Catch ex As Exception
            MsgBox("Scanner Failed to Startup")
        End Try
    End Sub

    Private Sub ScanForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If App.Scanner Is Nothing Then Return
        Try
            App.Scanner.Enabled(Me) = False
        Catch ex As Exception
        End Try
        RemoveHandler App.Scanner.Scan, AddressOf Scanner_Scan
    End Sub

    Private Sub Scanner_Scan(ByVal source As Object, ByVal e As ScannerBase.IScanner.ScanEventArgs)
        ' A plug-in may scan on its own thread.
        If InvokeRequired Then
            BeginInvoke(New Action(Of String)(AddressOf OnScan), e.Scan)
        Else
            OnScan(e.Scan)
        End If
    End Sub

    Private Sub TxtCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            Dim code As String = TxtCode.Text
            TxtCode.Text = String.Empty
            OnScan(code)
        End If
    End Sub
End Class
