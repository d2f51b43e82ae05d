<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrintDeviceSheet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrintDeviceSheet))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChShowKeys = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.NUDPort = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtPrint = New System.Windows.Forms.Button
        Me.BtClose = New System.Windows.Forms.Button
        Me.ChPassive = New System.Windows.Forms.CheckBox
        Me.TxtPass = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtUser = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtHost = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PP = New System.Windows.Forms.PrintPreviewControl
        Me.DocSetupSheet = New System.Drawing.Printing.PrintDocument
        Me.PrintBox = New System.Windows.Forms.PrintDialog
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.BtZoomIn = New System.Windows.Forms.ToolStripButton
        Me.BtZoomOut = New System.Windows.Forms.ToolStripButton
        Me.BtZoomPage = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NUDPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChShowKeys)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.ChPassive)
        Me.GroupBox1.Controls.Add(Me.TxtPass)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtUser)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtHost)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CmbType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(274, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(175, 329)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Values"
        '
        'ChShowKeys
        '
        Me.ChShowKeys.AutoSize = True
        Me.ChShowKeys.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChShowKeys.Location = New System.Drawing.Point(6, 188)
        Me.ChShowKeys.Name = "ChShowKeys"
        Me.ChShowKeys.Size = New System.Drawing.Size(163, 17)
        Me.ChShowKeys.TabIndex = 12
        Me.ChShowKeys.Text = "Show Keys on Mobile Scan"
        Me.ChShowKeys.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.NUDPort)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(6, 166)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(163, 22)
        Me.Panel2.TabIndex = 11
        '
        'NUDPort
        '
        Me.NUDPort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NUDPort.Location = New System.Drawing.Point(32, 0)
        Me.NUDPort.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NUDPort.Name = "NUDPort"
        Me.NUDPort.Size = New System.Drawing.Size(131, 20)
        Me.NUDPort.TabIndex = 1
        Me.NUDPort.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 22)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Port:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtPrint)
        Me.Panel1.Controls.Add(Me.BtClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(6, 300)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(163, 26)
        Me.Panel1.TabIndex = 10
        '
        'BtPrint
        '
        Me.BtPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtPrint.Image = My.Resources.Resources.Printer
        Me.BtPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtPrint.Location = New System.Drawing.Point(0, 0)
        Me.BtPrint.Name = "BtPrint"
        Me.BtPrint.Size = New System.Drawing.Size(83, 26)
        Me.BtPrint.TabIndex = 10
        Me.BtPrint.Text = "Print"
        Me.BtPrint.UseVisualStyleBackColor = True
        '
        'BtClose
        '
        Me.BtClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtClose.Image = My.Resources.Resources.CHECKMRK
        Me.BtClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtClose.Location = New System.Drawing.Point(83, 0)
        Me.BtClose.Name = "BtClose"
        Me.BtClose.Size = New System.Drawing.Size(80, 26)
        Me.BtClose.TabIndex = 9
        Me.BtClose.Text = "Done"
        Me.BtClose.UseVisualStyleBackColor = True
        '
        'ChPassive
        '
        Me.ChPassive.AutoSize = True
        Me.ChPassive.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChPassive.Location = New System.Drawing.Point(6, 149)
        Me.ChPassive.Name = "ChPassive"
        Me.ChPassive.Size = New System.Drawing.Size(163, 17)
        Me.ChPassive.TabIndex = 8
        Me.ChPassive.Text = "Use Passive Connetion"
        Me.ChPassive.UseVisualStyleBackColor = True
        '
        'TxtPass
        '
        Me.TxtPass.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtPass.Location = New System.Drawing.Point(6, 129)
        Me.TxtPass.MaxLength = 20
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.Size = New System.Drawing.Size(163, 20)
        Me.TxtPass.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(6, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Password:"
        '
        'TxtUser
        '
        Me.TxtUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtUser.Location = New System.Drawing.Point(6, 96)
        Me.TxtUser.MaxLength = 20
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(163, 20)
        Me.TxtUser.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(6, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Username:"
        '
        'TxtHost
        '
        Me.TxtHost.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtHost.Location = New System.Drawing.Point(6, 63)
        Me.TxtHost.MaxLength = 256
        Me.TxtHost.Name = "TxtHost"
        Me.TxtHost.Size = New System.Drawing.Size(163, 20)
        Me.TxtHost.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Host:"
        '
        'CmbType
        '
        Me.CmbType.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {"Active Sync / Mobile Device Center", "Remote Internet File Transfer "})
        Me.CmbType.Location = New System.Drawing.Point(6, 29)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(163, 21)
        Me.CmbType.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Transfer Type:"
        '
        'PP
        '
        Me.PP.AutoZoom = False
        Me.PP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PP.Document = Me.DocSetupSheet
        Me.PP.Location = New System.Drawing.Point(0, 25)
        Me.PP.Name = "PP"
        Me.PP.Size = New System.Drawing.Size(274, 304)
        Me.PP.TabIndex = 1
        Me.PP.UseAntiAlias = True
        Me.PP.Zoom = 0.29
        '
        'DocSetupSheet
        '
        Me.DocSetupSheet.DocumentName = "Mobile Verification Device Setup Sheet"
        '
        'PrintBox
        '
        Me.PrintBox.Document = Me.DocSetupSheet
        Me.PrintBox.UseEXDialog = True
        '
        'TS
        '
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.BtZoomIn, Me.BtZoomOut, Me.BtZoomPage})
        Me.TS.Location = New System.Drawing.Point(0, 0)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(274, 25)
        Me.TS.TabIndex = 2
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel1.Text = "Zoom:"
        '
        'BtZoomIn
        '
        Me.BtZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtZoomIn.Image = My.Resources.Resources.AddHS
        Me.BtZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtZoomIn.Name = "BtZoomIn"
        Me.BtZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.BtZoomIn.Text = "Zoom In"
        '
        'BtZoomOut
        '
        Me.BtZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtZoomOut.Image = My.Resources.Resources.subhs
        Me.BtZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtZoomOut.Name = "BtZoomOut"
        Me.BtZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.BtZoomOut.Text = "Zoom Out"
        '
        'BtZoomPage
        '
        Me.BtZoomPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtZoomPage.Image = My.Resources.Resources.PrintPreviewHS
        Me.BtZoomPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtZoomPage.Name = "BtZoomPage"
        Me.BtZoomPage.Size = New System.Drawing.Size(23, 22)
        Me.BtZoomPage.Text = "Show Full Page"
        '
        'FrmPrintDeviceSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 329)
        Me.Controls.Add(Me.PP)
        Me.Controls.Add(Me.TS)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrintDeviceSheet"
        Me.Text = "Device Setup Sheet"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.NUDPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PP As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents DocSetupSheet As System.Drawing.Printing.PrintDocument
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintBox As System.Windows.Forms.PrintDialog
    Friend WithEvents TxtHost As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChPassive As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtPrint As System.Windows.Forms.Button
    Friend WithEvents BtClose As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NUDPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents BtZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BtZoomPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChShowKeys As System.Windows.Forms.CheckBox
End Class
