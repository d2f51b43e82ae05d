Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: the tables a connector (IAccountSource)
'''fills from its accounting system and is handed back to write.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlRootAttribute("Items")> _
Partial Public Class Items
    Inherits Global.System.Data.DataSet

    Private tableItems As ItemsDataTable

    Private tableAltBarcode As AltBarcodeDataTable

    Private tableGroups As GroupsDataTable

    Private tableInvUpdates As InvUpdatesDataTable

    Private tableBarcodeUpdates As BarcodeUpdatesDataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property Items() As ItemsDataTable
        Get
            Return Me.tableItems
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property AltBarcode() As AltBarcodeDataTable
        Get
            Return Me.tableAltBarcode
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property Groups() As GroupsDataTable
        Get
            Return Me.tableGroups
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property InvUpdates() As InvUpdatesDataTable
        Get
            Return Me.tableInvUpdates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property BarcodeUpdates() As BarcodeUpdatesDataTable
        Get
            Return Me.tableBarcodeUpdates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Items = CType(MyBase.Clone,Items)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Sub InitVars()
        Me.tableItems = CType(MyBase.Tables("Items"),ItemsDataTable)
        If (Not (Me.tableItems) Is Nothing) Then
            Me.tableItems.InitVars
        End If
        Me.tableAltBarcode = CType(MyBase.Tables("AltBarcode"),AltBarcodeDataTable)
        If (Not (Me.tableAltBarcode) Is Nothing) Then
            Me.tableAltBarcode.InitVars
        End If
        Me.tableGroups = CType(MyBase.Tables("Groups"),GroupsDataTable)
        If (Not (Me.tableGroups) Is Nothing) Then
            Me.tableGroups.InitVars
        End If
        Me.tableInvUpdates = CType(MyBase.Tables("InvUpdates"),InvUpdatesDataTable)
        If (Not (Me.tableInvUpdates) Is Nothing) Then
            Me.tableInvUpdates.InitVars
        End If
        Me.tableBarcodeUpdates = CType(MyBase.Tables("BarcodeUpdates"),BarcodeUpdatesDataTable)
        If (Not (Me.tableBarcodeUpdates) Is Nothing) Then
            Me.tableBarcodeUpdates.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "Items"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Items.xsd"
        Me.EnforceConstraints = true
        Me.tableItems = New ItemsDataTable
        MyBase.Tables.Add(Me.tableItems)
        Me.tableAltBarcode = New AltBarcodeDataTable
        MyBase.Tables.Add(Me.tableAltBarcode)
        Me.tableGroups = New GroupsDataTable
        MyBase.Tables.Add(Me.tableGroups)
        Me.tableInvUpdates = New InvUpdatesDataTable
        MyBase.Tables.Add(Me.tableInvUpdates)
        Me.tableBarcodeUpdates = New BarcodeUpdatesDataTable
        MyBase.Tables.Add(Me.tableBarcodeUpdates)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class: the item list a connector reads (003's PROD.TXT: name, barcode, description).
    '''</summary>
    Partial Public Class ItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnName As Global.System.Data.DataColumn

        Private columnBarcode As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Items"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function AddItemsRow(ByVal Name As String, ByVal Barcode As String, ByVal Description As String) As ItemsRow
            Dim rowItemsRow As ItemsRow = CType(Me.NewRow,ItemsRow)
            Dim columnValuesArray() As Object = New Object() {Name, Barcode, Description}
            rowItemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowItemsRow)
            Return rowItemsRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ItemsDataTable = CType(MyBase.Clone,ItemsDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ItemsDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnName.AllowDBNull = false
            Me.columnName.DefaultValue = CType("",String)
            Me.columnBarcode.AllowDBNull = false
            Me.columnBarcode.DefaultValue = CType("",String)
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ItemsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ItemsRow)
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class: alternate barcodes of items (003's ALTBAR.TXT).
    '''</summary>
    Partial Public Class AltBarcodeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnBarcode As Global.System.Data.DataColumn

        Private columnItemName As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "AltBarcode"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function AddAltBarcodeRow(ByVal Barcode As String, ByVal ItemName As String) As AltBarcodeRow
            Dim rowAltBarcodeRow As AltBarcodeRow = CType(Me.NewRow,AltBarcodeRow)
            Dim columnValuesArray() As Object = New Object() {Barcode, ItemName}
            rowAltBarcodeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAltBarcodeRow)
            Return rowAltBarcodeRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AltBarcodeDataTable = CType(MyBase.Clone,AltBarcodeDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AltBarcodeDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnItemName = MyBase.Columns("ItemName")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBarcode}, true))
            Me.columnBarcode.Unique = true
            Me.columnBarcode.AllowDBNull = false
            Me.columnBarcode.DefaultValue = CType("",String)
            Me.columnItemName.AllowDBNull = false
            Me.columnItemName.DefaultValue = CType("",String)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AltBarcodeRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AltBarcodeRow)
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class: the item groups a count can be of (003's TYPE.TXT).
    '''</summary>
    Partial Public Class GroupsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnName As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Groups"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function AddGroupsRow(ByVal Name As String) As GroupsRow
            Dim rowGroupsRow As GroupsRow = CType(Me.NewRow,GroupsRow)
            Dim columnValuesArray() As Object = New Object() {Name}
            rowGroupsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGroupsRow)
            Return rowGroupsRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GroupsDataTable = CType(MyBase.Clone,GroupsDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GroupsDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnName.AllowDBNull = false
            Me.columnName.DefaultValue = CType("",String)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GroupsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GroupsRow)
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class: counted quantities to write back as an inventory count.
    '''</summary>
    Partial Public Class InvUpdatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnItemName As Global.System.Data.DataColumn

        Private columnCount As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "InvUpdates"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function AddInvUpdatesRow(ByVal ItemName As String, ByVal Count As Integer) As InvUpdatesRow
            Dim rowInvUpdatesRow As InvUpdatesRow = CType(Me.NewRow,InvUpdatesRow)
            Dim columnValuesArray() As Object = New Object() {ItemName, Count}
            rowInvUpdatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInvUpdatesRow)
            Return rowInvUpdatesRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InvUpdatesDataTable = CType(MyBase.Clone,InvUpdatesDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InvUpdatesDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnCount = MyBase.Columns("Count")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnCount = New Global.System.Data.DataColumn("Count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount)
            Me.columnItemName.AllowDBNull = false
            Me.columnItemName.DefaultValue = CType("",String)
            Me.columnCount.AllowDBNull = false
            Me.columnCount.DefaultValue = CType(0,Integer)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InvUpdatesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InvUpdatesRow)
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class: barcodes to write back to items.
    '''</summary>
    Partial Public Class BarcodeUpdatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnItemName As Global.System.Data.DataColumn

        Private columnBarcode As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "BarcodeUpdates"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function AddBarcodeUpdatesRow(ByVal ItemName As String, ByVal Barcode As String) As BarcodeUpdatesRow
            Dim rowBarcodeUpdatesRow As BarcodeUpdatesRow = CType(Me.NewRow,BarcodeUpdatesRow)
            Dim columnValuesArray() As Object = New Object() {ItemName, Barcode}
            rowBarcodeUpdatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBarcodeUpdatesRow)
            Return rowBarcodeUpdatesRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BarcodeUpdatesDataTable = CType(MyBase.Clone,BarcodeUpdatesDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BarcodeUpdatesDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnBarcode = MyBase.Columns("Barcode")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnItemName.AllowDBNull = false
            Me.columnItemName.DefaultValue = CType("",String)
            Me.columnBarcode.AllowDBNull = false
            Me.columnBarcode.DefaultValue = CType("",String)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BarcodeUpdatesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BarcodeUpdatesRow)
        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ItemsRow
        Inherits Global.System.Data.DataRow

        Private tableItems As ItemsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItems = CType(Me.Table,ItemsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableItems.NameColumn),String)
            End Get
            Set
                Me(Me.tableItems.NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As String
            Get
                Return CType(Me(Me.tableItems.BarcodeColumn),String)
            End Get
            Set
                Me(Me.tableItems.BarcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableItems.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableItems.DescriptionColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AltBarcodeRow
        Inherits Global.System.Data.DataRow

        Private tableAltBarcode As AltBarcodeDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAltBarcode = CType(Me.Table,AltBarcodeDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As String
            Get
                Return CType(Me(Me.tableAltBarcode.BarcodeColumn),String)
            End Get
            Set
                Me(Me.tableAltBarcode.BarcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemName() As String
            Get
                Return CType(Me(Me.tableAltBarcode.ItemNameColumn),String)
            End Get
            Set
                Me(Me.tableAltBarcode.ItemNameColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GroupsRow
        Inherits Global.System.Data.DataRow

        Private tableGroups As GroupsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGroups = CType(Me.Table,GroupsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableGroups.NameColumn),String)
            End Get
            Set
                Me(Me.tableGroups.NameColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class InvUpdatesRow
        Inherits Global.System.Data.DataRow

        Private tableInvUpdates As InvUpdatesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInvUpdates = CType(Me.Table,InvUpdatesDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemName() As String
            Get
                Return CType(Me(Me.tableInvUpdates.ItemNameColumn),String)
            End Get
            Set
                Me(Me.tableInvUpdates.ItemNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Count() As Integer
            Get
                Return CType(Me(Me.tableInvUpdates.CountColumn),Integer)
            End Get
            Set
                Me(Me.tableInvUpdates.CountColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BarcodeUpdatesRow
        Inherits Global.System.Data.DataRow

        Private tableBarcodeUpdates As BarcodeUpdatesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBarcodeUpdates = CType(Me.Table,BarcodeUpdatesDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemName() As String
            Get
                Return CType(Me(Me.tableBarcodeUpdates.ItemNameColumn),String)
            End Get
            Set
                Me(Me.tableBarcodeUpdates.ItemNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As String
            Get
                Return CType(Me(Me.tableBarcodeUpdates.BarcodeColumn),String)
            End Get
            Set
                Me(Me.tableBarcodeUpdates.BarcodeColumn) = value
            End Set
        End Property
    End Class

End Class
