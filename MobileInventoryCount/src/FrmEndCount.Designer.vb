<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEndCount
  Inherits MForm

  'Form overrides dispose to clean up the component list.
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
    Me.BtOk = New MobileInventoryCount.SelectButton
    Me.BtBack = New MobileInventoryCount.SelectButton
    Me.Label1 = New System.Windows.Forms.Label
    Me.TxtNotes = New System.Windows.Forms.TextBox
    Me.LblDateTime = New System.Windows.Forms.Label
    Me.Timer = New System.Windows.Forms.Timer
    Me.Label2 = New System.Windows.Forms.Label
    Me.LblCount = New System.Windows.Forms.Label
    Me.MuWho = New System.Windows.Forms.MenuItem
    Me.Pan.SuspendLayout()
    Me.SuspendLayout()
    '
    'Pan
    '
    Me.Pan.Controls.Add(Me.LblCount)
    Me.Pan.Controls.Add(Me.Label2)
    Me.Pan.Controls.Add(Me.LblDateTime)
    Me.Pan.Controls.Add(Me.TxtNotes)
    Me.Pan.Controls.Add(Me.Label1)
    Me.Pan.Controls.Add(Me.BtOk)
    Me.Pan.Controls.Add(Me.BtBack)
    '
    'Mu
    '
    Me.Mu.MenuItems.Add(Me.MuWho)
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
    Me.BtOk.TabIndex = 29
    Me.BtOk.Text = "Finish"
    '
    'BtBack
    '
    Me.BtBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtBack.BackColor = System.Drawing.SystemColors.Control
    Me.BtBack.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.BtBack.Location = New System.Drawing.Point(3, 159)
    Me.BtBack.Name = "BtBack"
    Me.BtBack.Size = New System.Drawing.Size(120, 29)
    Me.BtBack.TabIndex = 28
    Me.BtBack.Text = "Back"
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label1.Location = New System.Drawing.Point(3, 30)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(100, 20)
    Me.Label1.Text = "Notes:"
    '
    'TxtNotes
    '
    Me.TxtNotes.AcceptsReturn = True
    Me.TxtNotes.AcceptsTab = True
    Me.TxtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtNotes.Location = New System.Drawing.Point(3, 53)
    Me.TxtNotes.MaxLength = 4000
    Me.TxtNotes.Multiline = True
    Me.TxtNotes.Name = "TxtNotes"
    Me.TxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TxtNotes.Size = New System.Drawing.Size(234, 100)
    Me.TxtNotes.TabIndex = 31
    '
    'LblDateTime
    '
    Me.LblDateTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblDateTime.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
    Me.LblDateTime.Location = New System.Drawing.Point(3, 10)
    Me.LblDateTime.Name = "LblDateTime"
    Me.LblDateTime.Size = New System.Drawing.Size(234, 20)
    Me.LblDateTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Timer
    '
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
    Me.Label2.Location = New System.Drawing.Point(86, 30)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(89, 20)
    Me.Label2.Text = "Total Count:"
    '
    'LblCount
    '
    Me.LblCount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
    Me.LblCount.Location = New System.Drawing.Point(171, 30)
    Me.LblCount.Name = "LblCount"
    Me.LblCount.Size = New System.Drawing.Size(66, 20)
    Me.LblCount.Text = "0"
    Me.LblCount.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'MuWho
    '
    Me.MuWho.Text = "Who"
    '
    'FrmEndCount
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.ClientSize = New System.Drawing.Size(240, 294)
    FocusControl = Me.BtOk
    Me.Name = "FrmEndCount"
    Me.Text = "End Count"
    Me.Pan.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BtOk As MobileInventoryCount.SelectButton
  Friend WithEvents BtBack As MobileInventoryCount.SelectButton
  Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents LblDateTime As System.Windows.Forms.Label
  Friend WithEvents Timer As System.Windows.Forms.Timer
  Friend WithEvents LblCount As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents MuWho As System.Windows.Forms.MenuItem

End Class
