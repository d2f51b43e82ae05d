<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TSBig = New System.Windows.Forms.ToolStrip
        Me.BtColapse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BtBCount = New System.Windows.Forms.ToolStripButton
        Me.BtBPOV = New System.Windows.Forms.ToolStripButton
        Me.BtBSOV = New System.Windows.Forms.ToolStripButton
        Me.BtBIV = New System.Windows.Forms.ToolStripButton
        Me.BtBSRV = New System.Windows.Forms.ToolStripButton
        Me.BtBCMV = New System.Windows.Forms.ToolStripButton
        Me.BtBLookUp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BtBOptions = New System.Windows.Forms.ToolStripButton
        Me.BtBExit = New System.Windows.Forms.ToolStripButton
        Me.TSSDemo = New System.Windows.Forms.ToolStripSeparator
        Me.BtDemoCollapse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabelGap = New System.Windows.Forms.ToolStripLabel
        Me.LblDemo = New System.Windows.Forms.ToolStripLabel
        Me.BtDIC = New System.Windows.Forms.ToolStripButton
        Me.LblDIC = New System.Windows.Forms.ToolStripLabel
        Me.BtDPOV = New System.Windows.Forms.ToolStripButton
        Me.LblDPOV = New System.Windows.Forms.ToolStripLabel
        Me.BtDSOV = New System.Windows.Forms.ToolStripButton
        Me.LblDSOV = New System.Windows.Forms.ToolStripLabel
        Me.BtDIV = New System.Windows.Forms.ToolStripButton
        Me.LblDIV = New System.Windows.Forms.ToolStripLabel
        Me.BtDSRV = New System.Windows.Forms.ToolStripButton
        Me.LblDSRV = New System.Windows.Forms.ToolStripLabel
        Me.BtDCMV = New System.Windows.Forms.ToolStripButton
        Me.LblDCMV = New System.Windows.Forms.ToolStripLabel
        Me.BtBUpdate = New System.Windows.Forms.ToolStripButton
        Me.TSSmall = New System.Windows.Forms.ToolStrip
        Me.BtExpand = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BtSCount = New System.Windows.Forms.ToolStripButton
        Me.BtSPOV = New System.Windows.Forms.ToolStripButton
        Me.BtSSOV = New System.Windows.Forms.ToolStripButton
        Me.BtSIV = New System.Windows.Forms.ToolStripButton
        Me.BtSSRV = New System.Windows.Forms.ToolStripButton
        Me.BtSCMV = New System.Windows.Forms.ToolStripButton
        Me.BtSLookUp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.BtSOptions = New System.Windows.Forms.ToolStripButton
        Me.BtSExit = New System.Windows.Forms.ToolStripButton
        Me.BtSUpdate = New System.Windows.Forms.ToolStripButton
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel
        Me.TSBigNoDemos = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.BtB2Count = New System.Windows.Forms.ToolStripButton
        Me.BtB2POV = New System.Windows.Forms.ToolStripButton
        Me.BtB2SOV = New System.Windows.Forms.ToolStripButton
        Me.BtB2IV = New System.Windows.Forms.ToolStripButton
        Me.BtB2SRV = New System.Windows.Forms.ToolStripButton
        Me.BtB2CMV = New System.Windows.Forms.ToolStripButton
        Me.BtB2LookUp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.BtB2Options = New System.Windows.Forms.ToolStripButton
        Me.BtB2Exit = New System.Windows.Forms.ToolStripButton
        Me.TSSDemo2 = New System.Windows.Forms.ToolStripSeparator
        Me.BtDemoExpand = New System.Windows.Forms.ToolStripButton
        Me.TSBig.SuspendLayout()
        Me.TSSmall.SuspendLayout()
        Me.TSBigNoDemos.SuspendLayout()
        Me.SuspendLayout()
        '
        'TSBig
        '
        Me.TSBig.Dock = System.Windows.Forms.DockStyle.Left
        Me.TSBig.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSBig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtColapse, Me.ToolStripSeparator2, Me.BtBCount, Me.BtBPOV, Me.BtBSOV, Me.BtBIV, Me.BtBSRV, Me.BtBCMV, Me.BtBLookUp, Me.ToolStripSeparator3, Me.BtBOptions, Me.BtBExit, Me.BtBUpdate, Me.TSSDemo, Me.BtDemoCollapse, Me.ToolStripLabelGap, Me.LblDemo, Me.BtDIC, Me.LblDIC, Me.BtDPOV, Me.LblDPOV, Me.BtDSOV, Me.LblDSOV, Me.BtDIV, Me.LblDIV, Me.BtDSRV, Me.LblDSRV, Me.BtDCMV, Me.LblDCMV})
        Me.TSBig.Location = New System.Drawing.Point(24, 0)
        Me.TSBig.Name = "TSBig"
        Me.TSBig.Size = New System.Drawing.Size(160, 410)
        Me.TSBig.TabIndex = 0
        Me.TSBig.Text = "TSMain"
        '
        'BtColapse
        '
        Me.BtColapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtColapse.Image = My.Resources.Resources.CollapseButtonSmall
        Me.BtColapse.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtColapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtColapse.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.BtColapse.Name = "BtColapse"
        Me.BtColapse.Size = New System.Drawing.Size(21, 20)
        Me.BtColapse.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtColapse.ToolTipText = "Collapse Options"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(157, 6)
        '
        'BtBCount
        '
        Me.BtBCount.Image = My.Resources.Resources.IC
        Me.BtBCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBCount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBCount.Name = "BtBCount"
        Me.BtBCount.Size = New System.Drawing.Size(157, 20)
        Me.BtBCount.Text = "Inventory Count"
        Me.BtBCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBCount.ToolTipText = "SmartScan Inventory Count"
        '
        'BtBPOV
        '
        Me.BtBPOV.Image = My.Resources.Resources.POV
        Me.BtBPOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBPOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBPOV.Name = "BtBPOV"
        Me.BtBPOV.Size = New System.Drawing.Size(157, 20)
        Me.BtBPOV.Text = "Purchase Order Verification"
        Me.BtBPOV.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'BtBSOV
        '
        Me.BtBSOV.Image = My.Resources.Resources.SOV
        Me.BtBSOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBSOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBSOV.Name = "BtBSOV"
        Me.BtBSOV.Size = New System.Drawing.Size(157, 20)
        Me.BtBSOV.Text = "Sales Order Verification"
        Me.BtBSOV.ToolTipText = "SmartScan Sales Order Verification"
        '
        'BtBIV
        '
        Me.BtBIV.Image = My.Resources.Resources.IV
        Me.BtBIV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBIV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBIV.Name = "BtBIV"
        Me.BtBIV.Size = New System.Drawing.Size(157, 20)
        Me.BtBIV.Text = "Invoice Verification"
        Me.BtBIV.ToolTipText = "SmartScan Invoice Verification"
        '
        'BtBSRV
        '
        Me.BtBSRV.Image = My.Resources.Resources.SRV
        Me.BtBSRV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBSRV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBSRV.Name = "BtBSRV"
        Me.BtBSRV.Size = New System.Drawing.Size(157, 20)
        Me.BtBSRV.Text = "Sales Receipt Verification"
        Me.BtBSRV.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'BtBCMV
        '
        Me.BtBCMV.Image = My.Resources.Resources.CMV
        Me.BtBCMV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBCMV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBCMV.Name = "BtBCMV"
        Me.BtBCMV.Size = New System.Drawing.Size(157, 20)
        Me.BtBCMV.Text = "Credit Memo Verification"
        Me.BtBCMV.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'BtBLookUp
        '
        Me.BtBLookUp.Image = My.Resources.Resources.LU
        Me.BtBLookUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBLookUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBLookUp.Name = "BtBLookUp"
        Me.BtBLookUp.Size = New System.Drawing.Size(157, 20)
        Me.BtBLookUp.Text = "Verification Look Up"
        Me.BtBLookUp.ToolTipText = "SmartScan Verification Serial & Lot Number Look Up"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(157, 6)
        '
        'BtBOptions
        '
        Me.BtBOptions.Image = My.Resources.Resources.otheroptions
        Me.BtBOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBOptions.Name = "BtBOptions"
        Me.BtBOptions.Size = New System.Drawing.Size(157, 20)
        Me.BtBOptions.Text = "Options ..."
        Me.BtBOptions.ToolTipText = "Show Options"
        '
        'BtBExit
        '
        Me.BtBExit.Image = My.Resources.Resources.Cancel16x16
        Me.BtBExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBExit.Name = "BtBExit"
        Me.BtBExit.Size = New System.Drawing.Size(157, 20)
        Me.BtBExit.Text = "Exit"
        Me.BtBExit.ToolTipText = "Exit SmartScan Inventory Essentials"
        '
        'TSSDemo
        '
        Me.TSSDemo.Name = "TSSDemo"
        Me.TSSDemo.Size = New System.Drawing.Size(157, 6)
        '
        'BtDemoCollapse
        '
        Me.BtDemoCollapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtDemoCollapse.Image = My.Resources.Resources.CollapseUpButtonSmall
        Me.BtDemoCollapse.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtDemoCollapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDemoCollapse.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.BtDemoCollapse.Name = "BtDemoCollapse"
        Me.BtDemoCollapse.Size = New System.Drawing.Size(21, 20)
        Me.BtDemoCollapse.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtDemoCollapse.ToolTipText = "Collapse Demo Software"
        Me.BtDemoCollapse.Visible = False
        '
        'ToolStripLabelGap
        '
        Me.ToolStripLabelGap.AutoSize = False
        Me.ToolStripLabelGap.Name = "ToolStripLabelGap"
        Me.ToolStripLabelGap.Size = New System.Drawing.Size(157, 13)
        '
        'LblDemo
        '
        Me.LblDemo.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDemo.Name = "LblDemo"
        Me.LblDemo.Size = New System.Drawing.Size(157, 14)
        Me.LblDemo.Text = "Demo Software"
        '
        'BtDIC
        '
        Me.BtDIC.Image = My.Resources.Resources.IC
        Me.BtDIC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDIC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDIC.Name = "BtDIC"
        Me.BtDIC.Size = New System.Drawing.Size(157, 20)
        Me.BtDIC.Text = "Inventory Count"
        Me.BtDIC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDIC.ToolTipText = "SmartScan Inventory Count"
        '
        'LblDIC
        '
        Me.LblDIC.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDIC.Name = "LblDIC"
        Me.LblDIC.Size = New System.Drawing.Size(140, 13)
        Me.LblDIC.Text = "15 Day Demo Installed"
        Me.LblDIC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtDPOV
        '
        Me.BtDPOV.Image = My.Resources.Resources.POV
        Me.BtDPOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDPOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDPOV.Name = "BtDPOV"
        Me.BtDPOV.Size = New System.Drawing.Size(157, 20)
        Me.BtDPOV.Text = "Purchase Order Verification"
        Me.BtDPOV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDPOV.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'LblDPOV
        '
        Me.LblDPOV.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDPOV.Name = "LblDPOV"
        Me.LblDPOV.Size = New System.Drawing.Size(115, 13)
        Me.LblDPOV.Text = "15 Day Demo Installed"
        Me.LblDPOV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtDSOV
        '
        Me.BtDSOV.Image = My.Resources.Resources.SOV
        Me.BtDSOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDSOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDSOV.Name = "BtDSOV"
        Me.BtDSOV.Size = New System.Drawing.Size(139, 20)
        Me.BtDSOV.Text = "Sales Order Verification"
        Me.BtDSOV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDSOV.ToolTipText = "SmartScan Sales Order Verification"
        '
        'LblDSOV
        '
        Me.LblDSOV.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDSOV.Name = "LblDSOV"
        Me.LblDSOV.Size = New System.Drawing.Size(74, 13)
        Me.LblDSOV.Text = "15 Day Demo "
        Me.LblDSOV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtDIV
        '
        Me.BtDIV.Image = My.Resources.Resources.IV
        Me.BtDIV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDIV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDIV.Name = "BtDIV"
        Me.BtDIV.Size = New System.Drawing.Size(118, 20)
        Me.BtDIV.Text = "Invoice Verification"
        Me.BtDIV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDIV.ToolTipText = "SmartScan Invoice Verification"
        '
        'LblDIV
        '
        Me.LblDIV.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDIV.Name = "LblDIV"
        Me.LblDIV.Size = New System.Drawing.Size(74, 13)
        Me.LblDIV.Text = "15 Day Demo "
        Me.LblDIV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtDSRV
        '
        Me.BtDSRV.Image = My.Resources.Resources.SRV
        Me.BtDSRV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDSRV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDSRV.Name = "BtDSRV"
        Me.BtDSRV.Size = New System.Drawing.Size(147, 20)
        Me.BtDSRV.Text = "Sales Receipt Verification"
        Me.BtDSRV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDSRV.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'LblDSRV
        '
        Me.LblDSRV.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDSRV.Name = "LblDSRV"
        Me.LblDSRV.Size = New System.Drawing.Size(74, 13)
        Me.LblDSRV.Text = "15 Day Demo "
        Me.LblDSRV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtDCMV
        '
        Me.BtDCMV.Image = My.Resources.Resources.CMV
        Me.BtDCMV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDCMV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDCMV.Name = "BtDCMV"
        Me.BtDCMV.Size = New System.Drawing.Size(143, 20)
        Me.BtDCMV.Text = "Credit Memo Verification"
        Me.BtDCMV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtDCMV.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'LblDCMV
        '
        Me.LblDCMV.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.LblDCMV.Name = "LblDCMV"
        Me.LblDCMV.Size = New System.Drawing.Size(74, 13)
        Me.LblDCMV.Text = "15 Day Demo "
        Me.LblDCMV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtBUpdate
        '
        Me.BtBUpdate.Image = My.Resources.Resources.Web
        Me.BtBUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBUpdate.Name = "BtBUpdate"
        Me.BtBUpdate.Size = New System.Drawing.Size(157, 20)
        Me.BtBUpdate.Text = "Update ..."
        Me.BtBUpdate.ToolTipText = "Update Software"
        '
        'TSSmall
        '
        Me.TSSmall.Dock = System.Windows.Forms.DockStyle.Left
        Me.TSSmall.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSSmall.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtExpand, Me.ToolStripSeparator1, Me.BtSCount, Me.BtSPOV, Me.BtSSOV, Me.BtSIV, Me.BtSSRV, Me.BtSCMV, Me.BtSLookUp, Me.ToolStripSeparator5, Me.BtSOptions, Me.BtSExit, Me.BtSUpdate})
        Me.TSSmall.Location = New System.Drawing.Point(0, 0)
        Me.TSSmall.Name = "TSSmall"
        Me.TSSmall.Size = New System.Drawing.Size(24, 410)
        Me.TSSmall.TabIndex = 1
        Me.TSSmall.Text = "TSMain"
        '
        'BtExpand
        '
        Me.BtExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtExpand.Image = My.Resources.Resources.ExpandButtonSmall
        Me.BtExpand.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExpand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtExpand.Name = "BtExpand"
        Me.BtExpand.Size = New System.Drawing.Size(21, 20)
        Me.BtExpand.Text = "ToolStripButton1"
        Me.BtExpand.ToolTipText = "Expand Options"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(21, 6)
        '
        'BtSCount
        '
        Me.BtSCount.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSCount.Image = My.Resources.Resources.IC
        Me.BtSCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSCount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSCount.Name = "BtSCount"
        Me.BtSCount.Size = New System.Drawing.Size(21, 20)
        Me.BtSCount.ToolTipText = "SmartScan Inventory Count"
        '
        'BtSPOV
        '
        Me.BtSPOV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSPOV.Image = My.Resources.Resources.POV
        Me.BtSPOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSPOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSPOV.Name = "BtSPOV"
        Me.BtSPOV.Size = New System.Drawing.Size(21, 20)
        Me.BtSPOV.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'BtSSOV
        '
        Me.BtSSOV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSSOV.Image = My.Resources.Resources.SOV
        Me.BtSSOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSSOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSSOV.Name = "BtSSOV"
        Me.BtSSOV.Size = New System.Drawing.Size(21, 20)
        Me.BtSSOV.ToolTipText = "SmartScan Sales Order Verification"
        '
        'BtSIV
        '
        Me.BtSIV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSIV.Image = My.Resources.Resources.IV
        Me.BtSIV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSIV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSIV.Name = "BtSIV"
        Me.BtSIV.Size = New System.Drawing.Size(21, 20)
        Me.BtSIV.ToolTipText = "SmartScan Invoice Verification"
        '
        'BtSSRV
        '
        Me.BtSSRV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSSRV.Image = My.Resources.Resources.SRV
        Me.BtSSRV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSSRV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSSRV.Name = "BtSSRV"
        Me.BtSSRV.Size = New System.Drawing.Size(21, 20)
        Me.BtSSRV.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'BtSCMV
        '
        Me.BtSCMV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSCMV.Image = My.Resources.Resources.CMV
        Me.BtSCMV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSCMV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSCMV.Name = "BtSCMV"
        Me.BtSCMV.Size = New System.Drawing.Size(21, 20)
        Me.BtSCMV.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'BtSLookUp
        '
        Me.BtSLookUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSLookUp.Image = My.Resources.Resources.LU
        Me.BtSLookUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSLookUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSLookUp.Name = "BtSLookUp"
        Me.BtSLookUp.Size = New System.Drawing.Size(21, 20)
        Me.BtSLookUp.ToolTipText = "SmartScan Verification Serial & Lot Number Look Up"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(21, 6)
        '
        'BtSOptions
        '
        Me.BtSOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSOptions.Image = My.Resources.Resources.otheroptions
        Me.BtSOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSOptions.Name = "BtSOptions"
        Me.BtSOptions.Size = New System.Drawing.Size(21, 20)
        Me.BtSOptions.ToolTipText = "Show Options"
        '
        'BtSExit
        '
        Me.BtSExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSExit.Image = My.Resources.Resources.Cancel16x16
        Me.BtSExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSExit.Name = "BtSExit"
        Me.BtSExit.Size = New System.Drawing.Size(21, 20)
        Me.BtSExit.ToolTipText = "Exit SmartScan Inventory Essentials"
        '
        'BtSUpdate
        '
        Me.BtSUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtSUpdate.Image = My.Resources.Resources.Web
        Me.BtSUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtSUpdate.Name = "BtSUpdate"
        Me.BtSUpdate.Size = New System.Drawing.Size(21, 20)
        Me.BtSUpdate.ToolTipText = "Update Software"
        '
        'ImgList
        '
        Me.ImgList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'Tabs
        '
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.ImageList = Me.ImgList
        Me.Tabs.Location = New System.Drawing.Point(184, 0)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(366, 410)
        Me.Tabs.TabIndex = 1
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.CollapseButtonSmall
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton1.ToolTipText = "Collapse Options"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.IC
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton2.Text = "Inventory Count"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ToolTipText = "SmartScan Inventory Count"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.POV
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton3.Text = "Purchase Order Verification"
        Me.ToolStripButton3.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources.SOV
        Me.ToolStripButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton4.Text = "Sales Order Verification"
        Me.ToolStripButton4.ToolTipText = "SmartScan Sales Order Verification"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.IV
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton5.Text = "Invoice Verification"
        Me.ToolStripButton5.ToolTipText = "SmartScan Invoice Verification"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources.SRV
        Me.ToolStripButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton6.Text = "Sales Receipt Verification"
        Me.ToolStripButton6.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources.CMV
        Me.ToolStripButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton7.Text = "Credit Memo Verification"
        Me.ToolStripButton7.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = My.Resources.Resources.LU
        Me.ToolStripButton8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton8.Text = "Verification Look Up"
        Me.ToolStripButton8.ToolTipText = "SmartScan Verification Serial & Lot Number Look Up"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.otheroptions
        Me.ToolStripButton9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton9.Text = "Options ..."
        Me.ToolStripButton9.ToolTipText = "Show Options"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = My.Resources.Resources.Cancel16x16
        Me.ToolStripButton10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton10.Text = "Exit"
        Me.ToolStripButton10.ToolTipText = "Exit SmartScan Inventory Essentials"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.CollapseUpButtonSmall
        Me.ToolStripButton11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton11.ToolTipText = "Collapse Demo Software"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(157, 14)
        Me.ToolStripLabel1.Text = "Demo Software"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = My.Resources.Resources.IC
        Me.ToolStripButton12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton12.Text = "Inventory Count"
        Me.ToolStripButton12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton12.ToolTipText = "SmartScan Inventory Count"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel2.Text = "15 Day Demo Installed"
        Me.ToolStripLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = My.Resources.Resources.POV
        Me.ToolStripButton13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton13.Text = "Purchase Order Verification"
        Me.ToolStripButton13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton13.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel3.Text = "15 Day Demo Installed"
        Me.ToolStripLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Image = My.Resources.Resources.SOV
        Me.ToolStripButton14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton14.Text = "Sales Order Verification"
        Me.ToolStripButton14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton14.ToolTipText = "SmartScan Sales Order Verification"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel4.Text = "15 Day Demo "
        Me.ToolStripLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = My.Resources.Resources.IV
        Me.ToolStripButton15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton15.Text = "Invoice Verification"
        Me.ToolStripButton15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton15.ToolTipText = "SmartScan Invoice Verification"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel5.Text = "15 Day Demo "
        Me.ToolStripLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Image = My.Resources.Resources.SRV
        Me.ToolStripButton16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(147, 20)
        Me.ToolStripButton16.Text = "Sales Receipt Verification"
        Me.ToolStripButton16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton16.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(74, 13)
        Me.ToolStripLabel6.Text = "15 Day Demo "
        Me.ToolStripLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.Image = My.Resources.Resources.CMV
        Me.ToolStripButton17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(143, 20)
        Me.ToolStripButton17.Text = "Credit Memo Verification"
        Me.ToolStripButton17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton17.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(74, 13)
        Me.ToolStripLabel7.Text = "15 Day Demo "
        Me.ToolStripLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = My.Resources.Resources.CollapseButtonSmall
        Me.ToolStripButton18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton18.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton18.ToolTipText = "Collapse Options"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.Image = My.Resources.Resources.IC
        Me.ToolStripButton19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton19.Text = "Inventory Count"
        Me.ToolStripButton19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton19.ToolTipText = "SmartScan Inventory Count"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Image = My.Resources.Resources.POV
        Me.ToolStripButton20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton20.Text = "Purchase Order Verification"
        Me.ToolStripButton20.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.Image = My.Resources.Resources.SOV
        Me.ToolStripButton21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton21.Text = "Sales Order Verification"
        Me.ToolStripButton21.ToolTipText = "SmartScan Sales Order Verification"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.Image = My.Resources.Resources.IV
        Me.ToolStripButton22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton22.Text = "Invoice Verification"
        Me.ToolStripButton22.ToolTipText = "SmartScan Invoice Verification"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.Image = My.Resources.Resources.SRV
        Me.ToolStripButton23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton23.Text = "Sales Receipt Verification"
        Me.ToolStripButton23.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.Image = My.Resources.Resources.CMV
        Me.ToolStripButton24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton24.Text = "Credit Memo Verification"
        Me.ToolStripButton24.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.Image = My.Resources.Resources.LU
        Me.ToolStripButton25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton25.Text = "Verification Look Up"
        Me.ToolStripButton25.ToolTipText = "SmartScan Verification Serial & Lot Number Look Up"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.Image = My.Resources.Resources.otheroptions
        Me.ToolStripButton26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton26.Text = "Options ..."
        Me.ToolStripButton26.ToolTipText = "Show Options"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.Image = My.Resources.Resources.Cancel16x16
        Me.ToolStripButton27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton27.Text = "Exit"
        Me.ToolStripButton27.ToolTipText = "Exit SmartScan Inventory Essentials"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = My.Resources.Resources.CollapseUpButtonSmall
        Me.ToolStripButton28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton28.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton28.ToolTipText = "Collapse Demo Software"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(157, 14)
        Me.ToolStripLabel8.Text = "Demo Software"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.Image = My.Resources.Resources.IC
        Me.ToolStripButton29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton29.Text = "Inventory Count"
        Me.ToolStripButton29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton29.ToolTipText = "SmartScan Inventory Count"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel9.Text = "15 Day Demo Installed"
        Me.ToolStripLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.Image = My.Resources.Resources.POV
        Me.ToolStripButton30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton30.Text = "Purchase Order Verification"
        Me.ToolStripButton30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton30.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel10.Text = "15 Day Demo Installed"
        Me.ToolStripLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.Image = My.Resources.Resources.SOV
        Me.ToolStripButton31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton31.Text = "Sales Order Verification"
        Me.ToolStripButton31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton31.ToolTipText = "SmartScan Sales Order Verification"
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel11.Text = "15 Day Demo "
        Me.ToolStripLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.Image = My.Resources.Resources.IV
        Me.ToolStripButton32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(157, 20)
        Me.ToolStripButton32.Text = "Invoice Verification"
        Me.ToolStripButton32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton32.ToolTipText = "SmartScan Invoice Verification"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(140, 13)
        Me.ToolStripLabel12.Text = "15 Day Demo "
        Me.ToolStripLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.Image = My.Resources.Resources.SRV
        Me.ToolStripButton33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(147, 20)
        Me.ToolStripButton33.Text = "Sales Receipt Verification"
        Me.ToolStripButton33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton33.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(74, 13)
        Me.ToolStripLabel13.Text = "15 Day Demo "
        Me.ToolStripLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.Image = My.Resources.Resources.CMV
        Me.ToolStripButton34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(143, 20)
        Me.ToolStripButton34.Text = "Credit Memo Verification"
        Me.ToolStripButton34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton34.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Margin = New System.Windows.Forms.Padding(17, 1, 0, 2)
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(74, 13)
        Me.ToolStripLabel14.Text = "15 Day Demo "
        Me.ToolStripLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TSBigNoDemos
        '
        Me.TSBigNoDemos.Dock = System.Windows.Forms.DockStyle.Left
        Me.TSBigNoDemos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSBigNoDemos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton35, Me.ToolStripSeparator11, Me.BtB2Count, Me.BtB2POV, Me.BtB2SOV, Me.BtB2IV, Me.BtB2SRV, Me.BtB2CMV, Me.BtB2LookUp, Me.ToolStripSeparator12, Me.BtB2Options, Me.BtB2Exit, Me.TSSDemo2, Me.BtDemoExpand})
        Me.TSBigNoDemos.Location = New System.Drawing.Point(184, 0)
        Me.TSBigNoDemos.Name = "TSBigNoDemos"
        Me.TSBigNoDemos.Size = New System.Drawing.Size(160, 466)
        Me.TSBigNoDemos.TabIndex = 2
        Me.TSBigNoDemos.Text = "TSMain"
        Me.TSBigNoDemos.Visible = False
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.Image = My.Resources.Resources.CollapseButtonSmall
        Me.ToolStripButton35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton35.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton35.ToolTipText = "Collapse Options"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(157, 6)
        '
        'BtB2Count
        '
        Me.BtB2Count.Image = My.Resources.Resources.IC
        Me.BtB2Count.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2Count.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2Count.Name = "BtB2Count"
        Me.BtB2Count.Size = New System.Drawing.Size(157, 20)
        Me.BtB2Count.Text = "Inventory Count"
        Me.BtB2Count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2Count.ToolTipText = "SmartScan Inventory Count"
        '
        'BtB2POV
        '
        Me.BtB2POV.Image = My.Resources.Resources.POV
        Me.BtB2POV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2POV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2POV.Name = "BtB2POV"
        Me.BtB2POV.Size = New System.Drawing.Size(157, 20)
        Me.BtB2POV.Text = "Purchase Order Verification"
        Me.BtB2POV.ToolTipText = "SmartScan Purchase Order Verification"
        '
        'BtB2SOV
        '
        Me.BtB2SOV.Image = My.Resources.Resources.SOV
        Me.BtB2SOV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2SOV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2SOV.Name = "BtB2SOV"
        Me.BtB2SOV.Size = New System.Drawing.Size(157, 20)
        Me.BtB2SOV.Text = "Sales Order Verification"
        Me.BtB2SOV.ToolTipText = "SmartScan Sales Order Verification"
        '
        'BtB2IV
        '
        Me.BtB2IV.Image = My.Resources.Resources.IV
        Me.BtB2IV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2IV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2IV.Name = "BtB2IV"
        Me.BtB2IV.Size = New System.Drawing.Size(157, 20)
        Me.BtB2IV.Text = "Invoice Verification"
        Me.BtB2IV.ToolTipText = "SmartScan Invoice Verification"
        '
        'BtB2SRV
        '
        Me.BtB2SRV.Image = My.Resources.Resources.SRV
        Me.BtB2SRV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2SRV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2SRV.Name = "BtB2SRV"
        Me.BtB2SRV.Size = New System.Drawing.Size(157, 20)
        Me.BtB2SRV.Text = "Sales Receipt Verification"
        Me.BtB2SRV.ToolTipText = "SmartScan Sales Receipt Verification"
        '
        'BtB2CMV
        '
        Me.BtB2CMV.Image = My.Resources.Resources.CMV
        Me.BtB2CMV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2CMV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2CMV.Name = "BtB2CMV"
        Me.BtB2CMV.Size = New System.Drawing.Size(157, 20)
        Me.BtB2CMV.Text = "Credit Memo Verification"
        Me.BtB2CMV.ToolTipText = "SmartScan Credit Memo Verification"
        '
        'BtB2LookUp
        '
        Me.BtB2LookUp.Image = My.Resources.Resources.LU
        Me.BtB2LookUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2LookUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2LookUp.Name = "BtB2LookUp"
        Me.BtB2LookUp.Size = New System.Drawing.Size(157, 20)
        Me.BtB2LookUp.Text = "Verification Look Up"
        Me.BtB2LookUp.ToolTipText = "SmartScan Verification Serial & Lot Number Look Up"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(157, 6)
        '
        'BtB2Options
        '
        Me.BtB2Options.Image = My.Resources.Resources.otheroptions
        Me.BtB2Options.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2Options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2Options.Name = "BtB2Options"
        Me.BtB2Options.Size = New System.Drawing.Size(157, 20)
        Me.BtB2Options.Text = "Options ..."
        Me.BtB2Options.ToolTipText = "Show Options"
        '
        'BtB2Exit
        '
        Me.BtB2Exit.Image = My.Resources.Resources.Cancel16x16
        Me.BtB2Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtB2Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtB2Exit.Name = "BtB2Exit"
        Me.BtB2Exit.Size = New System.Drawing.Size(157, 20)
        Me.BtB2Exit.Text = "Exit"
        Me.BtB2Exit.ToolTipText = "Exit SmartScan Inventory Essentials"
        '
        'TSSDemo2
        '
        Me.TSSDemo2.Name = "TSSDemo2"
        Me.TSSDemo2.Size = New System.Drawing.Size(157, 6)
        '
        'BtDemoExpand
        '
        Me.BtDemoExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtDemoExpand.Image = My.Resources.Resources.ExpandDownButtonSmall
        Me.BtDemoExpand.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtDemoExpand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDemoExpand.Margin = New System.Windows.Forms.Padding(136, 1, 0, 2)
        Me.BtDemoExpand.Name = "BtDemoExpand"
        Me.BtDemoExpand.Size = New System.Drawing.Size(21, 20)
        Me.BtDemoExpand.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtDemoExpand.ToolTipText = "Collapse Demo Software"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 410)
        Me.Controls.Add(Me.TSBigNoDemos)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.TSBig)
        Me.Controls.Add(Me.TSSmall)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "SmartScan Inventory Essentials"
        Me.TSBig.ResumeLayout(False)
        Me.TSBig.PerformLayout()
        Me.TSSmall.ResumeLayout(False)
        Me.TSSmall.PerformLayout()
        Me.TSBigNoDemos.ResumeLayout(False)
        Me.TSBigNoDemos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TSBig As System.Windows.Forms.ToolStrip
    Friend WithEvents TSSmall As System.Windows.Forms.ToolStrip
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents BtExpand As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtColapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBCount As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSCount As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents BtBPOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSPOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSSOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBSOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBIV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSIV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSSRV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBSRV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSCMV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBCMV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSLookUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBLookUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblDemo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSSDemo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtSExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDIC As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDPOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDSOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDIV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDSRV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDCMV As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblDIC As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDPOV As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDSOV As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDSRV As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDIV As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblDCMV As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BtBOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtSOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtDemoCollapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSBigNoDemos As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtB2Count As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2POV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2SOV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2IV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2SRV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2CMV As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2LookUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtB2Options As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtB2Exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSSDemo2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtDemoExpand As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabelGap As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BtSUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBUpdate As System.Windows.Forms.ToolStripButton

End Class
