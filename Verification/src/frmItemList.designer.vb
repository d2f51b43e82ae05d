Partial Class FrmItemList
    Inherits System.Windows.Forms.Form

    Friend WithEvents DG As System.Windows.Forms.DataGridView
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Private WithEvents BtClose As System.Windows.Forms.Button
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents DGCName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCCF17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmItemList))
        Me.BtClose = New System.Windows.Forms.Button
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.DG = New System.Windows.Forms.DataGridView
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.DGCName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCCF17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtClose
        '
        Me.BtClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider.SetHelpNavigator(Me.BtClose, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtClose, "Press to Close")
        Me.BtClose.Location = New System.Drawing.Point(16, 224)
        Me.BtClose.Name = "BtClose"
        Me.HelpProvider.SetShowHelp(Me.BtClose, True)
        Me.BtClose.Size = New System.Drawing.Size(384, 24)
        Me.BtClose.TabIndex = 1
        Me.BtClose.Text = "Close Item List"
        Me.ToolTip.SetToolTip(Me.BtClose, "Press to Close")
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCName, Me.DGCType, Me.DGCCF1, Me.DGCCF2, Me.DGCCF3, Me.DGCCF4, Me.DGCCF5, Me.DGCCF6, Me.DGCCF7, Me.DGCCF8, Me.DGCCF9, Me.DGCCF10, Me.DGCCF11, Me.DGCCF12, Me.DGCCF13, Me.DGCCF14, Me.DGCCF15, Me.DGCCF16, Me.DGCCF17})
        Me.DG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HelpProvider.SetHelpNavigator(Me.DG, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.DG, "View Scannable Items")
        Me.DG.Location = New System.Drawing.Point(8, 8)
        Me.DG.MultiSelect = False
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.ShowCellErrors = False
        Me.DG.ShowEditingIcon = False
        Me.HelpProvider.SetShowHelp(Me.DG, True)
        Me.DG.ShowRowErrors = False
        Me.DG.Size = New System.Drawing.Size(405, 208)
        Me.DG.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.DG, "View Scannable Items")
        '
        'DGCName
        '
        Me.DGCName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCName.DataPropertyName = "Name"
        Me.DGCName.HeaderText = "Name"
        Me.DGCName.Name = "DGCName"
        Me.DGCName.ReadOnly = True
        Me.DGCName.Width = 60
        '
        'DGCType
        '
        Me.DGCType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCType.DataPropertyName = "Type"
        Me.DGCType.HeaderText = "Type"
        Me.DGCType.Name = "DGCType"
        Me.DGCType.Width = 56
        '
        'DGCCF1
        '
        Me.DGCCF1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF1.DataPropertyName = "CF1"
        Me.DGCCF1.HeaderText = "CF1"
        Me.DGCCF1.Name = "DGCCF1"
        Me.DGCCF1.ReadOnly = True
        Me.DGCCF1.Visible = False
        Me.DGCCF1.Width = 51
        '
        'DGCCF2
        '
        Me.DGCCF2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF2.DataPropertyName = "CF2"
        Me.DGCCF2.HeaderText = "CF2"
        Me.DGCCF2.Name = "DGCCF2"
        Me.DGCCF2.ReadOnly = True
        Me.DGCCF2.Visible = False
        Me.DGCCF2.Width = 51
        '
        'DGCCF3
        '
        Me.DGCCF3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF3.DataPropertyName = "CF3"
        Me.DGCCF3.HeaderText = "CF3"
        Me.DGCCF3.Name = "DGCCF3"
        Me.DGCCF3.ReadOnly = True
        Me.DGCCF3.Visible = False
        Me.DGCCF3.Width = 51
        '
        'DGCCF4
        '
        Me.DGCCF4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF4.DataPropertyName = "CF4"
        Me.DGCCF4.HeaderText = "CF4"
        Me.DGCCF4.Name = "DGCCF4"
        Me.DGCCF4.ReadOnly = True
        Me.DGCCF4.Visible = False
        Me.DGCCF4.Width = 51
        '
        'DGCCF5
        '
        Me.DGCCF5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF5.DataPropertyName = "CF5"
        Me.DGCCF5.HeaderText = "CF5"
        Me.DGCCF5.Name = "DGCCF5"
        Me.DGCCF5.ReadOnly = True
        Me.DGCCF5.Visible = False
        Me.DGCCF5.Width = 51
        '
        'DGCCF6
        '
        Me.DGCCF6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF6.DataPropertyName = "CF6"
        Me.DGCCF6.HeaderText = "CF6"
        Me.DGCCF6.Name = "DGCCF6"
        Me.DGCCF6.ReadOnly = True
        Me.DGCCF6.Visible = False
        Me.DGCCF6.Width = 51
        '
        'DGCCF7
        '
        Me.DGCCF7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF7.DataPropertyName = "CF7"
        Me.DGCCF7.HeaderText = "CF7"
        Me.DGCCF7.Name = "DGCCF7"
        Me.DGCCF7.ReadOnly = True
        Me.DGCCF7.Visible = False
        Me.DGCCF7.Width = 51
        '
        'DGCCF8
        '
        Me.DGCCF8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF8.DataPropertyName = "CF8"
        Me.DGCCF8.HeaderText = "CF8"
        Me.DGCCF8.Name = "DGCCF8"
        Me.DGCCF8.ReadOnly = True
        Me.DGCCF8.Visible = False
        Me.DGCCF8.Width = 51
        '
        'DGCCF9
        '
        Me.DGCCF9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF9.DataPropertyName = "CF9"
        Me.DGCCF9.HeaderText = "CF9"
        Me.DGCCF9.Name = "DGCCF9"
        Me.DGCCF9.ReadOnly = True
        Me.DGCCF9.Visible = False
        Me.DGCCF9.Width = 51
        '
        'DGCCF10
        '
        Me.DGCCF10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF10.DataPropertyName = "CF10"
        Me.DGCCF10.HeaderText = "CF10"
        Me.DGCCF10.Name = "DGCCF10"
        Me.DGCCF10.ReadOnly = True
        Me.DGCCF10.Visible = False
        Me.DGCCF10.Width = 57
        '
        'DGCCF11
        '
        Me.DGCCF11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF11.DataPropertyName = "CF11"
        Me.DGCCF11.HeaderText = "CF11"
        Me.DGCCF11.Name = "DGCCF11"
        Me.DGCCF11.ReadOnly = True
        Me.DGCCF11.Visible = False
        Me.DGCCF11.Width = 57
        '
        'DGCCF12
        '
        Me.DGCCF12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF12.DataPropertyName = "CF12"
        Me.DGCCF12.HeaderText = "CF12"
        Me.DGCCF12.Name = "DGCCF12"
        Me.DGCCF12.ReadOnly = True
        Me.DGCCF12.Visible = False
        Me.DGCCF12.Width = 57
        '
        'DGCCF13
        '
        Me.DGCCF13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF13.DataPropertyName = "CF13"
        Me.DGCCF13.HeaderText = "CF13"
        Me.DGCCF13.Name = "DGCCF13"
        Me.DGCCF13.ReadOnly = True
        Me.DGCCF13.Visible = False
        Me.DGCCF13.Width = 57
        '
        'DGCCF14
        '
        Me.DGCCF14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF14.DataPropertyName = "CF14"
        Me.DGCCF14.HeaderText = "CF14"
        Me.DGCCF14.Name = "DGCCF14"
        Me.DGCCF14.ReadOnly = True
        Me.DGCCF14.Visible = False
        Me.DGCCF14.Width = 57
        '
        'DGCCF15
        '
        Me.DGCCF15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF15.DataPropertyName = "CF15"
        Me.DGCCF15.HeaderText = "CF15"
        Me.DGCCF15.Name = "DGCCF15"
        Me.DGCCF15.ReadOnly = True
        Me.DGCCF15.Visible = False
        Me.DGCCF15.Width = 57
        '
        'DGCCF16
        '
        Me.DGCCF16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF16.DataPropertyName = "CF16"
        Me.DGCCF16.HeaderText = "CF16"
        Me.DGCCF16.Name = "DGCCF16"
        Me.DGCCF16.ReadOnly = True
        Me.DGCCF16.Visible = False
        Me.DGCCF16.Width = 57
        '
        'DGCCF17
        '
        Me.DGCCF17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCCF17.DataPropertyName = "CF17"
        Me.DGCCF17.HeaderText = "CF17"
        Me.DGCCF17.Name = "DGCCF17"
        Me.DGCCF17.ReadOnly = True
        Me.DGCCF17.Visible = False
        Me.DGCCF17.Width = 57
        '
        'FrmItemList
        '
        Me.AcceptButton = Me.BtClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtClose
        Me.ClientSize = New System.Drawing.Size(416, 253)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.BtClose)
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "View Scanable Items")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmItemList"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item List"
        Me.ToolTip.SetToolTip(Me, "View Scannable Items Here")
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
