Option Strict Off
Option Explicit On

Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PackslipDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property RefNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1City
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1Line1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1Line2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1Line3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1Line3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1Line4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1Line4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1State
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr1ZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1Zip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2City
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2Line1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2Line2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2Line3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2Line3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2Line4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2Line4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2State
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Addr2ZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2Zip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPON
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PackslipRow
            Get
                Return CType(Me.Rows(index),PackslipRow)
            End Get
        End Property
        
        Public Event PackslipRowChanging As PackslipRowChangeEventHandler
        
        Public Event PackslipRowChanged As PackslipRowChangeEventHandler
        
        Public Event PackslipRowDeleting As PackslipRowChangeEventHandler
        
        Public Event PackslipRowDeleted As PackslipRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPackslipRow(ByVal row As PackslipRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPackslipRow(ByVal RefN As String, ByVal Entity As String, ByVal _Class As String, ByVal Addr1City As String, ByVal Addr1Line1 As String, ByVal Addr1Line2 As String, ByVal Addr1Line3 As String, ByVal Addr1Line4 As String, ByVal Addr1State As String, ByVal Addr1Zip As String, ByVal Addr2City As String, ByVal Addr2Line1 As String, ByVal Addr2Line2 As String, ByVal Addr2Line3 As String, ByVal Addr2Line4 As String, ByVal Addr2State As String, ByVal Addr2Zip As String, ByVal DDate As Date, ByVal DueDate As Date, ByVal ShipMethod As String, ByVal Msg As String, ByVal PON As String) As PackslipRow
            Dim rowPackslipRow As PackslipRow = CType(Me.NewRow,PackslipRow)
            Dim columnValuesArray() As Object = New Object() {RefN, Entity, _Class, Addr1City, Addr1Line1, Addr1Line2, Addr1Line3, Addr1Line4, Addr1State, Addr1Zip, Addr2City, Addr2Line1, Addr2Line2, Addr2Line3, Addr2Line4, Addr2State, Addr2Zip, DDate, DueDate, ShipMethod, Msg, PON}
            rowPackslipRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPackslipRow)
            Return rowPackslipRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PackslipDataTable = CType(MyBase.Clone,PackslipDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PackslipDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRefN = MyBase.Columns("RefN")
            Me.columnEntity = MyBase.Columns("Entity")
            Me.columnClass = MyBase.Columns("Class")
            Me.columnAddr1City = MyBase.Columns("Addr1City")
            Me.columnAddr1Line1 = MyBase.Columns("Addr1Line1")
            Me.columnAddr1Line2 = MyBase.Columns("Addr1Line2")
            Me.columnAddr1Line3 = MyBase.Columns("Addr1Line3")
            Me.columnAddr1Line4 = MyBase.Columns("Addr1Line4")
            Me.columnAddr1State = MyBase.Columns("Addr1State")
            Me.columnAddr1Zip = MyBase.Columns("Addr1Zip")
            Me.columnAddr2City = MyBase.Columns("Addr2City")
            Me.columnAddr2Line1 = MyBase.Columns("Addr2Line1")
            Me.columnAddr2Line2 = MyBase.Columns("Addr2Line2")
            Me.columnAddr2Line3 = MyBase.Columns("Addr2Line3")
            Me.columnAddr2Line4 = MyBase.Columns("Addr2Line4")
            Me.columnAddr2State = MyBase.Columns("Addr2State")
            Me.columnAddr2Zip = MyBase.Columns("Addr2Zip")
            Me.columnDDate = MyBase.Columns("DDate")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnShipMethod = MyBase.Columns("ShipMethod")
            Me.columnMsg = MyBase.Columns("Msg")
            Me.columnPON = MyBase.Columns("PON")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRefN = New Global.System.Data.DataColumn("RefN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefN)
            Me.columnEntity = New Global.System.Data.DataColumn("Entity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntity)
            Me.columnClass = New Global.System.Data.DataColumn("Class", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ClassColumn")
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnClass")
            Me.columnClass.ExtendedProperties.Add("Generator_UserColumnName", "Class")
            MyBase.Columns.Add(Me.columnClass)
            Me.columnAddr1City = New Global.System.Data.DataColumn("Addr1City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1City)
            Me.columnAddr1Line1 = New Global.System.Data.DataColumn("Addr1Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1Line1)
            Me.columnAddr1Line2 = New Global.System.Data.DataColumn("Addr1Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1Line2)
            Me.columnAddr1Line3 = New Global.System.Data.DataColumn("Addr1Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1Line3)
            Me.columnAddr1Line4 = New Global.System.Data.DataColumn("Addr1Line4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1Line4)
            Me.columnAddr1State = New Global.System.Data.DataColumn("Addr1State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1State)
            Me.columnAddr1Zip = New Global.System.Data.DataColumn("Addr1Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1Zip)
            Me.columnAddr2City = New Global.System.Data.DataColumn("Addr2City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2City)
            Me.columnAddr2Line1 = New Global.System.Data.DataColumn("Addr2Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2Line1)
            Me.columnAddr2Line2 = New Global.System.Data.DataColumn("Addr2Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2Line2)
            Me.columnAddr2Line3 = New Global.System.Data.DataColumn("Addr2Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2Line3)
            Me.columnAddr2Line4 = New Global.System.Data.DataColumn("Addr2Line4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2Line4)
            Me.columnAddr2State = New Global.System.Data.DataColumn("Addr2State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2State)
            Me.columnAddr2Zip = New Global.System.Data.DataColumn("Addr2Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2Zip)
            Me.columnDDate = New Global.System.Data.DataColumn("DDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDDate)
            Me.columnDueDate = New Global.System.Data.DataColumn("DueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDueDate)
            Me.columnShipMethod = New Global.System.Data.DataColumn("ShipMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipMethod)
            Me.columnMsg = New Global.System.Data.DataColumn("Msg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsg)
            Me.columnPON = New Global.System.Data.DataColumn("PON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPON)
            Me.columnPON.MaxLength = 25
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPackslipRow() As PackslipRow
            Return CType(Me.NewRow,PackslipRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PackslipRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PackslipRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PackslipRowChangedEvent) Is Nothing) Then
                RaiseEvent PackslipRowChanged(Me, New PackslipRowChangeEvent(CType(e.Row,PackslipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PackslipRowChangingEvent) Is Nothing) Then
                RaiseEvent PackslipRowChanging(Me, New PackslipRowChangeEvent(CType(e.Row,PackslipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PackslipRowDeletedEvent) Is Nothing) Then
                RaiseEvent PackslipRowDeleted(Me, New PackslipRowChangeEvent(CType(e.Row,PackslipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PackslipRowDeletingEvent) Is Nothing) Then
                RaiseEvent PackslipRowDeleting(Me, New PackslipRowChangeEvent(CType(e.Row,PackslipRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePackslipRow(ByVal row As PackslipRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As QBData = New QBData
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PackslipDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PackSlipLinesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private column_Item As Global.System.Data.DataColumn
        
        Private columnLineQty As Global.System.Data.DataColumn
        
        Private columnPrevQty As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnScanQty As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PackSlipLines"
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
        Public ReadOnly Property _ItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Item
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LineQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrevQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrevQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScanQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScanQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PackSlipLinesRow
            Get
                Return CType(Me.Rows(index),PackSlipLinesRow)
            End Get
        End Property
        
        Public Event PackSlipLinesRowChanging As PackSlipLinesRowChangeEventHandler
        
        Public Event PackSlipLinesRowChanged As PackSlipLinesRowChangeEventHandler
        
        Public Event PackSlipLinesRowDeleting As PackSlipLinesRowChangeEventHandler
        
        Public Event PackSlipLinesRowDeleted As PackSlipLinesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPackSlipLinesRow(ByVal row As PackSlipLinesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPackSlipLinesRow(ByVal _Item As String, ByVal LineQty As Double, ByVal PrevQty As Double, ByVal Description As String, ByVal ScanQty As Double, ByVal Units As String) As PackSlipLinesRow
            Dim rowPackSlipLinesRow As PackSlipLinesRow = CType(Me.NewRow,PackSlipLinesRow)
            Dim columnValuesArray() As Object = New Object() {_Item, LineQty, PrevQty, Description, ScanQty, Units}
            rowPackSlipLinesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPackSlipLinesRow)
            Return rowPackSlipLinesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy_ItemUnits(ByVal _Item As String, ByVal Units As String) As PackSlipLinesRow
            Return CType(Me.Rows.Find(New Object() {_Item, Units}),PackSlipLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PackSlipLinesDataTable = CType(MyBase.Clone,PackSlipLinesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PackSlipLinesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column_Item = MyBase.Columns("_Item")
            Me.columnLineQty = MyBase.Columns("LineQty")
            Me.columnPrevQty = MyBase.Columns("PrevQty")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnScanQty = MyBase.Columns("ScanQty")
            Me.columnUnits = MyBase.Columns("Units")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column_Item = New Global.System.Data.DataColumn("_Item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "_Item")
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "_ItemColumn")
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column_Item")
            Me.column_Item.ExtendedProperties.Add("Generator_UserColumnName", "_Item")
            MyBase.Columns.Add(Me.column_Item)
            Me.columnLineQty = New Global.System.Data.DataColumn("LineQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineQty)
            Me.columnPrevQty = New Global.System.Data.DataColumn("PrevQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrevQty)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnScanQty = New Global.System.Data.DataColumn("ScanQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScanQty)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column_Item, Me.columnUnits}, true))
            Me.column_Item.AllowDBNull = false
            Me.column_Item.Caption = "Item"
            Me.columnScanQty.DefaultValue = CType(0,Double)
            Me.columnUnits.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPackSlipLinesRow() As PackSlipLinesRow
            Return CType(Me.NewRow,PackSlipLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PackSlipLinesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PackSlipLinesRow)
        End Function
        
    End Class
    
End Class
