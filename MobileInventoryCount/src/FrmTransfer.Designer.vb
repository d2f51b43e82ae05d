<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTransfer
    Inherits MForm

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
    Friend WithEvents MainPan As System.Windows.Forms.Panel
    Friend WithEvents ExPan As System.Windows.Forms.Panel
    Friend WithEvents TxtOut As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InPan As System.Windows.Forms.Panel
    Friend WithEvents TxtIn As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtDone As MobileInventoryCount.SelectButton
    Friend WithEvents MuCreateFiles As System.Windows.Forms.MenuItem
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents PBStatus As System.Windows.Forms.ProgressBar
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainPan = New System.Windows.Forms.Panel
        Me.ExPan = New System.Windows.Forms.Panel
        Me.TxtOut = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.InPan = New System.Windows.Forms.Panel
        Me.TxtIn = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtDone = New MobileInventoryCount.SelectButton
        Me.MuCreateFiles = New System.Windows.Forms.MenuItem
        Me.Timer = New System.Windows.Forms.Timer
        Me.PBStatus = New System.Windows.Forms.ProgressBar
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Pan.SuspendLayout()
        Me.MainPan.SuspendLayout()
        Me.ExPan.SuspendLayout()
        Me.InPan.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.Controls.Add(Me.BtDone)
        Me.Pan.Controls.Add(Me.MainPan)
        Me.Pan.Controls.Add(Me.lblStatus)
        Me.Pan.Controls.Add(Me.PBStatus)
        '
        'Mu
        '
        Me.Mu.MenuItems.Add(Me.MuCreateFiles)
        '
        'MainPan
        '
        Me.MainPan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainPan.Controls.Add(Me.ExPan)
        Me.MainPan.Controls.Add(Me.InPan)
        Me.MainPan.Location = New System.Drawing.Point(0, 0)
        Me.MainPan.Name = "MainPan"
        Me.MainPan.Size = New System.Drawing.Size(240, 158)
        '
        'ExPan
        '
        Me.ExPan.Controls.Add(Me.TxtOut)
        Me.ExPan.Controls.Add(Me.Label1)
        Me.ExPan.Location = New System.Drawing.Point(0, 0)
        Me.ExPan.Name = "ExPan"
        Me.ExPan.Size = New System.Drawing.Size(240, 53)
        '
        'TxtOut
        '
        Me.TxtOut.AcceptsReturn = True
        Me.TxtOut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtOut.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOut.Location = New System.Drawing.Point(0, 16)
        Me.TxtOut.Multiline = True
        Me.TxtOut.Name = "TxtOut"
        Me.TxtOut.ReadOnly = True
        Me.TxtOut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtOut.Size = New System.Drawing.Size(240, 36)
        Me.TxtOut.TabIndex = 1
        Me.TxtOut.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 15)
        Me.Label1.Text = "Exports:"
        '
        'InPan
        '
        Me.InPan.Controls.Add(Me.TxtIn)
        Me.InPan.Controls.Add(Me.Label2)
        Me.InPan.Location = New System.Drawing.Point(0, 51)
        Me.InPan.Name = "InPan"
        Me.InPan.Size = New System.Drawing.Size(240, 46)
        '
        'TxtIn
        '
        Me.TxtIn.AcceptsReturn = True
        Me.TxtIn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtIn.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIn.Location = New System.Drawing.Point(0, 16)
        Me.TxtIn.Multiline = True
        Me.TxtIn.Name = "TxtIn"
        Me.TxtIn.ReadOnly = True
        Me.TxtIn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtIn.Size = New System.Drawing.Size(240, 29)
        Me.TxtIn.TabIndex = 5
        Me.TxtIn.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 15)
        Me.Label2.Text = "Imports Ready:"
        '
        'BtDone
        '
        Me.BtDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtDone.BackColor = System.Drawing.SystemColors.Control
        Me.BtDone.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtDone.Location = New System.Drawing.Point(3, 159)
        Me.BtDone.Name = "BtDone"
        Me.BtDone.Size = New System.Drawing.Size(234, 29)
        Me.BtDone.TabIndex = 29
        Me.BtDone.Text = "Done"
        '
        'MuCreateFiles
        '
        Me.MuCreateFiles.Text = "Create Transfer Files"
        '
        'PBStatus
        '
        Me.PBStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PBStatus.Location = New System.Drawing.Point(3, 173)
        Me.PBStatus.Name = "PBStatus"
        Me.PBStatus.Size = New System.Drawing.Size(234, 14)
        Me.PBStatus.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Location = New System.Drawing.Point(3, 159)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(234, 14)
        Me.lblStatus.Visible = False
        '
        'FrmTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.FocusControl = Me.BtDone
        Me.Name = "FrmTransfer"
        Me.Text = "Transfer Data"
        Me.Pan.ResumeLayout(False)
        Me.MainPan.ResumeLayout(False)
        Me.ExPan.ResumeLayout(False)
        Me.InPan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
