<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmView
    Inherits Global.MobileInventoryCount.MForm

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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.DG = New System.Windows.Forms.DataGrid()
        Me.CMu = New System.Windows.Forms.ContextMenu()
        Me.MuVoid = New System.Windows.Forms.MenuItem()
        Me.DGTS = New System.Windows.Forms.DataGridTableStyle()
        Me.DGCItem = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DGCBarcode = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DGCCount = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DGCTime = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.BtOk = New MobileInventoryCount.SelectButton()
        Me.BtBack = New MobileInventoryCount.SelectButton()
        Me.MuVoid2 = New System.Windows.Forms.MenuItem()
        Me.MuWho = New System.Windows.Forms.MenuItem()
        Me.Pan.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.Controls.Add(Me.BtOk)
        Me.Pan.Controls.Add(Me.BtBack)
        Me.Pan.Controls.Add(Me.DG)
        Me.Pan.Controls.Add(Me.LblName)
        Me.Pan.Controls.Add(Me.Label2)
        Me.Pan.Controls.Add(Me.LblDate)
        Me.Pan.Controls.Add(Me.Label1)
        '
        'Mu
        '
        Me.Mu.MenuItems.Add(Me.MuVoid2)
        Me.Mu.MenuItems.Add(Me.MuWho)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.Text = "Inv:"
        '
        'LblDate
        '
        Me.LblDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblDate.Location = New System.Drawing.Point(42, 0)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(195, 20)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 20)
        Me.Label2.Text = "By:"
        '
        'LblName
        '
        Me.LblName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblName.Location = New System.Drawing.Point(42, 20)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(195, 20)
        '
        'BS
        '
        '
        'DG
        '
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DG.ContextMenu = Me.CMu
        Me.DG.Location = New System.Drawing.Point(3, 43)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.Size = New System.Drawing.Size(234, 110)
        Me.DG.TabIndex = 6
        Me.DG.TableStyles.Add(Me.DGTS)
        '
        'CMu
        '
        Me.CMu.MenuItems.Add(Me.MuVoid)
        '
        'MuVoid
        '
        Me.MuVoid.Text = "Void"
        '
        'DGTS
        '
        Me.DGTS.GridColumnStyles.Add(Me.DGCItem)
        Me.DGTS.GridColumnStyles.Add(Me.DGCBarcode)
        Me.DGTS.GridColumnStyles.Add(Me.DGCCount)
        Me.DGTS.GridColumnStyles.Add(Me.DGCTime)
        Me.DGTS.MappingName = "InvDetail"
        '
        'DGCItem
        '
        Me.DGCItem.HeaderText = "Item"
        Me.DGCItem.MappingName = "ItemName"
        '
        'DGCBarcode
        '
        Me.DGCBarcode.HeaderText = "Barcode"
        Me.DGCBarcode.MappingName = "Barcode"
        '
        'DGCCount
        '
        Me.DGCCount.HeaderText = "#"
        Me.DGCCount.MappingName = "Count"
        '
        'DGCTime
        '
        Me.DGCTime.HeaderText = "Time"
        Me.DGCTime.MappingName = "TStamp"
        '
        'BtOk
        '
        Me.BtOk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtOk.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtOk.Location = New System.Drawing.Point(129, 159)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(108, 29)
        Me.BtOk.TabIndex = 31
        Me.BtOk.Text = "Next"
        '
        'BtBack
        '
        Me.BtBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtBack.BackColor = System.Drawing.SystemColors.Control
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(3, 159)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(120, 29)
        Me.BtBack.TabIndex = 30
        Me.BtBack.Text = "Back"
        '
        'MuVoid2
        '
        Me.MuVoid2.Enabled = False
        Me.MuVoid2.Text = "Void Row"
        '
        'MuWho
        '
        Me.MuWho.Text = "Who"
        '
        'FrmView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.DefaultClose = MobileInventoryCount.FormsType.Count
        Me.FocusControl = Me.BtOk
        Me.Name = "FrmView"
        Me.Text = "View Data"
        Me.Pan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DG As System.Windows.Forms.DataGrid
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents BtOk As MobileInventoryCount.SelectButton
    Friend WithEvents BtBack As MobileInventoryCount.SelectButton
    Friend WithEvents BS As System.Windows.Forms.BindingSource
    Friend WithEvents DGTS As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DGCItem As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGCBarcode As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGCCount As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGCTime As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents CMu As System.Windows.Forms.ContextMenu
    Friend WithEvents MuVoid As System.Windows.Forms.MenuItem
    Friend WithEvents MuVoid2 As System.Windows.Forms.MenuItem
    Friend WithEvents MuWho As System.Windows.Forms.MenuItem
End Class
