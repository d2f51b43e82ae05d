Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet

    Partial Public Class UpdateTabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Public Event UpdateTabRowChanging As UpdateTabRowChangeEventHandler

        Public Event UpdateTabRowChanged As UpdateTabRowChangeEventHandler

        Public Event UpdateTabRowDeleting As UpdateTabRowChangeEventHandler

        Public Event UpdateTabRowDeleted As UpdateTabRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AutoUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoUpdate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GreyOnReportsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreyOnReports
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PrintNonScanableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintNonScanable
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AutoPackSlipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoPackSlip
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BackupPackSlipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackupPackSlip
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShipDateSrcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipDateSrc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LIOnToDoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLIOnToDo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PickListLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPickListLocation
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ToDoOnTaxErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToDoOnTaxError
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SerialPrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialPrefix
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LotPrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLotPrefix
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NonePrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNonePrefix
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TxnAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnAccount
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MemoSourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemoSource
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MemoTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemoText
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UpdateTabRow
            Get
                Return CType(Me.Rows(index), UpdateTabRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddUpdateTabRow(ByVal row As UpdateTabRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddUpdateTabRow(ByVal UpdateOn As Boolean, ByVal UpdateType As Short, ByVal AutoUpdate As Boolean, ByVal GreyOnReports As Boolean, ByVal PrintNonScanable As Boolean, ByVal AutoPackSlip As Boolean, ByVal BackupPackSlip As Boolean, ByVal ShipDateSrc As Short, ByVal LIOnToDo As Boolean, ByVal PickListLocation As Boolean, ByVal ToDoOnTaxError As Boolean, ByVal SerialPrefix As String, ByVal LotPrefix As String, ByVal NonePrefix As String, ByVal TxnAccount As String, ByVal MemoSource As Short, ByVal MemoText As String) As UpdateTabRow

            Dim rowUpdateTabRow As UpdateTabRow = CType(Me.NewRow, UpdateTabRow)
            Dim columnValuesArray() As Object = New Object() {UpdateOn, UpdateType, AutoUpdate, GreyOnReports, PrintNonScanable, AutoPackSlip, BackupPackSlip, ShipDateSrc, LIOnToDo, PickListLocation, ToDoOnTaxError, SerialPrefix, LotPrefix, NonePrefix, TxnAccount, MemoSource, MemoText}
            rowUpdateTabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUpdateTabRow)
            Return rowUpdateTabRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UpdateTabDataTable = CType(MyBase.Clone, UpdateTabDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UpdateTabDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnUpdateOn = MyBase.Columns("UpdateOn")
            Me.columnUpdateType = MyBase.Columns("UpdateType")
            Me.columnAutoUpdate = MyBase.Columns("AutoUpdate")
            Me.columnGreyOnReports = MyBase.Columns("GreyOnReports")
            Me.columnPrintNonScanable = MyBase.Columns("PrintNonScanable")
            Me.columnAutoPackSlip = MyBase.Columns("AutoPackSlip")
            Me.columnBackupPackSlip = MyBase.Columns("BackupPackSlip")
            Me.columnShipDateSrc = MyBase.Columns("ShipDateSrc")
            Me.columnLIOnToDo = MyBase.Columns("LIOnToDo")
            Me.columnPickListLocation = MyBase.Columns("PickListLocation")
            Me.columnToDoOnTaxError = MyBase.Columns("ToDoOnTaxError")
            Me.columnSerialPrefix = MyBase.Columns("SerialPrefix")
            Me.columnLotPrefix = MyBase.Columns("LotPrefix")
            Me.columnNonePrefix = MyBase.Columns("NonePrefix")
            Me.columnTxnAccount = MyBase.Columns("TxnAccount")
            Me.columnMemoSource = MyBase.Columns("MemoSource")
            Me.columnMemoText = MyBase.Columns("MemoText")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnUpdateOn = New Global.System.Data.DataColumn("UpdateOn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateOn)
            Me.columnUpdateType = New Global.System.Data.DataColumn("UpdateType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateType)
            Me.columnAutoUpdate = New Global.System.Data.DataColumn("AutoUpdate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoUpdate)
            Me.columnGreyOnReports = New Global.System.Data.DataColumn("GreyOnReports", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreyOnReports)
            Me.columnPrintNonScanable = New Global.System.Data.DataColumn("PrintNonScanable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintNonScanable)
            Me.columnAutoPackSlip = New Global.System.Data.DataColumn("AutoPackSlip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoPackSlip)
            Me.columnBackupPackSlip = New Global.System.Data.DataColumn("BackupPackSlip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackupPackSlip)
            Me.columnShipDateSrc = New Global.System.Data.DataColumn("ShipDateSrc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipDateSrc)
            Me.columnLIOnToDo = New Global.System.Data.DataColumn("LIOnToDo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLIOnToDo)
            Me.columnPickListLocation = New Global.System.Data.DataColumn("PickListLocation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPickListLocation)
            Me.columnToDoOnTaxError = New Global.System.Data.DataColumn("ToDoOnTaxError", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToDoOnTaxError)
            Me.columnSerialPrefix = New Global.System.Data.DataColumn("SerialPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialPrefix)
            Me.columnLotPrefix = New Global.System.Data.DataColumn("LotPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLotPrefix)
            Me.columnNonePrefix = New Global.System.Data.DataColumn("NonePrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonePrefix)
            Me.columnTxnAccount = New Global.System.Data.DataColumn("TxnAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnAccount)
            Me.columnMemoSource = New Global.System.Data.DataColumn("MemoSource", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemoSource)
            Me.columnMemoText = New Global.System.Data.DataColumn("MemoText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemoText)
            Me.columnToDoOnTaxError.AllowDBNull = False
            Me.columnToDoOnTaxError.DefaultValue = CType(True, Boolean)
            Me.columnSerialPrefix.MaxLength = 25
            Me.columnLotPrefix.MaxLength = 25
            Me.columnNonePrefix.MaxLength = 25
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewUpdateTabRow() As UpdateTabRow
            Return CType(Me.NewRow, UpdateTabRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UpdateTabRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UpdateTabRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UpdateTabRowChangedEvent) Is Nothing) Then
                RaiseEvent UpdateTabRowChanged(Me, New UpdateTabRowChangeEvent(CType(e.Row, UpdateTabRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UpdateTabRowChangingEvent) Is Nothing) Then
                RaiseEvent UpdateTabRowChanging(Me, New UpdateTabRowChangeEvent(CType(e.Row, UpdateTabRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UpdateTabRowDeletedEvent) Is Nothing) Then
                RaiseEvent UpdateTabRowDeleted(Me, New UpdateTabRowChangeEvent(CType(e.Row, UpdateTabRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UpdateTabRowDeletingEvent) Is Nothing) Then
                RaiseEvent UpdateTabRowDeleting(Me, New UpdateTabRowChangeEvent(CType(e.Row, UpdateTabRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveUpdateTabRow(ByVal row As UpdateTabRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PropertiesData = New PropertiesData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UpdateTabDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class TxnLineItemDetailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnName As Global.System.Data.DataColumn

        Private columnQty As Global.System.Data.DataColumn

        Private columnTStamp As Global.System.Data.DataColumn

        Private columnTxnID As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "TxnLineItemDetail"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TStampColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTStamp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TxnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TxnLineItemDetailRow
            Get
                Return CType(Me.Rows(index), TxnLineItemDetailRow)
            End Get
        End Property

        Public Event TxnLineItemDetailRowChanging As TxnLineItemDetailRowChangeEventHandler

        Public Event TxnLineItemDetailRowChanged As TxnLineItemDetailRowChangeEventHandler

        Public Event TxnLineItemDetailRowDeleting As TxnLineItemDetailRowChangeEventHandler

        Public Event TxnLineItemDetailRowDeleted As TxnLineItemDetailRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddTxnLineItemDetailRow(ByVal row As TxnLineItemDetailRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddTxnLineItemDetailRow(ByVal Name As String, ByVal Qty As Double, ByVal TStamp As Date, ByVal TxnID As String, ByVal Value As String) As TxnLineItemDetailRow
            Dim rowTxnLineItemDetailRow As TxnLineItemDetailRow = CType(Me.NewRow, TxnLineItemDetailRow)
            Dim columnValuesArray() As Object = New Object() {Name, Qty, TStamp, TxnID, Value}
            rowTxnLineItemDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTxnLineItemDetailRow)
            Return rowTxnLineItemDetailRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByNameTxnIDValue(ByVal Name As String, ByVal TxnID As String, ByVal Value As String) As TxnLineItemDetailRow
            Return CType(Me.Rows.Find(New Object() {Name, TxnID, Value}), TxnLineItemDetailRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TxnLineItemDetailDataTable = CType(MyBase.Clone, TxnLineItemDetailDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TxnLineItemDetailDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTStamp = MyBase.Columns("TStamp")
            Me.columnTxnID = MyBase.Columns("TxnID")
            Me.columnValue = MyBase.Columns("Value")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTStamp = New Global.System.Data.DataColumn("TStamp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTStamp)
            Me.columnTxnID = New Global.System.Data.DataColumn("TxnID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnID)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnName, Me.columnTxnID, Me.columnValue}, True))
            Me.columnName.AllowDBNull = False
            Me.columnTxnID.AllowDBNull = False
            Me.columnValue.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewTxnLineItemDetailRow() As TxnLineItemDetailRow
            Return CType(Me.NewRow, TxnLineItemDetailRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TxnLineItemDetailRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TxnLineItemDetailRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TxnLineItemDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent TxnLineItemDetailRowChanged(Me, New TxnLineItemDetailRowChangeEvent(CType(e.Row, TxnLineItemDetailRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TxnLineItemDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent TxnLineItemDetailRowChanging(Me, New TxnLineItemDetailRowChangeEvent(CType(e.Row, TxnLineItemDetailRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TxnLineItemDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent TxnLineItemDetailRowDeleted(Me, New TxnLineItemDetailRowChangeEvent(CType(e.Row, TxnLineItemDetailRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TxnLineItemDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent TxnLineItemDetailRowDeleting(Me, New TxnLineItemDetailRowChangeEvent(CType(e.Row, TxnLineItemDetailRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTxnLineItemDetailRow(ByVal row As TxnLineItemDetailRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
