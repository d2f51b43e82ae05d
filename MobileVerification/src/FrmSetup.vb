''' <summary>
''' Sets up the transfer by scanning (or typing) the barcodes of the setup sheet the desktop prints.
''' </summary>
Public Class FrmSetup
    Inherits ScanForm

    Public Sub New(ByVal app As Base)
        MyBase.New(app)
        InitializeComponent()
        Me.Text = "Setup"
        LblMsg.Text = "Scan the setup sheet's barcodes."
        DrawSetup()
    End Sub

#Region " Windows Form Designer generated code "
    Friend WithEvents LblSetup As Label
    Friend WithEvents LblMsg As Label
    Friend WithEvents BtDone As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblSetup = New Label
        Me.LblMsg = New Label
        Me.TxtCode = New TextBox
        Me.BtDone = New Button
        Me.SuspendLayout()
        Me.LblSetup.Location = New System.Drawing.Point(2, 2)
        Me.LblSetup.Size = New System.Drawing.Size(236, 180)
        Me.LblMsg.Location = New System.Drawing.Point(2, 186)
        Me.LblMsg.Size = New System.Drawing.Size(236, 34)
        Me.TxtCode.Location = New System.Drawing.Point(2, 224)
        Me.TxtCode.Size = New System.Drawing.Size(236, 22)
        Me.BtDone.Location = New System.Drawing.Point(158, 256)
        Me.BtDone.Size = New System.Drawing.Size(80, 34)
        Me.BtDone.Text = "Done"
        Me.Controls.AddRange(New Control() {Me.LblSetup, Me.LblMsg, Me.TxtCode, Me.BtDone})
        Me.ResumeLayout(False)
    End Sub
#End Region

    ''' <summary>
    ''' The password shows only as stars of its length. TranType indexes the three names directly,
    ''' which works because SetSetup accepts only 0 to 2.
    ''' </summary>
    Private Sub DrawSetup()
        LblSetup.Text = "Device: " & App.Serial & vbCrLf & _
            "Transfer: " & New String() {"ActiveSync", "FTP", "Cloud"}(App.TranType) & vbCrLf & _
            "Host: " & App.Host & vbCrLf & "User: " & App.User & vbCrLf & _
            "Password: " & New String("*"c, App.Password.Length) & vbCrLf & _
            "Port: " & App.Port & vbCrLf & "Passive: " & App.Passive & vbCrLf & _
            "Show Keys: " & App.ShowKeys & vbCrLf & "Version: " & App.Version
    End Sub

    ''' <summary>
    ''' SetupScan both applies the code and rewrites Setup.txt, so the value holds at the next
    ''' start. For example, "0421" sets Port to 21, while "04x" or an unknown prefix changes
    ''' nothing.
    ''' </summary>
    Protected Overrides Sub OnScan(ByVal code As String)
        If App.SetupScan(code) Then
            LblMsg.Text = "Set."
            DrawSetup()
        Else
            LblMsg.Text = "Not A Setup Barcode: " & code
        End If
    End Sub

    Private Sub BtDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtDone.Click
        Close()
    End Sub
End Class
