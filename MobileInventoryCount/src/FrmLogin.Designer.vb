<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits MForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblDateTime = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtOk = New SelectButton
        Me.BtCancel = New SelectButton
        Me.CmbUsers = New System.Windows.Forms.ComboBox
        Me.Timer = New System.Windows.Forms.Timer
        Me.BtDate = New SelectButton
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.Pan.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.Controls.Add(Me.CmbType)
        Me.Pan.Controls.Add(Me.BtDate)
        Me.Pan.Controls.Add(Me.LblDateTime)
        Me.Pan.Controls.Add(Me.Label1)
        Me.Pan.Controls.Add(Me.BtOk)
        Me.Pan.Controls.Add(Me.BtCancel)
        Me.Pan.Controls.Add(Me.CmbUsers)
        '
        'LblDateTime
        '
        Me.LblDateTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDateTime.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblDateTime.Location = New System.Drawing.Point(17, 59)
        Me.LblDateTime.Name = "LblDateTime"
        Me.LblDateTime.Size = New System.Drawing.Size(207, 20)
        Me.LblDateTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(17, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 20)
        Me.Label1.Text = "User Name:"
        '
        'BtOk
        '
        Me.BtOk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtOk.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtOk.Location = New System.Drawing.Point(115, 159)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(109, 29)
        Me.BtOk.TabIndex = 4
        Me.BtOk.Text = "Start"
        '
        'BtCancel
        '
        Me.BtCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtCancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtCancel.Location = New System.Drawing.Point(16, 159)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(92, 29)
        Me.BtCancel.TabIndex = 3
        Me.BtCancel.Text = "Cancel"
        '
        'CmbUsers
        '
        Me.CmbUsers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.CmbUsers.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmbUsers.Location = New System.Drawing.Point(17, 29)
        Me.CmbUsers.Name = "CmbUsers"
        Me.CmbUsers.Size = New System.Drawing.Size(207, 27)
        Me.CmbUsers.TabIndex = 0
        '
        'BtDate
        '
        Me.BtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtDate.BackColor = System.Drawing.SystemColors.Control
        Me.BtDate.Enabled = False
        Me.BtDate.Location = New System.Drawing.Point(16, 82)
        Me.BtDate.Name = "BtDate"
        Me.BtDate.Size = New System.Drawing.Size(208, 25)
        Me.BtDate.TabIndex = 5
        Me.BtDate.Text = "Fix Date or Time"
        Me.BtDate.Visible = False
        '
        'CmbType
        '
        Me.CmbType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbType.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CmbType.Location = New System.Drawing.Point(16, 113)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(207, 27)
        Me.CmbType.TabIndex = 8
        '
        'FrmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.FocusControl = Me.CmbUsers
        Me.Name = "FrmLogin"
        Me.Text = "Log In"
        Me.Pan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbUsers As System.Windows.Forms.ComboBox
    Friend WithEvents BtOk As MobileInventoryCount.SelectButton
    Friend WithEvents BtCancel As MobileInventoryCount.SelectButton
    Friend WithEvents LblDateTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents BtDate As SelectButton
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
End Class
