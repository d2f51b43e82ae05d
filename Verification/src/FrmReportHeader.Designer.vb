<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportHeader
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents ReportData As Verification.ReportData
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents TextBox3 As System.Windows.Forms.TextBox
    Private WithEvents TextBox4 As System.Windows.Forms.TextBox
    Private WithEvents TextBox5 As System.Windows.Forms.TextBox
    Private WithEvents TextBox6 As System.Windows.Forms.TextBox
    Private WithEvents TextBox7 As System.Windows.Forms.TextBox
    Private WithEvents TextBox8 As System.Windows.Forms.TextBox
    Private WithEvents TextBox9 As System.Windows.Forms.TextBox
    Private WithEvents TextBox10 As System.Windows.Forms.TextBox
    Private WithEvents TextBox11 As System.Windows.Forms.TextBox
    Private WithEvents TextBox12 As System.Windows.Forms.TextBox
    Private WithEvents TextBox13 As System.Windows.Forms.TextBox
    Private WithEvents TextBox14 As System.Windows.Forms.TextBox
    Private WithEvents TextBox15 As System.Windows.Forms.TextBox
    Private WithEvents TextBox16 As System.Windows.Forms.TextBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents BtClose As System.Windows.Forms.Button
    Private WithEvents BtSave As System.Windows.Forms.Button
    Private WithEvents BtLoad As System.Windows.Forms.Button
    Private WithEvents DsReportData As Verification.ReportData
    Private WithEvents BtPreview As System.Windows.Forms.Button
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents BtLoadImg As System.Windows.Forms.Button
    Friend WithEvents BtClearImg As System.Windows.Forms.Button
    Friend WithEvents OpenImageBox As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportHeader))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.DsReportData = New Verification.ReportData
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.BtClose = New System.Windows.Forms.Button
        Me.BtSave = New System.Windows.Forms.Button
        Me.BtLoad = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtPreview = New System.Windows.Forms.Button
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.Label11 = New System.Windows.Forms.Label
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.BtLoadImg = New System.Windows.Forms.Button
        Me.BtClearImg = New System.Windows.Forms.Button
        Me.OpenImageBox = New System.Windows.Forms.OpenFileDialog
        CType(Me.DsReportData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label1, "Enter Company Name")
        Me.Label1.Location = New System.Drawing.Point(200, -2)
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(168, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Company Name:"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Company", True))
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox1, "Enter Company Name")
        Me.TextBox1.Location = New System.Drawing.Point(203, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.HelpProvider.SetShowHelp(Me.TextBox1, True)
        Me.TextBox1.Size = New System.Drawing.Size(389, 29)
        Me.TextBox1.TabIndex = 1
        '
        'DsReportData
        '
        Me.DsReportData.DataSetName = "ReportData"
        Me.DsReportData.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsReportData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label2, "Enter Report Header Info")
        Me.Label2.Location = New System.Drawing.Point(48, 63)
        Me.Label2.Name = "Label2"
        Me.HelpProvider.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Address Fields:"
        '
        'Label3
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label3, "Enter Report Header Info")
        Me.Label3.Location = New System.Drawing.Point(288, 63)
        Me.Label3.Name = "Label3"
        Me.HelpProvider.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Fields Name:"
        '
        'Label4
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label4, "Enter Report Header Info")
        Me.Label4.Location = New System.Drawing.Point(384, 63)
        Me.Label4.Name = "Label4"
        Me.HelpProvider.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Field Data:"
        '
        'Label5
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label5, "Enter Report Header Info")
        Me.Label5.Location = New System.Drawing.Point(8, 83)
        Me.Label5.Name = "Label5"
        Me.HelpProvider.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Line 1:"
        '
        'Label6
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label6, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label6, "Enter Report Header Info")
        Me.Label6.Location = New System.Drawing.Point(8, 107)
        Me.Label6.Name = "Label6"
        Me.HelpProvider.SetShowHelp(Me.Label6, True)
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Line 2:"
        '
        'Label7
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label7, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label7, "Enter Report Header Info")
        Me.Label7.Location = New System.Drawing.Point(8, 131)
        Me.Label7.Name = "Label7"
        Me.HelpProvider.SetShowHelp(Me.Label7, True)
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Line 3:"
        '
        'Label8
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label8, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label8, "Enter Report Header Info")
        Me.Label8.Location = New System.Drawing.Point(8, 155)
        Me.Label8.Name = "Label8"
        Me.HelpProvider.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Line 4:"
        '
        'Label9
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label9, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label9, "Enter Report Header Info")
        Me.Label9.Location = New System.Drawing.Point(8, 179)
        Me.Label9.Name = "Label9"
        Me.HelpProvider.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Line 5:"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.AddrLabel", True))
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox2, "Enter Report Header Info")
        Me.TextBox2.Location = New System.Drawing.Point(48, 79)
        Me.TextBox2.MaxLength = 40
        Me.TextBox2.Name = "TextBox2"
        Me.HelpProvider.SetShowHelp(Me.TextBox2, True)
        Me.TextBox2.Size = New System.Drawing.Size(232, 20)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Text = "Address:"
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Addr1", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox3, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox3, "Enter Report Header Info")
        Me.TextBox3.Location = New System.Drawing.Point(48, 103)
        Me.TextBox3.MaxLength = 40
        Me.TextBox3.Name = "TextBox3"
        Me.HelpProvider.SetShowHelp(Me.TextBox3, True)
        Me.TextBox3.Size = New System.Drawing.Size(232, 20)
        Me.TextBox3.TabIndex = 11
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Addr2", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox4, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox4, "Enter Report Header Info")
        Me.TextBox4.Location = New System.Drawing.Point(48, 127)
        Me.TextBox4.MaxLength = 40
        Me.TextBox4.Name = "TextBox4"
        Me.HelpProvider.SetShowHelp(Me.TextBox4, True)
        Me.TextBox4.Size = New System.Drawing.Size(232, 20)
        Me.TextBox4.TabIndex = 12
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Addr3", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox5, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox5, "Enter Report Header Info")
        Me.TextBox5.Location = New System.Drawing.Point(48, 151)
        Me.TextBox5.MaxLength = 40
        Me.TextBox5.Name = "TextBox5"
        Me.HelpProvider.SetShowHelp(Me.TextBox5, True)
        Me.TextBox5.Size = New System.Drawing.Size(232, 20)
        Me.TextBox5.TabIndex = 13
        '
        'TextBox6
        '
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Addr4", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox6, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox6, "Enter Report Header Info")
        Me.TextBox6.Location = New System.Drawing.Point(48, 175)
        Me.TextBox6.MaxLength = 40
        Me.TextBox6.Name = "TextBox6"
        Me.HelpProvider.SetShowHelp(Me.TextBox6, True)
        Me.TextBox6.Size = New System.Drawing.Size(232, 20)
        Me.TextBox6.TabIndex = 14
        '
        'TextBox7
        '
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Label1", True))
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox7, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox7, "Enter Report Header Info")
        Me.TextBox7.Location = New System.Drawing.Point(288, 79)
        Me.TextBox7.MaxLength = 10
        Me.TextBox7.Name = "TextBox7"
        Me.HelpProvider.SetShowHelp(Me.TextBox7, True)
        Me.TextBox7.Size = New System.Drawing.Size(88, 20)
        Me.TextBox7.TabIndex = 15
        Me.TextBox7.Text = "Phone:"
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Label2", True))
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox8, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox8, "Enter Report Header Info")
        Me.TextBox8.Location = New System.Drawing.Point(288, 103)
        Me.TextBox8.MaxLength = 10
        Me.TextBox8.Name = "TextBox8"
        Me.HelpProvider.SetShowHelp(Me.TextBox8, True)
        Me.TextBox8.Size = New System.Drawing.Size(88, 20)
        Me.TextBox8.TabIndex = 16
        Me.TextBox8.Text = "Fax:"
        '
        'TextBox9
        '
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Label3", True))
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox9, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox9, "Enter Report Header Info")
        Me.TextBox9.Location = New System.Drawing.Point(288, 127)
        Me.TextBox9.MaxLength = 10
        Me.TextBox9.Name = "TextBox9"
        Me.HelpProvider.SetShowHelp(Me.TextBox9, True)
        Me.TextBox9.Size = New System.Drawing.Size(88, 20)
        Me.TextBox9.TabIndex = 17
        Me.TextBox9.Text = "Email:"
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Label4", True))
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox10, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox10, "Enter Report Header Info")
        Me.TextBox10.Location = New System.Drawing.Point(288, 151)
        Me.TextBox10.MaxLength = 10
        Me.TextBox10.Name = "TextBox10"
        Me.HelpProvider.SetShowHelp(Me.TextBox10, True)
        Me.TextBox10.Size = New System.Drawing.Size(88, 20)
        Me.TextBox10.TabIndex = 18
        Me.TextBox10.Text = "WebPage:"
        '
        'TextBox11
        '
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Label5", True))
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox11, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox11, "Enter Report Header Info")
        Me.TextBox11.Location = New System.Drawing.Point(288, 175)
        Me.TextBox11.MaxLength = 10
        Me.TextBox11.Name = "TextBox11"
        Me.HelpProvider.SetShowHelp(Me.TextBox11, True)
        Me.TextBox11.Size = New System.Drawing.Size(88, 20)
        Me.TextBox11.TabIndex = 19
        '
        'TextBox12
        '
        Me.TextBox12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Field1", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox12, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox12, "Enter Report Header Info")
        Me.TextBox12.Location = New System.Drawing.Point(384, 79)
        Me.TextBox12.MaxLength = 40
        Me.TextBox12.Name = "TextBox12"
        Me.HelpProvider.SetShowHelp(Me.TextBox12, True)
        Me.TextBox12.Size = New System.Drawing.Size(208, 20)
        Me.TextBox12.TabIndex = 20
        '
        'TextBox13
        '
        Me.TextBox13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Field2", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox13, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox13, "Enter Report Header Info")
        Me.TextBox13.Location = New System.Drawing.Point(384, 103)
        Me.TextBox13.MaxLength = 40
        Me.TextBox13.Name = "TextBox13"
        Me.HelpProvider.SetShowHelp(Me.TextBox13, True)
        Me.TextBox13.Size = New System.Drawing.Size(208, 20)
        Me.TextBox13.TabIndex = 21
        '
        'TextBox14
        '
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Field3", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox14, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox14, "Enter Report Header Info")
        Me.TextBox14.Location = New System.Drawing.Point(384, 127)
        Me.TextBox14.MaxLength = 40
        Me.TextBox14.Name = "TextBox14"
        Me.HelpProvider.SetShowHelp(Me.TextBox14, True)
        Me.TextBox14.Size = New System.Drawing.Size(208, 20)
        Me.TextBox14.TabIndex = 22
        '
        'TextBox15
        '
        Me.TextBox15.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Field4", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox15, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox15, "Enter Report Header Info")
        Me.TextBox15.Location = New System.Drawing.Point(384, 151)
        Me.TextBox15.MaxLength = 40
        Me.TextBox15.Name = "TextBox15"
        Me.HelpProvider.SetShowHelp(Me.TextBox15, True)
        Me.TextBox15.Size = New System.Drawing.Size(208, 20)
        Me.TextBox15.TabIndex = 23
        '
        'TextBox16
        '
        Me.TextBox16.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsReportData, "ReportHeader.Field5", True))
        Me.HelpProvider.SetHelpNavigator(Me.TextBox16, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.TextBox16, "Enter Report Header Info")
        Me.TextBox16.Location = New System.Drawing.Point(384, 175)
        Me.TextBox16.MaxLength = 40
        Me.TextBox16.Name = "TextBox16"
        Me.HelpProvider.SetShowHelp(Me.TextBox16, True)
        Me.TextBox16.Size = New System.Drawing.Size(208, 20)
        Me.TextBox16.TabIndex = 24
        '
        'BtClose
        '
        Me.BtClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider.SetHelpNavigator(Me.BtClose, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtClose, "Press to Close")
        Me.BtClose.Location = New System.Drawing.Point(528, 223)
        Me.BtClose.Name = "BtClose"
        Me.HelpProvider.SetShowHelp(Me.BtClose, True)
        Me.BtClose.Size = New System.Drawing.Size(64, 24)
        Me.BtClose.TabIndex = 25
        Me.BtClose.Text = "Close"
        '
        'BtSave
        '
        Me.HelpProvider.SetHelpNavigator(Me.BtSave, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtSave, "Press to Save Changes")
        Me.BtSave.Location = New System.Drawing.Point(456, 223)
        Me.BtSave.Name = "BtSave"
        Me.HelpProvider.SetShowHelp(Me.BtSave, True)
        Me.BtSave.Size = New System.Drawing.Size(64, 24)
        Me.BtSave.TabIndex = 26
        Me.BtSave.Text = "Save"
        '
        'BtLoad
        '
        Me.HelpProvider.SetHelpNavigator(Me.BtLoad, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtLoad, "Press to Load from Accounting System")
        Me.BtLoad.Location = New System.Drawing.Point(152, 223)
        Me.BtLoad.Name = "BtLoad"
        Me.HelpProvider.SetShowHelp(Me.BtLoad, True)
        Me.BtLoad.Size = New System.Drawing.Size(296, 24)
        Me.BtLoad.TabIndex = 27
        Me.BtLoad.Text = "Load from ##"
        '
        'Label10
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label10, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label10, "Enter Report Header Info")
        Me.Label10.Location = New System.Drawing.Point(48, 199)
        Me.Label10.Name = "Label10"
        Me.HelpProvider.SetShowHelp(Me.Label10, True)
        Me.Label10.Size = New System.Drawing.Size(280, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Blank Fields & Field Names Will Be Blank On Reports"
        Me.Label10.UseMnemonic = False
        '
        'BtPreview
        '
        Me.HelpProvider.SetHelpNavigator(Me.BtPreview, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.BtPreview, "Press to Preview Report Header")
        Me.BtPreview.Location = New System.Drawing.Point(8, 223)
        Me.BtPreview.Name = "BtPreview"
        Me.HelpProvider.SetShowHelp(Me.BtPreview, True)
        Me.BtPreview.Size = New System.Drawing.Size(136, 24)
        Me.BtPreview.TabIndex = 29
        Me.BtPreview.Text = "Preview Report Header"
        '
        'Label11
        '
        Me.HelpProvider.SetHelpNavigator(Me.Label11, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.Label11, "Enter Report Header Info")
        Me.Label11.Location = New System.Drawing.Point(8, 6)
        Me.Label11.Name = "Label11"
        Me.HelpProvider.SetShowHelp(Me.Label11, True)
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Logo:"
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.SystemColors.Window
        Me.Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Logo.Location = New System.Drawing.Point(48, 4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(55, 55)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 31
        Me.Logo.TabStop = False
        '
        'BtLoadImg
        '
        Me.BtLoadImg.Location = New System.Drawing.Point(109, 4)
        Me.BtLoadImg.Name = "BtLoadImg"
        Me.BtLoadImg.Size = New System.Drawing.Size(85, 23)
        Me.BtLoadImg.TabIndex = 32
        Me.BtLoadImg.Text = "Load Image"
        Me.BtLoadImg.UseVisualStyleBackColor = True
        '
        'BtClearImg
        '
        Me.BtClearImg.Location = New System.Drawing.Point(109, 33)
        Me.BtClearImg.Name = "BtClearImg"
        Me.BtClearImg.Size = New System.Drawing.Size(85, 23)
        Me.BtClearImg.TabIndex = 33
        Me.BtClearImg.Text = "Clear Image"
        Me.BtClearImg.UseVisualStyleBackColor = True
        '
        'OpenImageBox
        '
        Me.OpenImageBox.Filter = resources.GetString("OpenImageBox.Filter")
        Me.OpenImageBox.FilterIndex = 6
        Me.OpenImageBox.Title = "Open Image File"
        '
        'FrmReportHeader
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(602, 252)
        Me.Controls.Add(Me.BtClearImg)
        Me.Controls.Add(Me.BtLoadImg)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.BtPreview)
        Me.Controls.Add(Me.BtLoad)
        Me.Controls.Add(Me.BtSave)
        Me.Controls.Add(Me.BtClose)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me, "Enter Report Header Info")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReportHeader"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Header"
        CType(Me.DsReportData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
