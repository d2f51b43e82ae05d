'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("QBData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Private tableTransaction As TransactionDataTable
    
    Private tableTxnLine As TxnLineDataTable
    
    Private tableQBFileInfo As QBFileInfoDataTable
    
    Private tableCustomFields As CustomFieldsDataTable
    
    Private tableScanErrors As ScanErrorsDataTable
    
    Private tableSelector As SelectorDataTable
    
    Private tableUpdate As UpdateDataTable
    
    Private tableCFRemap As CFRemapDataTable
    
    Private tableItemList As ItemListDataTable
    
    Private tableLineDetailData As LineDetailDataDataTable
    
    Private tableSelector2 As Selector2DataTable
    
    Private tablePackslip As PackslipDataTable
    
    Private tablePackSlipLines As PackSlipLinesDataTable
    
    Private tablePackSlipLIDetail As PackSlipLIDetailDataTable
    
    Private tableUpdateLI As UpdateLIDataTable
    
    Private tableUOM As UOMDataTable
    
    Private tableDiscountItems As DiscountItemsDataTable
    
    Private tableSites As SitesDataTable
    
    Private tableTxnLineTotal As TxnLineTotalDataTable
    
    Private tableNoQtyItems As NoQtyItemsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Transaction")) Is Nothing) Then
                MyBase.Tables.Add(New TransactionDataTable(ds.Tables("Transaction")))
            End If
            If (Not (ds.Tables("TxnLine")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineDataTable(ds.Tables("TxnLine")))
            End If
            If (Not (ds.Tables("QBFileInfo")) Is Nothing) Then
                MyBase.Tables.Add(New QBFileInfoDataTable(ds.Tables("QBFileInfo")))
            End If
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
            End If
            If (Not (ds.Tables("ScanErrors")) Is Nothing) Then
                MyBase.Tables.Add(New ScanErrorsDataTable(ds.Tables("ScanErrors")))
            End If
            If (Not (ds.Tables("Selector")) Is Nothing) Then
                MyBase.Tables.Add(New SelectorDataTable(ds.Tables("Selector")))
            End If
            If (Not (ds.Tables("Update")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateDataTable(ds.Tables("Update")))
            End If
            If (Not (ds.Tables("CFRemap")) Is Nothing) Then
                MyBase.Tables.Add(New CFRemapDataTable(ds.Tables("CFRemap")))
            End If
            If (Not (ds.Tables("ItemList")) Is Nothing) Then
                MyBase.Tables.Add(New ItemListDataTable(ds.Tables("ItemList")))
            End If
            If (Not (ds.Tables("LineDetailData")) Is Nothing) Then
                MyBase.Tables.Add(New LineDetailDataDataTable(ds.Tables("LineDetailData")))
            End If
            If (Not (ds.Tables("Selector2")) Is Nothing) Then
                MyBase.Tables.Add(New Selector2DataTable(ds.Tables("Selector2")))
            End If
            If (Not (ds.Tables("Packslip")) Is Nothing) Then
                MyBase.Tables.Add(New PackslipDataTable(ds.Tables("Packslip")))
            End If
            If (Not (ds.Tables("PackSlipLines")) Is Nothing) Then
                MyBase.Tables.Add(New PackSlipLinesDataTable(ds.Tables("PackSlipLines")))
            End If
            If (Not (ds.Tables("PackSlipLIDetail")) Is Nothing) Then
                MyBase.Tables.Add(New PackSlipLIDetailDataTable(ds.Tables("PackSlipLIDetail")))
            End If
            If (Not (ds.Tables("UpdateLI")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateLIDataTable(ds.Tables("UpdateLI")))
            End If
            If (Not (ds.Tables("UOM")) Is Nothing) Then
                MyBase.Tables.Add(New UOMDataTable(ds.Tables("UOM")))
            End If
            If (Not (ds.Tables("DiscountItems")) Is Nothing) Then
                MyBase.Tables.Add(New DiscountItemsDataTable(ds.Tables("DiscountItems")))
            End If
            If (Not (ds.Tables("Sites")) Is Nothing) Then
                MyBase.Tables.Add(New SitesDataTable(ds.Tables("Sites")))
            End If
            If (Not (ds.Tables("TxnLineTotal")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineTotalDataTable(ds.Tables("TxnLineTotal")))
            End If
            If (Not (ds.Tables("NoQtyItems")) Is Nothing) Then
                MyBase.Tables.Add(New NoQtyItemsDataTable(ds.Tables("NoQtyItems")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transaction() As TransactionDataTable
        Get
            Return Me.tableTransaction
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TxnLine() As TxnLineDataTable
        Get
            Return Me.tableTxnLine
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QBFileInfo() As QBFileInfoDataTable
        Get
            Return Me.tableQBFileInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CustomFields() As CustomFieldsDataTable
        Get
            Return Me.tableCustomFields
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ScanErrors() As ScanErrorsDataTable
        Get
            Return Me.tableScanErrors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Selector() As SelectorDataTable
        Get
            Return Me.tableSelector
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Update() As UpdateDataTable
        Get
            Return Me.tableUpdate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CFRemap() As CFRemapDataTable
        Get
            Return Me.tableCFRemap
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemList() As ItemListDataTable
        Get
            Return Me.tableItemList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LineDetailData() As LineDetailDataDataTable
        Get
            Return Me.tableLineDetailData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Selector2() As Selector2DataTable
        Get
            Return Me.tableSelector2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Packslip() As PackslipDataTable
        Get
            Return Me.tablePackslip
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PackSlipLines() As PackSlipLinesDataTable
        Get
            Return Me.tablePackSlipLines
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PackSlipLIDetail() As PackSlipLIDetailDataTable
        Get
            Return Me.tablePackSlipLIDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UpdateLI() As UpdateLIDataTable
        Get
            Return Me.tableUpdateLI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UOM() As UOMDataTable
        Get
            Return Me.tableUOM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DiscountItems() As DiscountItemsDataTable
        Get
            Return Me.tableDiscountItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sites() As SitesDataTable
        Get
            Return Me.tableSites
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TxnLineTotal() As TxnLineTotalDataTable
        Get
            Return Me.tableTxnLineTotal
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NoQtyItems() As NoQtyItemsDataTable
        Get
            Return Me.tableNoQtyItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As QBData = CType(MyBase.Clone,QBData)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Transaction")) Is Nothing) Then
                MyBase.Tables.Add(New TransactionDataTable(ds.Tables("Transaction")))
            End If
            If (Not (ds.Tables("TxnLine")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineDataTable(ds.Tables("TxnLine")))
            End If
            If (Not (ds.Tables("QBFileInfo")) Is Nothing) Then
                MyBase.Tables.Add(New QBFileInfoDataTable(ds.Tables("QBFileInfo")))
            End If
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
            End If
            If (Not (ds.Tables("ScanErrors")) Is Nothing) Then
                MyBase.Tables.Add(New ScanErrorsDataTable(ds.Tables("ScanErrors")))
            End If
            If (Not (ds.Tables("Selector")) Is Nothing) Then
                MyBase.Tables.Add(New SelectorDataTable(ds.Tables("Selector")))
            End If
            If (Not (ds.Tables("Update")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateDataTable(ds.Tables("Update")))
            End If
            If (Not (ds.Tables("CFRemap")) Is Nothing) Then
                MyBase.Tables.Add(New CFRemapDataTable(ds.Tables("CFRemap")))
            End If
            If (Not (ds.Tables("ItemList")) Is Nothing) Then
                MyBase.Tables.Add(New ItemListDataTable(ds.Tables("ItemList")))
            End If
            If (Not (ds.Tables("LineDetailData")) Is Nothing) Then
                MyBase.Tables.Add(New LineDetailDataDataTable(ds.Tables("LineDetailData")))
            End If
            If (Not (ds.Tables("Selector2")) Is Nothing) Then
                MyBase.Tables.Add(New Selector2DataTable(ds.Tables("Selector2")))
            End If
            If (Not (ds.Tables("Packslip")) Is Nothing) Then
                MyBase.Tables.Add(New PackslipDataTable(ds.Tables("Packslip")))
            End If
            If (Not (ds.Tables("PackSlipLines")) Is Nothing) Then
                MyBase.Tables.Add(New PackSlipLinesDataTable(ds.Tables("PackSlipLines")))
            End If
            If (Not (ds.Tables("PackSlipLIDetail")) Is Nothing) Then
                MyBase.Tables.Add(New PackSlipLIDetailDataTable(ds.Tables("PackSlipLIDetail")))
            End If
            If (Not (ds.Tables("UpdateLI")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateLIDataTable(ds.Tables("UpdateLI")))
            End If
            If (Not (ds.Tables("UOM")) Is Nothing) Then
                MyBase.Tables.Add(New UOMDataTable(ds.Tables("UOM")))
            End If
            If (Not (ds.Tables("DiscountItems")) Is Nothing) Then
                MyBase.Tables.Add(New DiscountItemsDataTable(ds.Tables("DiscountItems")))
            End If
            If (Not (ds.Tables("Sites")) Is Nothing) Then
                MyBase.Tables.Add(New SitesDataTable(ds.Tables("Sites")))
            End If
            If (Not (ds.Tables("TxnLineTotal")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineTotalDataTable(ds.Tables("TxnLineTotal")))
            End If
            If (Not (ds.Tables("NoQtyItems")) Is Nothing) Then
                MyBase.Tables.Add(New NoQtyItemsDataTable(ds.Tables("NoQtyItems")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTransaction = CType(MyBase.Tables("Transaction"),TransactionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransaction) Is Nothing) Then
                Me.tableTransaction.InitVars
            End If
        End If
        Me.tableTxnLine = CType(MyBase.Tables("TxnLine"),TxnLineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTxnLine) Is Nothing) Then
                Me.tableTxnLine.InitVars
            End If
        End If
        Me.tableQBFileInfo = CType(MyBase.Tables("QBFileInfo"),QBFileInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQBFileInfo) Is Nothing) Then
                Me.tableQBFileInfo.InitVars
            End If
        End If
        Me.tableCustomFields = CType(MyBase.Tables("CustomFields"),CustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomFields) Is Nothing) Then
                Me.tableCustomFields.InitVars
            End If
        End If
        Me.tableScanErrors = CType(MyBase.Tables("ScanErrors"),ScanErrorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableScanErrors) Is Nothing) Then
                Me.tableScanErrors.InitVars
            End If
        End If
        Me.tableSelector = CType(MyBase.Tables("Selector"),SelectorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSelector) Is Nothing) Then
                Me.tableSelector.InitVars
            End If
        End If
        Me.tableUpdate = CType(MyBase.Tables("Update"),UpdateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUpdate) Is Nothing) Then
                Me.tableUpdate.InitVars
            End If
        End If
        Me.tableCFRemap = CType(MyBase.Tables("CFRemap"),CFRemapDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCFRemap) Is Nothing) Then
                Me.tableCFRemap.InitVars
            End If
        End If
        Me.tableItemList = CType(MyBase.Tables("ItemList"),ItemListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemList) Is Nothing) Then
                Me.tableItemList.InitVars
            End If
        End If
        Me.tableLineDetailData = CType(MyBase.Tables("LineDetailData"),LineDetailDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLineDetailData) Is Nothing) Then
                Me.tableLineDetailData.InitVars
            End If
        End If
        Me.tableSelector2 = CType(MyBase.Tables("Selector2"),Selector2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableSelector2) Is Nothing) Then
                Me.tableSelector2.InitVars
            End If
        End If
        Me.tablePackslip = CType(MyBase.Tables("Packslip"),PackslipDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackslip) Is Nothing) Then
                Me.tablePackslip.InitVars
            End If
        End If
        Me.tablePackSlipLines = CType(MyBase.Tables("PackSlipLines"),PackSlipLinesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackSlipLines) Is Nothing) Then
                Me.tablePackSlipLines.InitVars
            End If
        End If
        Me.tablePackSlipLIDetail = CType(MyBase.Tables("PackSlipLIDetail"),PackSlipLIDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackSlipLIDetail) Is Nothing) Then
                Me.tablePackSlipLIDetail.InitVars
            End If
        End If
        Me.tableUpdateLI = CType(MyBase.Tables("UpdateLI"),UpdateLIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUpdateLI) Is Nothing) Then
                Me.tableUpdateLI.InitVars
            End If
        End If
        Me.tableUOM = CType(MyBase.Tables("UOM"),UOMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUOM) Is Nothing) Then
                Me.tableUOM.InitVars
            End If
        End If
        Me.tableDiscountItems = CType(MyBase.Tables("DiscountItems"),DiscountItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiscountItems) Is Nothing) Then
                Me.tableDiscountItems.InitVars
            End If
        End If
        Me.tableSites = CType(MyBase.Tables("Sites"),SitesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSites) Is Nothing) Then
                Me.tableSites.InitVars
            End If
        End If
        Me.tableTxnLineTotal = CType(MyBase.Tables("TxnLineTotal"),TxnLineTotalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTxnLineTotal) Is Nothing) Then
                Me.tableTxnLineTotal.InitVars
            End If
        End If
        Me.tableNoQtyItems = CType(MyBase.Tables("NoQtyItems"),NoQtyItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNoQtyItems) Is Nothing) Then
                Me.tableNoQtyItems.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "QBData"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/QBData.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTransaction = New TransactionDataTable()
        MyBase.Tables.Add(Me.tableTransaction)
        Me.tableTxnLine = New TxnLineDataTable()
        MyBase.Tables.Add(Me.tableTxnLine)
        Me.tableQBFileInfo = New QBFileInfoDataTable()
        MyBase.Tables.Add(Me.tableQBFileInfo)
        Me.tableCustomFields = New CustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableCustomFields)
        Me.tableScanErrors = New ScanErrorsDataTable()
        MyBase.Tables.Add(Me.tableScanErrors)
        Me.tableSelector = New SelectorDataTable()
        MyBase.Tables.Add(Me.tableSelector)
        Me.tableUpdate = New UpdateDataTable()
        MyBase.Tables.Add(Me.tableUpdate)
        Me.tableCFRemap = New CFRemapDataTable()
        MyBase.Tables.Add(Me.tableCFRemap)
        Me.tableItemList = New ItemListDataTable()
        MyBase.Tables.Add(Me.tableItemList)
        Me.tableLineDetailData = New LineDetailDataDataTable()
        MyBase.Tables.Add(Me.tableLineDetailData)
        Me.tableSelector2 = New Selector2DataTable()
        MyBase.Tables.Add(Me.tableSelector2)
        Me.tablePackslip = New PackslipDataTable()
        MyBase.Tables.Add(Me.tablePackslip)
        Me.tablePackSlipLines = New PackSlipLinesDataTable()
        MyBase.Tables.Add(Me.tablePackSlipLines)
        Me.tablePackSlipLIDetail = New PackSlipLIDetailDataTable()
        MyBase.Tables.Add(Me.tablePackSlipLIDetail)
        Me.tableUpdateLI = New UpdateLIDataTable()
        MyBase.Tables.Add(Me.tableUpdateLI)
        Me.tableUOM = New UOMDataTable()
        MyBase.Tables.Add(Me.tableUOM)
        Me.tableDiscountItems = New DiscountItemsDataTable()
        MyBase.Tables.Add(Me.tableDiscountItems)
        Me.tableSites = New SitesDataTable()
        MyBase.Tables.Add(Me.tableSites)
        Me.tableTxnLineTotal = New TxnLineTotalDataTable()
        MyBase.Tables.Add(Me.tableTxnLineTotal)
        Me.tableNoQtyItems = New NoQtyItemsDataTable()
        MyBase.Tables.Add(Me.tableNoQtyItems)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTransaction() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTxnLine() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQBFileInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCustomFields() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeScanErrors() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSelector() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUpdate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCFRemap() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeItemList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLineDetailData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSelector2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePackslip() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePackSlipLines() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePackSlipLIDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUpdateLI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUOM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDiscountItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSites() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTxnLineTotal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNoQtyItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
