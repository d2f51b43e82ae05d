<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TxnItemRowView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Pan = New System.Windows.Forms.TableLayoutPanel()
        Me.ScrollPan = New System.Windows.Forms.Panel()
        Me.ExpandPan = New System.Windows.Forms.TableLayoutPanel()
        Me.ScrollPan.SuspendLayout()
        Me.ExpandPan.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.ColumnCount = 2
        Me.Pan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Pan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Pan.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pan.Location = New System.Drawing.Point(0, 0)
        Me.Pan.Name = "Pan"
        Me.Pan.RowCount = 1
        Me.Pan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.Pan.Size = New System.Drawing.Size(166, 36)
        Me.Pan.TabIndex = 0
        '
        'ScrollPan
        '
        Me.ScrollPan.AutoScroll = True
        Me.ScrollPan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ScrollPan.Controls.Add(Me.Pan)
        Me.ScrollPan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScrollPan.Location = New System.Drawing.Point(0, 0)
        Me.ScrollPan.Margin = New System.Windows.Forms.Padding(0)
        Me.ScrollPan.Name = "ScrollPan"
        Me.ScrollPan.Size = New System.Drawing.Size(170, 40)
        Me.ScrollPan.TabIndex = 1
        '
        'ExpandPan
        '
        Me.ExpandPan.ColumnCount = 1
        Me.ExpandPan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ExpandPan.Controls.Add(Me.ScrollPan, 0, 0)
        Me.ExpandPan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandPan.Location = New System.Drawing.Point(0, 0)
        Me.ExpandPan.Margin = New System.Windows.Forms.Padding(0)
        Me.ExpandPan.Name = "ExpandPan"
        Me.ExpandPan.RowCount = 2
        Me.ExpandPan.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.ExpandPan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.ExpandPan.Size = New System.Drawing.Size(170, 101)
        Me.ExpandPan.TabIndex = 2
        '
        'TxnItemRowView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ExpandPan)
        Me.Name = "TxnItemRowView"
        Me.Size = New System.Drawing.Size(170, 101)
        Me.ScrollPan.ResumeLayout(False)
        Me.ExpandPan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pan As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ScrollPan As System.Windows.Forms.Panel
    Friend WithEvents ExpandPan As System.Windows.Forms.TableLayoutPanel

End Class
