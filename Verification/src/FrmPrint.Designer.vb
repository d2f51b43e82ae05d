Partial Class FrmPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Try
                m_report.Close()
                m_report.Dispose()
            Catch ex As Exception

            End Try
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NUDQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChCollate As System.Windows.Forms.CheckBox
    Friend WithEvents RBPages As System.Windows.Forms.RadioButton
    Friend WithEvents RBPrintAll As System.Windows.Forms.RadioButton
    Friend WithEvents TxtTo As System.Windows.Forms.TextBox
    Friend WithEvents TxtFrom As System.Windows.Forms.TextBox
    Friend WithEvents TxtPrintFile As System.Windows.Forms.TextBox
    Friend WithEvents BtChangeFile As System.Windows.Forms.Button
    Friend WithEvents LblFileType As System.Windows.Forms.Label
    Private WithEvents BtCancel As System.Windows.Forms.Button
    Private WithEvents BtOk As System.Windows.Forms.Button
    Private WithEvents GrRange As System.Windows.Forms.GroupBox
    Private WithEvents GrCopies As System.Windows.Forms.GroupBox
    Private WithEvents GrFile As System.Windows.Forms.GroupBox
    Private WithEvents ChFile As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Private WithEvents SaveFileBox As System.Windows.Forms.SaveFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrint))
        Me.BtCancel = New System.Windows.Forms.Button
        Me.BtOk = New System.Windows.Forms.Button
        Me.GrRange = New System.Windows.Forms.GroupBox
        Me.TxtTo = New System.Windows.Forms.TextBox
        Me.TxtFrom = New System.Windows.Forms.TextBox
        Me.RBPages = New System.Windows.Forms.RadioButton
        Me.RBPrintAll = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrCopies = New System.Windows.Forms.GroupBox
        Me.ChCollate = New System.Windows.Forms.CheckBox
        Me.NUDQty = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.GrFile = New System.Windows.Forms.GroupBox
        Me.LblFileType = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtChangeFile = New System.Windows.Forms.Button
        Me.TxtPrintFile = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveFileBox = New System.Windows.Forms.SaveFileDialog
        Me.ChFile = New System.Windows.Forms.CheckBox
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.GrRange.SuspendLayout()
        Me.GrCopies.SuspendLayout()
        CType(Me.NUDQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtCancel
        '
        Me.BtCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider.SetHelpNavigator(Me.BtCancel, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtCancel, "Press to Cancel the Print")
        Me.BtCancel.Location = New System.Drawing.Point(192, 88)
        Me.BtCancel.Name = "BtCancel"
        Me.HelpProvider.SetShowHelp(Me.BtCancel, True)
        Me.BtCancel.Size = New System.Drawing.Size(72, 24)
        Me.BtCancel.TabIndex = 0
        Me.BtCancel.Text = "&Cancel"
        '
        'BtOk
        '
        Me.BtOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.HelpProvider.SetHelpNavigator(Me.BtOk, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtOk, "Press to Proceed with the Print Job")
        Me.BtOk.Location = New System.Drawing.Point(272, 88)
        Me.BtOk.Name = "BtOk"
        Me.HelpProvider.SetShowHelp(Me.BtOk, True)
        Me.BtOk.Size = New System.Drawing.Size(72, 24)
        Me.BtOk.TabIndex = 1
        Me.BtOk.Text = "&Ok"
        '
        'GrRange
        '
        Me.GrRange.Controls.Add(Me.TxtTo)
        Me.GrRange.Controls.Add(Me.TxtFrom)
        Me.GrRange.Controls.Add(Me.RBPages)
        Me.GrRange.Controls.Add(Me.RBPrintAll)
        Me.GrRange.Controls.Add(Me.Label1)
        Me.HelpProvider.SetHelpNavigator(Me.GrRange, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrRange, "Set Print Range")
        Me.GrRange.Location = New System.Drawing.Point(8, 8)
        Me.GrRange.Name = "GrRange"
        Me.HelpProvider.SetShowHelp(Me.GrRange, True)
        Me.GrRange.Size = New System.Drawing.Size(168, 72)
        Me.GrRange.TabIndex = 2
        Me.GrRange.TabStop = False
        Me.GrRange.Text = "Print Range"
        '
        'TxtTo
        '
        Me.HelpProvider.SetHelpNavigator(Me.TxtTo, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtTo, "Enter the Last Page to Print")
        Me.TxtTo.Location = New System.Drawing.Point(128, 40)
        Me.TxtTo.Name = "TxtTo"
        Me.HelpProvider.SetShowHelp(Me.TxtTo, True)
        Me.TxtTo.Size = New System.Drawing.Size(32, 20)
        Me.TxtTo.TabIndex = 3
        '
        'TxtFrom
        '
        Me.HelpProvider.SetHelpNavigator(Me.TxtFrom, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtFrom, "Enter the First Page to Print")
        Me.TxtFrom.Location = New System.Drawing.Point(64, 40)
        Me.TxtFrom.Name = "TxtFrom"
        Me.HelpProvider.SetShowHelp(Me.TxtFrom, True)
        Me.TxtFrom.Size = New System.Drawing.Size(32, 20)
        Me.TxtFrom.TabIndex = 2
        '
        'RBPages
        '
        Me.HelpProvider.SetHelpNavigator(Me.RBPages, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBPages, "Select to Print Part of the Print Job")
        Me.RBPages.Location = New System.Drawing.Point(8, 40)
        Me.RBPages.Name = "RBPages"
        Me.HelpProvider.SetShowHelp(Me.RBPages, True)
        Me.RBPages.Size = New System.Drawing.Size(56, 24)
        Me.RBPages.TabIndex = 1
        Me.RBPages.Text = "Pages"
        '
        'RBPrintAll
        '
        Me.RBPrintAll.Checked = True
        Me.HelpProvider.SetHelpNavigator(Me.RBPrintAll, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.RBPrintAll, "Select to Print the Whole Print Job")
        Me.RBPrintAll.Location = New System.Drawing.Point(8, 16)
        Me.RBPrintAll.Name = "RBPrintAll"
        Me.HelpProvider.SetShowHelp(Me.RBPrintAll, True)
        Me.RBPrintAll.Size = New System.Drawing.Size(104, 24)
        Me.RBPrintAll.TabIndex = 0
        Me.RBPrintAll.TabStop = True
        Me.RBPrintAll.Text = "Print All"
        '
        'Label1
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "Select to Print Part of the Print Job")
        Me.Label1.Location = New System.Drawing.Point(104, 40)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(24, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "to"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrCopies
        '
        Me.GrCopies.Controls.Add(Me.ChCollate)
        Me.GrCopies.Controls.Add(Me.NUDQty)
        Me.GrCopies.Controls.Add(Me.Label2)
        Me.HelpProvider.SetHelpNavigator(Me.GrCopies, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrCopies, "Enter the Copies")
        Me.GrCopies.Location = New System.Drawing.Point(184, 8)
        Me.GrCopies.Name = "GrCopies"
        Me.HelpProvider.SetShowHelp(Me.GrCopies, True)
        Me.GrCopies.Size = New System.Drawing.Size(160, 72)
        Me.GrCopies.TabIndex = 3
        Me.GrCopies.TabStop = False
        Me.GrCopies.Text = "Copies"
        '
        'ChCollate
        '
        Me.HelpProvider.SetHelpNavigator(Me.ChCollate, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChCollate, "Check to Collate this Print Job")
        Me.ChCollate.Location = New System.Drawing.Point(8, 40)
        Me.ChCollate.Name = "ChCollate"
        Me.HelpProvider.SetShowHelp(Me.ChCollate, True)
        Me.ChCollate.Size = New System.Drawing.Size(80, 24)
        Me.ChCollate.TabIndex = 1
        Me.ChCollate.Text = "Collate"
        '
        'NUDQty
        '
        Me.HelpProvider.SetHelpNavigator(Me.NUDQty, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.NUDQty, "Enter Number of Copies")
        Me.NUDQty.Location = New System.Drawing.Point(104, 16)
        Me.NUDQty.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDQty.Name = "NUDQty"
        Me.HelpProvider.SetShowHelp(Me.NUDQty, True)
        Me.NUDQty.Size = New System.Drawing.Size(48, 20)
        Me.NUDQty.TabIndex = 0
        Me.NUDQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label2, "Enter Number of Copies")
        Me.Label2.Location = New System.Drawing.Point(8, 20)
        Me.Label2.Name = "Label2"
        Me.HelpProvider.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Number of Copies:"
        '
        'GrFile
        '
        Me.GrFile.Controls.Add(Me.LblFileType)
        Me.GrFile.Controls.Add(Me.Label4)
        Me.GrFile.Controls.Add(Me.BtChangeFile)
        Me.GrFile.Controls.Add(Me.TxtPrintFile)
        Me.GrFile.Controls.Add(Me.Label3)
        Me.HelpProvider.SetHelpNavigator(Me.GrFile, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.GrFile, "Enter Print File Options")
        Me.GrFile.Location = New System.Drawing.Point(8, 8)
        Me.GrFile.Name = "GrFile"
        Me.HelpProvider.SetShowHelp(Me.GrFile, True)
        Me.GrFile.Size = New System.Drawing.Size(336, 72)
        Me.GrFile.TabIndex = 4
        Me.GrFile.TabStop = False
        Me.GrFile.Text = "Print to File"
        '
        'LblFileType
        '
        Me.HelpProvider.SetHelpNavigator(Me.LblFileType, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.LblFileType, "View the File Export Type")
        Me.LblFileType.Location = New System.Drawing.Point(48, 48)
        Me.LblFileType.Name = "LblFileType"
        Me.HelpProvider.SetShowHelp(Me.LblFileType, True)
        Me.LblFileType.Size = New System.Drawing.Size(200, 16)
        Me.LblFileType.TabIndex = 9
        '
        'Label4
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label4, "View the File Export Type")
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.HelpProvider.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Type:"
        '
        'BtChangeFile
        '
        Me.HelpProvider.SetHelpNavigator(Me.BtChangeFile, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtChangeFile, "Press to Browse to an Export File")
        Me.BtChangeFile.Location = New System.Drawing.Point(256, 40)
        Me.BtChangeFile.Name = "BtChangeFile"
        Me.HelpProvider.SetShowHelp(Me.BtChangeFile, True)
        Me.BtChangeFile.Size = New System.Drawing.Size(72, 24)
        Me.BtChangeFile.TabIndex = 7
        Me.BtChangeFile.Text = "Change"
        '
        'TxtPrintFile
        '
        Me.HelpProvider.SetHelpNavigator(Me.TxtPrintFile, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TxtPrintFile, "Enter the File Path / Name")
        Me.TxtPrintFile.Location = New System.Drawing.Point(32, 16)
        Me.TxtPrintFile.Name = "TxtPrintFile"
        Me.HelpProvider.SetShowHelp(Me.TxtPrintFile, True)
        Me.TxtPrintFile.Size = New System.Drawing.Size(296, 20)
        Me.TxtPrintFile.TabIndex = 6
        '
        'Label3
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label3, "Enter the File Path / Name")
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.HelpProvider.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "File:"
        '
        'SaveFileBox
        '
        Me.SaveFileBox.Filter = "Portable Document Format (*.pdf)|*.pdf|Rich Text Format (*.rtf)|*.rtf|Ms Word (*." & _
            "doc)|*.doc|Ms Excel (*.xls)|*.xls"
        '
        'ChFile
        '
        Me.ChFile.Checked = True
        Me.ChFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HelpProvider.SetHelpNavigator(Me.ChFile, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.ChFile, "Check to Print to a File")
        Me.ChFile.Location = New System.Drawing.Point(8, 88)
        Me.ChFile.Name = "ChFile"
        Me.HelpProvider.SetShowHelp(Me.ChFile, True)
        Me.ChFile.Size = New System.Drawing.Size(80, 16)
        Me.ChFile.TabIndex = 5
        Me.ChFile.Text = "Print to File"
        '
        'FrmPrint
        '
        Me.AcceptButton = Me.BtOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtCancel
        Me.ClientSize = New System.Drawing.Size(354, 119)
        Me.Controls.Add(Me.GrFile)
        Me.Controls.Add(Me.ChFile)
        Me.Controls.Add(Me.GrCopies)
        Me.Controls.Add(Me.GrRange)
        Me.Controls.Add(Me.BtOk)
        Me.Controls.Add(Me.BtCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Enter Print Options")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrint"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print"
        Me.GrRange.ResumeLayout(False)
        Me.GrRange.PerformLayout()
        Me.GrCopies.ResumeLayout(False)
        CType(Me.NUDQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrFile.ResumeLayout(False)
        Me.GrFile.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
