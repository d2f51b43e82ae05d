Partial Friend Class frmNewName
    Inherits System.Windows.Forms.Form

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
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents BtOk As System.Windows.Forms.Button
    Private WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.BtOk = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "Enter a New User Friendly Name")
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(264, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Enter New Device Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.HelpProvider.SetHelpNavigator(Me.TextBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox1, "Enter a New User Friendly Name")
        Me.TextBox1.Location = New System.Drawing.Point(8, 40)
        Me.TextBox1.MaxLength = 25
        Me.TextBox1.Name = "TextBox1"
        Me.HelpProvider.SetShowHelp(Me.TextBox1, True)
        Me.TextBox1.Size = New System.Drawing.Size(264, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "Device"
        '
        'BtOk
        '
        Me.BtOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.HelpProvider.SetHelpNavigator(Me.BtOk, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtOk, "Press to Close & Confirm the New Device Name")
        Me.BtOk.Location = New System.Drawing.Point(120, 72)
        Me.BtOk.Name = "BtOk"
        Me.HelpProvider.SetShowHelp(Me.BtOk, True)
        Me.BtOk.Size = New System.Drawing.Size(72, 24)
        Me.BtOk.TabIndex = 2
        Me.BtOk.Text = "&Ok"
        '
        'BtCancel
        '
        Me.BtCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider.SetHelpNavigator(Me.BtCancel, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtCancel, "Press to Close Without Changing the Device Name")
        Me.BtCancel.Location = New System.Drawing.Point(200, 72)
        Me.BtCancel.Name = "BtCancel"
        Me.HelpProvider.SetShowHelp(Me.BtCancel, True)
        Me.BtCancel.Size = New System.Drawing.Size(72, 24)
        Me.BtCancel.TabIndex = 3
        Me.BtCancel.Text = "&Cancel"
        '
        'frmNewName
        '
        Me.AcceptButton = Me.BtOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtCancel
        Me.ClientSize = New System.Drawing.Size(282, 103)
        Me.Controls.Add(Me.BtCancel)
        Me.Controls.Add(Me.BtOk)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Give the Connected Device a User Friendly Name")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewName"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter New Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
