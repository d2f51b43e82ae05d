<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components Is Nothing Then
            Else
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected WithEvents Pan As System.Windows.Forms.Panel
    Protected WithEvents Mu As System.Windows.Forms.MainMenu
    Protected WithEvents MuKey As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pan = New System.Windows.Forms.Panel
        Me.Mu = New System.Windows.Forms.MainMenu
        Me.MuKey = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'Pan
        '
        Me.Pan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan.Location = New System.Drawing.Point(0, 0)
        Me.Pan.Name = "Pan"
        Me.Pan.Size = New System.Drawing.Size(240, 191)
        '
        'Mu
        '
        Me.Mu.MenuItems.Add(Me.MuKey)
        '
        'MuKey
        '
        Me.MuKey.Text = "Keyboard"
        '
        'MForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.Add(Me.Pan)
        Me.KeyPreview = True
        Me.Menu = Me.Mu
        Me.MinimizeBox = False
        Me.Name = "MForm"
        Me.Text = "MForm"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
