Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PropertiesData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet
    
    Private tableListGrid As ListGridDataTable
    
    Private tableDetailGrid As DetailGridDataTable
    
    Private tableScanner As ScannerDataTable
    
    Private tableLineItems As LineItemsDataTable
    
    Private tableItemFilter As ItemFilterDataTable
    
    Private tableColor As ColorDataTable
    
    Private tableFilter As FilterDataTable
    
    Private tableDataCF As DataCFDataTable
    
    Private tableUserSet As UserSetDataTable
    
    Private tableUsers As UsersDataTable
    
    Private tableUpdateTab As UpdateTabDataTable
    
    Private tableTxnLineItemDetail As TxnLineItemDetailDataTable
    
    Private tableSiteFilter As SiteFilterDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ListGrid")) Is Nothing) Then
                MyBase.Tables.Add(New ListGridDataTable(ds.Tables("ListGrid")))
            End If
            If (Not (ds.Tables("DetailGrid")) Is Nothing) Then
                MyBase.Tables.Add(New DetailGridDataTable(ds.Tables("DetailGrid")))
            End If
            If (Not (ds.Tables("Scanner")) Is Nothing) Then
                MyBase.Tables.Add(New ScannerDataTable(ds.Tables("Scanner")))
            End If
            If (Not (ds.Tables("LineItems")) Is Nothing) Then
                MyBase.Tables.Add(New LineItemsDataTable(ds.Tables("LineItems")))
            End If
            If (Not (ds.Tables("ItemFilter")) Is Nothing) Then
                MyBase.Tables.Add(New ItemFilterDataTable(ds.Tables("ItemFilter")))
            End If
            If (Not (ds.Tables("Color")) Is Nothing) Then
                MyBase.Tables.Add(New ColorDataTable(ds.Tables("Color")))
            End If
            If (Not (ds.Tables("Filter")) Is Nothing) Then
                MyBase.Tables.Add(New FilterDataTable(ds.Tables("Filter")))
            End If
            If (Not (ds.Tables("DataCF")) Is Nothing) Then
                MyBase.Tables.Add(New DataCFDataTable(ds.Tables("DataCF")))
            End If
            If (Not (ds.Tables("UserSet")) Is Nothing) Then
                MyBase.Tables.Add(New UserSetDataTable(ds.Tables("UserSet")))
            End If
            If (Not (ds.Tables("Users")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataTable(ds.Tables("Users")))
            End If
            If (Not (ds.Tables("UpdateTab")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateTabDataTable(ds.Tables("UpdateTab")))
            End If
            If (Not (ds.Tables("TxnLineItemDetail")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineItemDetailDataTable(ds.Tables("TxnLineItemDetail")))
            End If
            If (Not (ds.Tables("SiteFilter")) Is Nothing) Then
                MyBase.Tables.Add(New SiteFilterDataTable(ds.Tables("SiteFilter")))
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
    Public ReadOnly Property ListGrid() As ListGridDataTable
        Get
            Return Me.tableListGrid
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetailGrid() As DetailGridDataTable
        Get
            Return Me.tableDetailGrid
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Scanner() As ScannerDataTable
        Get
            Return Me.tableScanner
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LineItems() As LineItemsDataTable
        Get
            Return Me.tableLineItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemFilter() As ItemFilterDataTable
        Get
            Return Me.tableItemFilter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Color() As ColorDataTable
        Get
            Return Me.tableColor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Filter() As FilterDataTable
        Get
            Return Me.tableFilter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataCF() As DataCFDataTable
        Get
            Return Me.tableDataCF
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserSet() As UserSetDataTable
        Get
            Return Me.tableUserSet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Users() As UsersDataTable
        Get
            Return Me.tableUsers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UpdateTab() As UpdateTabDataTable
        Get
            Return Me.tableUpdateTab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TxnLineItemDetail() As TxnLineItemDetailDataTable
        Get
            Return Me.tableTxnLineItemDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SiteFilter() As SiteFilterDataTable
        Get
            Return Me.tableSiteFilter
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
        Dim cln As PropertiesData = CType(MyBase.Clone,PropertiesData)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("ListGrid")) Is Nothing) Then
                MyBase.Tables.Add(New ListGridDataTable(ds.Tables("ListGrid")))
            End If
            If (Not (ds.Tables("DetailGrid")) Is Nothing) Then
                MyBase.Tables.Add(New DetailGridDataTable(ds.Tables("DetailGrid")))
            End If
            If (Not (ds.Tables("Scanner")) Is Nothing) Then
                MyBase.Tables.Add(New ScannerDataTable(ds.Tables("Scanner")))
            End If
            If (Not (ds.Tables("LineItems")) Is Nothing) Then
                MyBase.Tables.Add(New LineItemsDataTable(ds.Tables("LineItems")))
            End If
            If (Not (ds.Tables("ItemFilter")) Is Nothing) Then
                MyBase.Tables.Add(New ItemFilterDataTable(ds.Tables("ItemFilter")))
            End If
            If (Not (ds.Tables("Color")) Is Nothing) Then
                MyBase.Tables.Add(New ColorDataTable(ds.Tables("Color")))
            End If
            If (Not (ds.Tables("Filter")) Is Nothing) Then
                MyBase.Tables.Add(New FilterDataTable(ds.Tables("Filter")))
            End If
            If (Not (ds.Tables("DataCF")) Is Nothing) Then
                MyBase.Tables.Add(New DataCFDataTable(ds.Tables("DataCF")))
            End If
            If (Not (ds.Tables("UserSet")) Is Nothing) Then
                MyBase.Tables.Add(New UserSetDataTable(ds.Tables("UserSet")))
            End If
            If (Not (ds.Tables("Users")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataTable(ds.Tables("Users")))
            End If
            If (Not (ds.Tables("UpdateTab")) Is Nothing) Then
                MyBase.Tables.Add(New UpdateTabDataTable(ds.Tables("UpdateTab")))
            End If
            If (Not (ds.Tables("TxnLineItemDetail")) Is Nothing) Then
                MyBase.Tables.Add(New TxnLineItemDetailDataTable(ds.Tables("TxnLineItemDetail")))
            End If
            If (Not (ds.Tables("SiteFilter")) Is Nothing) Then
                MyBase.Tables.Add(New SiteFilterDataTable(ds.Tables("SiteFilter")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableListGrid = CType(MyBase.Tables("ListGrid"),ListGridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListGrid) Is Nothing) Then
                Me.tableListGrid.InitVars
            End If
        End If
        Me.tableDetailGrid = CType(MyBase.Tables("DetailGrid"),DetailGridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetailGrid) Is Nothing) Then
                Me.tableDetailGrid.InitVars
            End If
        End If
        Me.tableScanner = CType(MyBase.Tables("Scanner"),ScannerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableScanner) Is Nothing) Then
                Me.tableScanner.InitVars
            End If
        End If
        Me.tableLineItems = CType(MyBase.Tables("LineItems"),LineItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLineItems) Is Nothing) Then
                Me.tableLineItems.InitVars
            End If
        End If
        Me.tableItemFilter = CType(MyBase.Tables("ItemFilter"),ItemFilterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemFilter) Is Nothing) Then
                Me.tableItemFilter.InitVars
            End If
        End If
        Me.tableColor = CType(MyBase.Tables("Color"),ColorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColor) Is Nothing) Then
                Me.tableColor.InitVars
            End If
        End If
        Me.tableFilter = CType(MyBase.Tables("Filter"),FilterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFilter) Is Nothing) Then
                Me.tableFilter.InitVars
            End If
        End If
        Me.tableDataCF = CType(MyBase.Tables("DataCF"),DataCFDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataCF) Is Nothing) Then
                Me.tableDataCF.InitVars
            End If
        End If
        Me.tableUserSet = CType(MyBase.Tables("UserSet"),UserSetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserSet) Is Nothing) Then
                Me.tableUserSet.InitVars
            End If
        End If
        Me.tableUsers = CType(MyBase.Tables("Users"),UsersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsers) Is Nothing) Then
                Me.tableUsers.InitVars
            End If
        End If
        Me.tableUpdateTab = CType(MyBase.Tables("UpdateTab"),UpdateTabDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUpdateTab) Is Nothing) Then
                Me.tableUpdateTab.InitVars
            End If
        End If
        Me.tableTxnLineItemDetail = CType(MyBase.Tables("TxnLineItemDetail"),TxnLineItemDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTxnLineItemDetail) Is Nothing) Then
                Me.tableTxnLineItemDetail.InitVars
            End If
        End If
        Me.tableSiteFilter = CType(MyBase.Tables("SiteFilter"),SiteFilterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSiteFilter) Is Nothing) Then
                Me.tableSiteFilter.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PropertiesData"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/PropertiesData.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableListGrid = New ListGridDataTable
        MyBase.Tables.Add(Me.tableListGrid)
        Me.tableDetailGrid = New DetailGridDataTable
        MyBase.Tables.Add(Me.tableDetailGrid)
        Me.tableScanner = New ScannerDataTable
        MyBase.Tables.Add(Me.tableScanner)
        Me.tableLineItems = New LineItemsDataTable
        MyBase.Tables.Add(Me.tableLineItems)
        Me.tableItemFilter = New ItemFilterDataTable
        MyBase.Tables.Add(Me.tableItemFilter)
        Me.tableColor = New ColorDataTable
        MyBase.Tables.Add(Me.tableColor)
        Me.tableFilter = New FilterDataTable
        MyBase.Tables.Add(Me.tableFilter)
        Me.tableDataCF = New DataCFDataTable
        MyBase.Tables.Add(Me.tableDataCF)
        Me.tableUserSet = New UserSetDataTable
        MyBase.Tables.Add(Me.tableUserSet)
        Me.tableUsers = New UsersDataTable
        MyBase.Tables.Add(Me.tableUsers)
        Me.tableUpdateTab = New UpdateTabDataTable
        MyBase.Tables.Add(Me.tableUpdateTab)
        Me.tableTxnLineItemDetail = New TxnLineItemDetailDataTable
        MyBase.Tables.Add(Me.tableTxnLineItemDetail)
        Me.tableSiteFilter = New SiteFilterDataTable
        MyBase.Tables.Add(Me.tableSiteFilter)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListGrid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDetailGrid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeScanner() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLineItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeItemFilter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeColor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFilter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataCF() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUserSet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUsers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUpdateTab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTxnLineItemDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSiteFilter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As PropertiesData = New PropertiesData
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListGridDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnShown As Global.System.Data.DataColumn
        
        Private columnOrder As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListGrid"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListGridRow
            Get
                Return CType(Me.Rows(index),ListGridRow)
            End Get
        End Property
        
        Public Event ListGridRowChanging As ListGridRowChangeEventHandler
        
        Public Event ListGridRowChanged As ListGridRowChangeEventHandler
        
        Public Event ListGridRowDeleting As ListGridRowChangeEventHandler
        
        Public Event ListGridRowDeleted As ListGridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListGridRow(ByVal row As ListGridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListGridRow(ByVal Name As String, ByVal Index As String, ByVal Shown As Boolean, ByVal Order As Integer) As ListGridRow
            Dim rowListGridRow As ListGridRow = CType(Me.NewRow,ListGridRow)
            Dim columnValuesArray() As Object = New Object() {Name, Index, Shown, Order}
            rowListGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListGridRow)
            Return rowListGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListGridDataTable = CType(MyBase.Clone,ListGridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListGridDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnShown = MyBase.Columns("Shown")
            Me.columnOrder = MyBase.Columns("Order")
        End Sub
        
    End Class
    
End Class
