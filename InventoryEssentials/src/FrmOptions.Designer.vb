<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtCancel = New System.Windows.Forms.Button
        Me.BtOk = New System.Windows.Forms.Button
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TPPrograms = New System.Windows.Forms.TabPage
        Me.DG = New System.Windows.Forms.DataGridView
        Me.DGCAppImage = New System.Windows.Forms.DataGridViewImageColumn
        Me.DGCName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCPath = New PathTextColumn
        Me.DGCBrowse = New ImageButtonColumn
        Me.DGCWindow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGCParam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.Ds = New Inventory_Essentials.DSOptions
        Me.TPSupport = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.IL = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileBox = New System.Windows.Forms.OpenFileDialog
        Me.PathTextColumn1 = New PathTextColumn
        Me.ImageButtonColumn1 = New ImageButtonColumn
        Me.Panel1.SuspendLayout()
        Me.Tabs.SuspendLayout()
        Me.TPPrograms.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPSupport.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtCancel)
        Me.Panel1.Controls.Add(Me.BtOk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 220)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(342, 28)
        Me.Panel1.TabIndex = 0
        '
        'BtCancel
        '
        Me.BtCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtCancel.Image = Global.Inventory_Essentials.My.Resources.Resources.Cancel16x16
        Me.BtCancel.Location = New System.Drawing.Point(182, 0)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtCancel.TabIndex = 1
        Me.BtCancel.Text = "&Cancel"
        Me.BtCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtCancel.UseVisualStyleBackColor = True
        '
        'BtOk
        '
        Me.BtOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtOk.Image = Global.Inventory_Essentials.My.Resources.Resources.OK16x16
        Me.BtOk.Location = New System.Drawing.Point(262, 0)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(80, 28)
        Me.BtOk.TabIndex = 0
        Me.BtOk.Text = "&OK"
        Me.BtOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtOk.UseVisualStyleBackColor = True
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TPPrograms)
        Me.Tabs.Controls.Add(Me.TPSupport)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.ImageList = Me.IL
        Me.Tabs.Location = New System.Drawing.Point(0, 0)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(342, 220)
        Me.Tabs.TabIndex = 1
        '
        'TPPrograms
        '
        Me.TPPrograms.Controls.Add(Me.DG)
        Me.TPPrograms.ImageIndex = 0
        Me.TPPrograms.Location = New System.Drawing.Point(4, 23)
        Me.TPPrograms.Name = "TPPrograms"
        Me.TPPrograms.Padding = New System.Windows.Forms.Padding(3)
        Me.TPPrograms.Size = New System.Drawing.Size(334, 193)
        Me.TPPrograms.TabIndex = 0
        Me.TPPrograms.Text = "Module Info"
        Me.TPPrograms.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.AutoGenerateColumns = False
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGCAppImage, Me.DGCName, Me.DGCVersion, Me.DGCPath, Me.DGCBrowse, Me.DGCWindow, Me.DGCParam})
        Me.DG.DataSource = Me.BS
        Me.DG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DG.Location = New System.Drawing.Point(3, 3)
        Me.DG.MultiSelect = False
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(328, 187)
        Me.DG.TabIndex = 0
        '
        'DGCAppImage
        '
        Me.DGCAppImage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCAppImage.DataPropertyName = "Name"
        Me.DGCAppImage.FillWeight = 200.0!
        Me.DGCAppImage.HeaderText = ""
        Me.DGCAppImage.Name = "DGCAppImage"
        Me.DGCAppImage.Width = 5
        '
        'DGCName
        '
        Me.DGCName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCName.DataPropertyName = "Name"
        Me.DGCName.HeaderText = "Name"
        Me.DGCName.MaxInputLength = 45
        Me.DGCName.Name = "DGCName"
        Me.DGCName.ReadOnly = True
        Me.DGCName.Width = 60
        '
        'DGCVersion
        '
        Me.DGCVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCVersion.DataPropertyName = "Version"
        Me.DGCVersion.HeaderText = "Version"
        Me.DGCVersion.MaxInputLength = 3
        Me.DGCVersion.Name = "DGCVersion"
        Me.DGCVersion.ReadOnly = True
        Me.DGCVersion.Width = 67
        '
        'DGCPath
        '
        Me.DGCPath.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGCPath.DataPropertyName = "Path"
        Me.DGCPath.HeaderText = "Path"
        Me.DGCPath.MinimumWidth = 200
        Me.DGCPath.Name = "DGCPath"
        Me.DGCPath.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DGCBrowse
        '
        Me.DGCBrowse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCBrowse.ButtonToolTip = "Browse to File"
        Me.DGCBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DGCBrowse.HeaderText = ""
        Me.DGCBrowse.Image = Global.Inventory_Essentials.My.Resources.Resources.openHS
        Me.DGCBrowse.Name = "DGCBrowse"
        Me.DGCBrowse.Text = "Browse"
        Me.DGCBrowse.ToolTipText = "Browse to File"
        Me.DGCBrowse.Width = 5
        '
        'DGCWindow
        '
        Me.DGCWindow.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCWindow.DataPropertyName = "Window"
        Me.DGCWindow.HeaderText = "Window"
        Me.DGCWindow.MaxInputLength = 40
        Me.DGCWindow.Name = "DGCWindow"
        Me.DGCWindow.Width = 71
        '
        'DGCParam
        '
        Me.DGCParam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGCParam.DataPropertyName = "Param"
        Me.DGCParam.HeaderText = "Params"
        Me.DGCParam.MaxInputLength = 256
        Me.DGCParam.Name = "DGCParam"
        Me.DGCParam.Width = 67
        '
        'BS
        '
        Me.BS.DataMember = "Module"
        Me.BS.DataSource = Me.Ds
        '
        'Ds
        '
        Me.Ds.DataSetName = "DSOptions"
        Me.Ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TPSupport
        '
        Me.TPSupport.Controls.Add(Me.GroupBox1)
        Me.TPSupport.ImageIndex = 1
        Me.TPSupport.Location = New System.Drawing.Point(4, 23)
        Me.TPSupport.Name = "TPSupport"
        Me.TPSupport.Padding = New System.Windows.Forms.Padding(3)
        Me.TPSupport.Size = New System.Drawing.Size(334, 193)
        Me.TPSupport.TabIndex = 1
        Me.TPSupport.Text = "Support Info"
        Me.TPSupport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 187)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Contact Info"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(3, 159)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(184, 13)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.vendorsite.example/"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Location = New System.Drawing.Point(3, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Webpage:"
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(3, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(322, 6)
        Me.Label12.TabIndex = 12
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 127)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(163, 13)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "support@vendorsite.example"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Location = New System.Drawing.Point(3, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Support Email:"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(3, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(322, 6)
        Me.Label11.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "(555) 010-0100"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(3, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Phone:"
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Location = New System.Drawing.Point(3, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(322, 6)
        Me.Label10.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Anytown, ST 00000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "100 Main Street Unit 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(3, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Address:"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Location = New System.Drawing.Point(3, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(322, 6)
        Me.Label9.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Example Vendor, Inc."
        '
        'IL
        '
        Me.IL.ImageStream = CType(resources.GetObject("IL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL.TransparentColor = System.Drawing.Color.Transparent
        Me.IL.Images.SetKeyName(0, "app.ico")
        Me.IL.Images.SetKeyName(1, "PHONE13.ICO")
        '
        'OpenFileBox
        '
        Me.OpenFileBox.DefaultExt = "EXE"
        Me.OpenFileBox.FileName = "OpenFileBox"
        Me.OpenFileBox.Title = "Open Program"
        '
        'PathTextColumn1
        '
        Me.PathTextColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PathTextColumn1.DataPropertyName = "Path"
        Me.PathTextColumn1.HeaderText = "Path"
        Me.PathTextColumn1.MinimumWidth = 100
        Me.PathTextColumn1.Name = "PathTextColumn1"
        Me.PathTextColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ImageButtonColumn1
        '
        Me.ImageButtonColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImageButtonColumn1.ButtonToolTip = "Browse to File"
        Me.ImageButtonColumn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ImageButtonColumn1.HeaderText = ""
        Me.ImageButtonColumn1.Image = Global.Inventory_Essentials.My.Resources.Resources.openHS
        Me.ImageButtonColumn1.Name = "ImageButtonColumn1"
        Me.ImageButtonColumn1.Text = "Browse"
        Me.ImageButtonColumn1.ToolTipText = "Browse to File"
        '
        'FrmOptions
        '
        Me.AcceptButton = Me.BtOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 248)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(350, 275)
        Me.Name = "FrmOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Options"
        Me.Panel1.ResumeLayout(False)
        Me.Tabs.ResumeLayout(False)
        Me.TPPrograms.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPSupport.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents BtOk As System.Windows.Forms.Button
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TPPrograms As System.Windows.Forms.TabPage
    Friend WithEvents TPSupport As System.Windows.Forms.TabPage
    Friend WithEvents IL As System.Windows.Forms.ImageList
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Ds As Inventory_Essentials.DSOptions
    Friend WithEvents OpenFileBox As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BS As System.Windows.Forms.BindingSource
    Friend WithEvents PathTextColumn1 As Inventory_Essentials.PathTextColumn
    Friend WithEvents ImageButtonColumn1 As Inventory_Essentials.ImageButtonColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DGCAppImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DGCName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCPath As Inventory_Essentials.PathTextColumn
    Friend WithEvents DGCBrowse As Inventory_Essentials.ImageButtonColumn
    Friend WithEvents DGCWindow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGCParam As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
