<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeviceRegInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDeviceRegInfo))
        Me.LblProg = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblVer = New System.Windows.Forms.Label
        Me.LblVerLab = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblCopy = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblCompany = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LblSerial = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.BtCancel = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtDone = New System.Windows.Forms.Button
        Me.ButtonCopy = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtEmail = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtPrint = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LblEmail = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.PDoc = New System.Drawing.Printing.PrintDocument
        Me.PrintBox = New System.Windows.Forms.PrintDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblProg
        '
        Me.LblProg.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProg.Location = New System.Drawing.Point(0, 0)
        Me.LblProg.Name = "LblProg"
        Me.LblProg.Size = New System.Drawing.Size(452, 48)
        Me.LblProg.TabIndex = 34
        Me.LblProg.Text = "Program Name"
        Me.LblProg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProg.UseMnemonic = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = My.Resources.SmartScanLogo_Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(0, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(452, 93)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'LblVer
        '
        Me.LblVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVer.Location = New System.Drawing.Point(342, 117)
        Me.LblVer.Name = "LblVer"
        Me.LblVer.Size = New System.Drawing.Size(64, 16)
        Me.LblVer.TabIndex = 54
        Me.LblVer.Text = "1"
        Me.LblVer.UseMnemonic = False
        '
        'LblVerLab
        '
        Me.LblVerLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVerLab.Location = New System.Drawing.Point(288, 117)
        Me.LblVerLab.Name = "LblVerLab"
        Me.LblVerLab.Size = New System.Drawing.Size(48, 14)
        Me.LblVerLab.TabIndex = 55
        Me.LblVerLab.Text = "Version:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LblCopy)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 141)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel1.Size = New System.Drawing.Size(452, 16)
        Me.Panel1.TabIndex = 56
        '
        'LblName
        '
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblName.Location = New System.Drawing.Point(246, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(196, 16)
        Me.LblName.TabIndex = 41
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(166, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Device Name: "
        '
        'LblCopy
        '
        Me.LblCopy.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopy.Location = New System.Drawing.Point(120, 0)
        Me.LblCopy.Name = "LblCopy"
        Me.LblCopy.Size = New System.Drawing.Size(46, 16)
        Me.LblCopy.TabIndex = 39
        Me.LblCopy.Text = "0"
        Me.LblCopy.UseMnemonic = False
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(10, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 16)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Office Copy Number: "
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblCompany)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 157)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel2.Size = New System.Drawing.Size(452, 16)
        Me.Panel2.TabIndex = 57
        '
        'LblCompany
        '
        Me.LblCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany.Location = New System.Drawing.Point(120, 0)
        Me.LblCompany.Name = "LblCompany"
        Me.LblCompany.Size = New System.Drawing.Size(322, 16)
        Me.LblCompany.TabIndex = 41
        Me.LblCompany.UseMnemonic = False
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Location = New System.Drawing.Point(10, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 16)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Company:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblSerial)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 173)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel3.Size = New System.Drawing.Size(452, 31)
        Me.Panel3.TabIndex = 58
        '
        'LblSerial
        '
        Me.LblSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerial.Location = New System.Drawing.Point(120, 0)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(322, 31)
        Me.LblSerial.TabIndex = 42
        Me.LblSerial.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(10, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 31)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Device Serial Number:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtCancel)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.BtDone)
        Me.Panel4.Controls.Add(Me.ButtonCopy)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.BtEmail)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.BtPrint)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(364, 204)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 10, 10)
        Me.Panel4.Size = New System.Drawing.Size(88, 175)
        Me.Panel4.TabIndex = 59
        '
        'BtCancel
        '
        Me.BtCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtCancel.Image = CType(resources.GetObject("BtCancel.Image"), System.Drawing.Image)
        Me.BtCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtCancel.Location = New System.Drawing.Point(0, 113)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.BtCancel.Size = New System.Drawing.Size(78, 24)
        Me.BtCancel.TabIndex = 55
        Me.BtCancel.Text = "&Cancel"
        Me.BtCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Location = New System.Drawing.Point(0, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 4)
        Me.Label5.TabIndex = 54
        '
        'BtDone
        '
        Me.BtDone.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtDone.Enabled = False
        Me.BtDone.Image = CType(resources.GetObject("BtDone.Image"), System.Drawing.Image)
        Me.BtDone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDone.Location = New System.Drawing.Point(0, 141)
        Me.BtDone.Name = "BtDone"
        Me.BtDone.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.BtDone.Size = New System.Drawing.Size(78, 24)
        Me.BtDone.TabIndex = 53
        Me.BtDone.Text = "&Done"
        Me.BtDone.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ButtonCopy
        '
        Me.ButtonCopy.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonCopy.Image = CType(resources.GetObject("ButtonCopy.Image"), System.Drawing.Image)
        Me.ButtonCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCopy.Location = New System.Drawing.Point(0, 69)
        Me.ButtonCopy.Name = "ButtonCopy"
        Me.ButtonCopy.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ButtonCopy.Size = New System.Drawing.Size(78, 24)
        Me.ButtonCopy.TabIndex = 52
        Me.ButtonCopy.Text = "Copy"
        Me.ButtonCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonCopy.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(0, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 4)
        Me.Label4.TabIndex = 35
        '
        'BtEmail
        '
        Me.BtEmail.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtEmail.Image = CType(resources.GetObject("BtEmail.Image"), System.Drawing.Image)
        Me.BtEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtEmail.Location = New System.Drawing.Point(0, 41)
        Me.BtEmail.Name = "BtEmail"
        Me.BtEmail.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.BtEmail.Size = New System.Drawing.Size(78, 24)
        Me.BtEmail.TabIndex = 34
        Me.BtEmail.Text = "&Email"
        Me.BtEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 12)
        Me.Label2.TabIndex = 33
        '
        'BtPrint
        '
        Me.BtPrint.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtPrint.Image = CType(resources.GetObject("BtPrint.Image"), System.Drawing.Image)
        Me.BtPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtPrint.Location = New System.Drawing.Point(0, 5)
        Me.BtPrint.Name = "BtPrint"
        Me.BtPrint.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.BtPrint.Size = New System.Drawing.Size(78, 24)
        Me.BtPrint.TabIndex = 32
        Me.BtPrint.Text = "&Print"
        Me.BtPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtCode)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 204)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 5, 5, 10)
        Me.Panel5.Size = New System.Drawing.Size(364, 175)
        Me.Panel5.TabIndex = 60
        '
        'TxtCode
        '
        Me.TxtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCode.Location = New System.Drawing.Point(185, 140)
        Me.TxtCode.MaxLength = 20
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(174, 22)
        Me.TxtCode.TabIndex = 52
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(185, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(174, 3)
        Me.Label15.TabIndex = 51
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 28)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Enter Activation Code Here:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(10, 69)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(349, 68)
        Me.Panel6.TabIndex = 49
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(196, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 35)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "(555) 010-0199"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(156, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 35)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Fax:"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LblEmail)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(156, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(193, 31)
        Me.Panel8.TabIndex = 1
        '
        'LblEmail
        '
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Location = New System.Drawing.Point(40, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(153, 31)
        Me.LblEmail.TabIndex = 29
        Me.LblEmail.Text = "register@vendor.example"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 31)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Email:"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(156, 66)
        Me.Panel7.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Location = New System.Drawing.Point(0, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 16)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Anytown, ST  00000"
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(0, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 16)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "100 Main Street, Suite 1"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Sample Vendor, Inc."
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(156, 15)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Address:"
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Location = New System.Drawing.Point(10, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(349, 32)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "By E-mail: Send the above information to the address provided or press the button" & _
            " on the right."
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Location = New System.Drawing.Point(10, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(349, 16)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "By Fax: Print this out and fax it to the number provided."
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Location = New System.Drawing.Point(10, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(349, 16)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "By Mail: Print this out and send it to the address provided."
        '
        'PDoc
        '
        Me.PDoc.DocumentName = "Registration Info"
        Me.PDoc.OriginAtMargins = True
        '
        'PrintBox
        '
        Me.PrintBox.Document = Me.PDoc
        '
        'FrmDeviceRegInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 379)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LblVer)
        Me.Controls.Add(Me.LblVerLab)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblProg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDeviceRegInfo"
        Me.ShowInTaskbar = False
        Me.Text = "Register Device"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents LblProg As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents LblVer As System.Windows.Forms.Label
    Private WithEvents LblVerLab As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents LblCopy As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents LblCompany As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents LblSerial As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents BtPrint As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents BtEmail As System.Windows.Forms.Button
    Private WithEvents BtDone As System.Windows.Forms.Button
    Friend WithEvents ButtonCopy As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents BtCancel As System.Windows.Forms.Button
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Private WithEvents LblEmail As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents PDoc As System.Drawing.Printing.PrintDocument
    Private WithEvents PrintBox As System.Windows.Forms.PrintDialog
End Class
