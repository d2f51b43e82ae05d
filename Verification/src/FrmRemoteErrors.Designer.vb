<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRemoteErrors
    Inherits System.Windows.Forms.Form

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

    Private WithEvents LVCHTxnID As System.Windows.Forms.ColumnHeader
    Private WithEvents LVCHREFN As System.Windows.Forms.ColumnHeader
    Private WithEvents LVCHErrorNum As System.Windows.Forms.ColumnHeader
    Private WithEvents LVCHErrorDesc As System.Windows.Forms.ColumnHeader
    Private WithEvents LV As System.Windows.Forms.ListView
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents BtRepair As System.Windows.Forms.Button
    Private WithEvents LVCHPath As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRemoteErrors))
        Me.LV = New System.Windows.Forms.ListView
        Me.LVCHTxnID = New System.Windows.Forms.ColumnHeader
        Me.LVCHErrorNum = New System.Windows.Forms.ColumnHeader
        Me.LVCHPath = New System.Windows.Forms.ColumnHeader
        Me.LVCHREFN = New System.Windows.Forms.ColumnHeader
        Me.LVCHErrorDesc = New System.Windows.Forms.ColumnHeader
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtRepair = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVCHTxnID, Me.LVCHErrorNum, Me.LVCHPath, Me.LVCHREFN, Me.LVCHErrorDesc})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(8, 8)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(512, 192)
        Me.LV.TabIndex = 0
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'LVCHTxnID
        '
        Me.LVCHTxnID.Text = ""
        Me.LVCHTxnID.Width = 0
        '
        'LVCHErrorNum
        '
        Me.LVCHErrorNum.Text = ""
        Me.LVCHErrorNum.Width = 0
        '
        'LVCHPath
        '
        Me.LVCHPath.Text = ""
        Me.LVCHPath.Width = 0
        '
        'LVCHREFN
        '
        Me.LVCHREFN.Text = "Receipt #"
        '
        'LVCHErrorDesc
        '
        Me.LVCHErrorDesc.Text = "Error"
        Me.LVCHErrorDesc.Width = 470
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(432, 208)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Close"
        '
        'BtRepair
        '
        Me.BtRepair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtRepair.Location = New System.Drawing.Point(8, 208)
        Me.BtRepair.Name = "BtRepair"
        Me.BtRepair.Size = New System.Drawing.Size(128, 24)
        Me.BtRepair.TabIndex = 2
        Me.BtRepair.Text = "&Repair Selected"
        '
        'FrmRemoteErrors
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(528, 237)
        Me.Controls.Add(Me.BtRepair)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRemoteErrors"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remote File Errors"
        Me.ResumeLayout(False)

    End Sub

End Class
