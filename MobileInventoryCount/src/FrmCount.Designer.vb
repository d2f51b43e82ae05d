Imports DeviceBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCount
    Inherits MForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TxtDesc As System.Windows.Forms.TextBox
    Friend WithEvents NUDCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbName As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtOk As SelectButton
    Friend WithEvents BtAdd As SelectButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanButtons As System.Windows.Forms.Panel
    Friend WithEvents BtS1000 As SelectButton
    Friend WithEvents BtA1000 As SelectButton
    Friend WithEvents BtS100 As SelectButton
    Friend WithEvents BtA100 As SelectButton
    Friend WithEvents BtS10 As SelectButton
    Friend WithEvents BtA10 As SelectButton
    Friend WithEvents BtS1 As SelectButton
    Friend WithEvents BtA1 As SelectButton
    Friend WithEvents MuClear As System.Windows.Forms.MenuItem
    Friend WithEvents MuWho As System.Windows.Forms.MenuItem
    Friend WithEvents MuCont As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TxtDesc = New System.Windows.Forms.TextBox
        Me.NUDCount = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbName = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtBarcode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtOk = New SelectButton
        Me.BtAdd = New SelectButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanButtons = New System.Windows.Forms.Panel
        Me.BtS1000 = New SelectButton
        Me.BtA1000 = New SelectButton
        Me.BtS100 = New SelectButton
        Me.BtA100 = New SelectButton
        Me.BtS10 = New SelectButton
        Me.BtA10 = New SelectButton
        Me.BtS1 = New SelectButton
        Me.BtA1 = New SelectButton
        Me.MuClear = New System.Windows.Forms.MenuItem
        Me.MuWho = New System.Windows.Forms.MenuItem
        Me.MuCont = New System.Windows.Forms.MenuItem
        Me.Pan.SuspendLayout()
        Me.PanButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mu
        '
        Me.Mu.MenuItems.Add(Me.MuClear)
        Me.Mu.MenuItems.Add(Me.MuWho)
        Me.Mu.MenuItems.Add(Me.MuCont)
        '
        'MuKey
        '
        Me.MuKey.Text = "Keys"
        '
        'Pan
        '
        Me.Pan.Controls.Add(Me.TxtDesc)
        Me.Pan.Controls.Add(Me.PanButtons)
        Me.Pan.Controls.Add(Me.NUDCount)
        Me.Pan.Controls.Add(Me.Label3)
        Me.Pan.Controls.Add(Me.CmbName)
        Me.Pan.Controls.Add(Me.Label2)
        Me.Pan.Controls.Add(Me.TxtBarcode)
        Me.Pan.Controls.Add(Me.Label1)
        Me.Pan.Controls.Add(Me.BtOk)
        Me.Pan.Controls.Add(Me.BtAdd)
        Me.Pan.Controls.Add(Me.Label4)
        '
        'TxtDesc
        '
        Me.TxtDesc.AcceptsReturn = True
        Me.TxtDesc.AcceptsTab = True
        Me.TxtDesc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDesc.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDesc.Location = New System.Drawing.Point(3, 86)
        Me.TxtDesc.MaxLength = 4095
        Me.TxtDesc.Multiline = True
        Me.TxtDesc.Name = "TxtDesc"
        Me.TxtDesc.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtDesc.Size = New System.Drawing.Size(234, 27)
        Me.TxtDesc.TabIndex = 31
        '
        'NUDCount
        '
        Me.NUDCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDCount.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.NUDCount.Location = New System.Drawing.Point(151, 59)
        Me.NUDCount.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NUDCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDCount.Name = "NUDCount"
        Me.NUDCount.Size = New System.Drawing.Size(86, 25)
        Me.NUDCount.TabIndex = 30
        Me.NUDCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(100, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 20)
        Me.Label3.Text = "Count:"
        '
        'CmbName
        '
        Me.CmbName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.CmbName.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CmbName.Location = New System.Drawing.Point(57, 32)
        Me.CmbName.Name = "CmbName"
        Me.CmbName.Size = New System.Drawing.Size(180, 24)
        Me.CmbName.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 20)
        Me.Label2.Text = "Name:"
        '
        'TxtBarcode
        '
        Me.TxtBarcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBarcode.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBarcode.Location = New System.Drawing.Point(74, 5)
        Me.TxtBarcode.Name = "TxtBarcode"
        Me.TxtBarcode.Size = New System.Drawing.Size(163, 24)
        Me.TxtBarcode.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 20)
        Me.Label1.Text = "Barcode:"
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
        Me.BtOk.TabIndex = 27
        Me.BtOk.Text = "Done"
        '
        'BtAdd
        '
        Me.BtAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtAdd.BackColor = System.Drawing.SystemColors.Control
        Me.BtAdd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtAdd.Location = New System.Drawing.Point(3, 159)
        Me.BtAdd.Name = "BtAdd"
        Me.BtAdd.Size = New System.Drawing.Size(120, 29)
        Me.BtAdd.TabIndex = 26
        Me.BtAdd.Text = "Add"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(3, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 20)
        Me.Label4.Text = "Description:"
        '
        'PanButtons
        '
        Me.PanButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanButtons.Controls.Add(Me.BtS1000)
        Me.PanButtons.Controls.Add(Me.BtA1000)
        Me.PanButtons.Controls.Add(Me.BtS100)
        Me.PanButtons.Controls.Add(Me.BtA100)
        Me.PanButtons.Controls.Add(Me.BtS10)
        Me.PanButtons.Controls.Add(Me.BtA10)
        Me.PanButtons.Controls.Add(Me.BtS1)
        Me.PanButtons.Controls.Add(Me.BtA1)
        Me.PanButtons.Location = New System.Drawing.Point(3, 114)
        Me.PanButtons.Name = "PanButtons"
        Me.PanButtons.Size = New System.Drawing.Size(234, 42)
        '
        'BtS1000
        '
        Me.BtS1000.BackColor = System.Drawing.SystemColors.Control
        Me.BtS1000.Enabled = False
        Me.BtS1000.Location = New System.Drawing.Point(166, 22)
        Me.BtS1000.Name = "BtS1000"
        Me.BtS1000.Size = New System.Drawing.Size(68, 20)
        Me.BtS1000.TabIndex = 7
        Me.BtS1000.Text = "-1000"
        '
        'BtA1000
        '
        Me.BtA1000.BackColor = System.Drawing.SystemColors.Control
        Me.BtA1000.Location = New System.Drawing.Point(166, 0)
        Me.BtA1000.Name = "BtA1000"
        Me.BtA1000.Size = New System.Drawing.Size(68, 20)
        Me.BtA1000.TabIndex = 6
        Me.BtA1000.Text = "+1000"
        '
        'BtS100
        '
        Me.BtS100.BackColor = System.Drawing.SystemColors.Control
        Me.BtS100.Enabled = False
        Me.BtS100.Location = New System.Drawing.Point(98, 22)
        Me.BtS100.Name = "BtS100"
        Me.BtS100.Size = New System.Drawing.Size(62, 20)
        Me.BtS100.TabIndex = 5
        Me.BtS100.Text = "-100"
        '
        'BtA100
        '
        Me.BtA100.BackColor = System.Drawing.SystemColors.Control
        Me.BtA100.Location = New System.Drawing.Point(98, 0)
        Me.BtA100.Name = "BtA100"
        Me.BtA100.Size = New System.Drawing.Size(62, 20)
        Me.BtA100.TabIndex = 4
        Me.BtA100.Text = "+100"
        '
        'BtS10
        '
        Me.BtS10.BackColor = System.Drawing.SystemColors.Control
        Me.BtS10.Enabled = False
        Me.BtS10.Location = New System.Drawing.Point(45, 22)
        Me.BtS10.Name = "BtS10"
        Me.BtS10.Size = New System.Drawing.Size(47, 20)
        Me.BtS10.TabIndex = 3
        Me.BtS10.Text = "-10"
        '
        'BtA10
        '
        Me.BtA10.BackColor = System.Drawing.SystemColors.Control
        Me.BtA10.Location = New System.Drawing.Point(45, 0)
        Me.BtA10.Name = "BtA10"
        Me.BtA10.Size = New System.Drawing.Size(47, 20)
        Me.BtA10.TabIndex = 2
        Me.BtA10.Text = "+10"
        '
        'BtS1
        '
        Me.BtS1.BackColor = System.Drawing.SystemColors.Control
        Me.BtS1.Enabled = False
        Me.BtS1.Location = New System.Drawing.Point(0, 22)
        Me.BtS1.Name = "BtS1"
        Me.BtS1.Size = New System.Drawing.Size(39, 20)
        Me.BtS1.TabIndex = 1
        Me.BtS1.Text = "-1"
        '
        'BtA1
        '
        Me.BtA1.BackColor = System.Drawing.SystemColors.Control
        Me.BtA1.Location = New System.Drawing.Point(0, 0)
        Me.BtA1.Name = "BtA1"
        Me.BtA1.Size = New System.Drawing.Size(39, 20)
        Me.BtA1.TabIndex = 0
        Me.BtA1.Text = "+1"
        '
        'MuClear
        '
        Me.MuClear.Text = "Clear"
        '
        'MuWho
        '
        Me.MuWho.Text = "Who"
        '
        'MuCont
        '
        Me.MuCont.Text = "[ ] Cont"
        '
        'FrmCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.DefaultClose = MobileInventoryCount.FormsType.View
        Me.FocusControl = Me.BtAdd
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "FrmCount"
        Me.Text = "Enter Item Count"
        Me.Pan.ResumeLayout(False)
        Me.PanButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
