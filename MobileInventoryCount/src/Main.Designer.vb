<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits MForm
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.BtExit = New MobileInventoryCount.SelectButton
        Me.BtTransfer = New MobileInventoryCount.SelectButton
        Me.BtStart = New MobileInventoryCount.SelectButton
        Me.Pan.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.Controls.Add(Me.BtExit)
        Me.Pan.Controls.Add(Me.BtTransfer)
        Me.Pan.Controls.Add(Me.BtStart)
        '
        'BtExit
        '
        Me.BtExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtExit.BackColor = System.Drawing.SystemColors.Control
        Me.BtExit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtExit.Location = New System.Drawing.Point(16, 159)
        Me.BtExit.Name = "BtExit"
        Me.BtExit.Size = New System.Drawing.Size(209, 29)
        Me.BtExit.TabIndex = 2
        Me.BtExit.Text = "Exit"
        '
        'BtTransfer
        '
        Me.BtTransfer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.BtTransfer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtTransfer.Location = New System.Drawing.Point(16, 57)
        Me.BtTransfer.Name = "BtTransfer"
        Me.BtTransfer.Size = New System.Drawing.Size(209, 29)
        Me.BtTransfer.TabIndex = 1
        Me.BtTransfer.Text = "Transfer Data"
        '
        'BtStart
        '
        Me.BtStart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtStart.BackColor = System.Drawing.SystemColors.Control
        Me.BtStart.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtStart.Location = New System.Drawing.Point(16, 12)
        Me.BtStart.Name = "BtStart"
        Me.BtStart.Size = New System.Drawing.Size(209, 29)
        Me.BtStart.TabIndex = 0
        Me.BtStart.Text = "Log in"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.DefaultClose = MobileInventoryCount.FormsType.None
        Me.FocusControl = Me.BtStart
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "Main"
        Me.Text = "Mobile Inventory Count"
        Me.Pan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtExit As MobileInventoryCount.SelectButton
    Friend WithEvents BtTransfer As MobileInventoryCount.SelectButton
    Friend WithEvents BtStart As MobileInventoryCount.SelectButton
#End Region

End Class
