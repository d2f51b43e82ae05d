Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LineDetailDataDataTable
        Inherits Global.System.Data.DataTable
        
        Private column_Item As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnTStamp As Global.System.Data.DataColumn
        
        Private columnTxnID As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        Private columnRefN As Global.System.Data.DataColumn
        
        Private columnEntity As Global.System.Data.DataColumn
        
        Private columnClass As Global.System.Data.DataColumn
        
        Private columnTxnDeleted As Global.System.Data.DataColumn
        
        Private columnSite As Global.System.Data.DataColumn
        
        Private columnSiteName As Global.System.Data.DataColumn
        
        Private columnUQty As Global.System.Data.DataColumn
        
        Private columnBin As Global.System.Data.DataColumn
        
        Private columnBinName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column_Item = MyBase.Columns("_Item")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTStamp = MyBase.Columns("TStamp")
            Me.columnTxnID = MyBase.Columns("TxnID")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnRefN = MyBase.Columns("RefN")
            Me.columnEntity = MyBase.Columns("Entity")
            Me.columnClass = MyBase.Columns("Class")
            Me.columnTxnDeleted = MyBase.Columns("TxnDeleted")
            Me.columnSite = MyBase.Columns("Site")
            Me.columnSiteName = MyBase.Columns("SiteName")
            Me.columnUQty = MyBase.Columns("UQty")
            Me.columnBin = MyBase.Columns("Bin")
            Me.columnBinName = MyBase.Columns("BinName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column_Item = New Global.System.Data.DataColumn("_Item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "_Item")
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "_ItemColumn")
            Me.column_Item.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column_Item")
            Me.column_Item.ExtendedProperties.Add("Generator_UserColumnName", "_Item")
            MyBase.Columns.Add(Me.column_Item)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTStamp = New Global.System.Data.DataColumn("TStamp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTStamp)
            Me.columnTxnID = New Global.System.Data.DataColumn("TxnID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnID)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnRefN = New Global.System.Data.DataColumn("RefN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefN)
            Me.columnEntity = New Global.System.Data.DataColumn("Entity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntity)
            Me.columnClass = New Global.System.Data.DataColumn("Class", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ClassColumn")
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnClass")
            Me.columnClass.ExtendedProperties.Add("Generator_UserColumnName", "Class")
            MyBase.Columns.Add(Me.columnClass)
            Me.columnTxnDeleted = New Global.System.Data.DataColumn("TxnDeleted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnDeleted)
            Me.columnSite = New Global.System.Data.DataColumn("Site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSite)
            Me.columnSiteName = New Global.System.Data.DataColumn("SiteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteName)
            Me.columnUQty = New Global.System.Data.DataColumn("UQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUQty)
            Me.columnBin = New Global.System.Data.DataColumn("Bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBin)
            Me.columnBinName = New Global.System.Data.DataColumn("BinName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column_Item, Me.columnTxnID, Me.columnValue, Me.columnSite, Me.columnBin}, true))
            Me.column_Item.AllowDBNull = false
            Me.column_Item.Caption = "Item"
            Me.columnTxnID.AllowDBNull = false
            Me.columnValue.AllowDBNull = false
            Me.columnTxnDeleted.DefaultValue = false
            Me.columnSite.AllowDBNull = false
            Me.columnSite.DefaultValue = ""
            Me.columnSiteName.DefaultValue = ""
            Me.columnUQty.AllowDBNull = false
            Me.columnUQty.DefaultValue = 0R
            Me.columnBin.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLineDetailDataRow() As LineDetailDataRow
            Return CType(Me.NewRow,LineDetailDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LineDetailDataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LineDetailDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LineDetailDataRowChangedEvent) Is Nothing) Then
                RaiseEvent LineDetailDataRowChanged(Me, New LineDetailDataRowChangeEvent(CType(e.Row,LineDetailDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LineDetailDataRowChangingEvent) Is Nothing) Then
                RaiseEvent LineDetailDataRowChanging(Me, New LineDetailDataRowChangeEvent(CType(e.Row,LineDetailDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LineDetailDataRowDeletedEvent) Is Nothing) Then
                RaiseEvent LineDetailDataRowDeleted(Me, New LineDetailDataRowChangeEvent(CType(e.Row,LineDetailDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LineDetailDataRowDeletingEvent) Is Nothing) Then
                RaiseEvent LineDetailDataRowDeleting(Me, New LineDetailDataRowChangeEvent(CType(e.Row,LineDetailDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLineDetailDataRow(ByVal row As LineDetailDataRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As QBData = New QBData()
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
            attribute2.FixedValue = "LineDetailDataDataTable"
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
        
        Private Sub LineDetailDataDataTable_ColumnChanged(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanged
            Try 
                If e.Column Is Me.columnQty Then
                    CType(Me.DataSet,QBData).OnLIQtyChanged(EventArgs.Empty)
                End If
            Catch ex As Exception
            End Try
        End Sub
        
        Public ReadOnly Property HasQty(ByVal txnid As String, ByVal _item As String) As Boolean
            Get
                Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder("TxnID = '")
                filter.Append(txnid.Replace("'", "''"))
                filter.Append("' AND _Item = '")
                filter.Append(_item.Replace("'", "''"))
                filter.Append("' AND Qty > 1")
                Return (Me.Select(filter.ToString).Length > 0)
            End Get
        End Property
        
        ReadOnly Property SumQty(ByVal txnid As String, ByVal _item As String) As Double
            Get
                Dim sum As Double = 0
                Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder("TxnID = '")
                filter.Append(txnid.Replace("'", "''"))
                filter.Append("' AND _Item = '")
                filter.Append(_item.Replace("'", "''"))
                filter.Append("'")
                Dim foundRows As DataRow()
                foundRows = Me.Select(filter.ToString)
                Dim r As LineDetailDataRow
                For Each dr As DataRow In foundRows
                    r = CType(dr, LineDetailDataRow)
                    If Not r.IsQtyNull Then
                        sum += CType(dr, LineDetailDataRow).Qty
                    End If
                Next
                Return sum
            End Get
        End Property
        
        ReadOnly Property SumQty(ByVal txnid As String, ByVal _item As String, ByVal bin As String) As Double
            Get
                Dim sum As Double = 0
                Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder("TxnID = '")
                filter.Append(txnid.Replace("'", "''"))
                filter.Append("' AND _Item = '")
                filter.Append(_item.Replace("'", "''"))
                filter.Append("' AND Bin = '")
                filter.Append(If(bin, "").Replace("'", "''"))
                filter.Append("'")
                Dim foundRows As DataRow()
                foundRows = Me.Select(filter.ToString)
                Dim r As LineDetailDataRow
                For Each dr As DataRow In foundRows
                    r = CType(dr, LineDetailDataRow)
                    If Not r.IsQtyNull Then
                        sum += r.Qty
                    End If
                Next
                Return sum
            End Get
        End Property
        
        ReadOnly Property SumChangedQty(ByVal txnid As String, ByVal _item As String) As Double
            Get
                Dim sum As Double = 0
                Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder("TxnID = '")
                filter.Append(txnid.Replace("'", "''"))
                filter.Append("' AND _Item = '")
                filter.Append(_item.Replace("'", "''"))
                filter.Append("'")
                Dim foundRows As DataRow()
                foundRows = Me.Select(filter.ToString)
                Dim r As LineDetailDataRow
                For Each dr As DataRow In foundRows
                    r = CType(dr, LineDetailDataRow)
                    If Not r.IsQtyNull Then
                        If r.HasVersion(DataRowVersion.Original) Then
                            sum += CType(dr, LineDetailDataRow).Qty - dr.Item(Me.columnQty, DataRowVersion.Original)
                        Else
                            sum += CType(dr, LineDetailDataRow).Qty
                        End If
                    End If
                Next
                Return sum
            End Get
        End Property
        
        ReadOnly Property SumChangedQty(ByVal txnid As String, ByVal _item As String, ByVal bin As String) As Double
            Get
                Dim sum As Double = 0
                Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder("TxnID = '")
                filter.Append(txnid.Replace("'", "''"))
                filter.Append("' AND _Item = '")
                filter.Append(_item.Replace("'", "''"))
                filter.Append("' AND Bin = '")
                filter.Append(If(bin, "").Replace("'", "''"))
                filter.Append("'")
                Dim foundRows As DataRow()
                foundRows = Me.Select(filter.ToString)
                Dim r As LineDetailDataRow
                For Each dr As DataRow In foundRows
                    r = CType(dr, LineDetailDataRow)
                    If Not r.IsQtyNull Then
                        If r.HasVersion(DataRowVersion.Original) Then
                            sum += CType(dr, LineDetailDataRow).Qty - dr.Item(Me.columnQty, DataRowVersion.Original)
                        Else
                            sum += CType(dr, LineDetailDataRow).Qty
                        End If
                    End If
                Next
                Return sum
            End Get
        End Property
        
        Private Sub LineDetailDataDataTable_LineDetailDataRowChanged(ByVal sender As Object, ByVal e As LineDetailDataRowChangeEvent) Handles Me.LineDetailDataRowChanged
            Try 
                If e.Action = DataRowAction.Add Then
                    CType(Me.DataSet, QBData).OnLIQtyChanged(EventArgs.Empty)
                End If
            Catch ex As Exception
            End Try
        End Sub
        
        Private Sub LineDetailDataDataTable_LineDetailDataRowDeleted(ByVal sender As Object, ByVal e As LineDetailDataRowChangeEvent) Handles Me.LineDetailDataRowDeleted
            Try 
                If e.Action = DataRowAction.Delete Then
                    CType(Me.DataSet, QBData).OnLIQtyChanged(EventArgs.Empty)
                End If
            Catch ex As Exception
            End Try
        End Sub
        
        Public Sub RemoveLineDetail(ByVal Item As String, ByVal txn As String, ByVal value As String, ByVal site As String, ByVal bin As String, ByVal qty As Double)
            Dim li As LineDetailDataRow = Me.FindBy_ItemTxnIDValueSiteBin(Item, txn, value, site, bin)
            If Not li Is Nothing Then
                li.Qty -= qty
                If li.Qty <= 0 Then
                    li.Delete()
                End If
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Selector2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTxnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Selector2"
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
        Public ReadOnly Property TxnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Selector2Row
            Get
                Return CType(Me.Rows(index),Selector2Row)
            End Get
        End Property
        
        Public Event Selector2RowChanging As Selector2RowChangeEventHandler
        
        Public Event Selector2RowChanged As Selector2RowChangeEventHandler
        
        Public Event Selector2RowDeleting As Selector2RowChangeEventHandler
        
        Public Event Selector2RowDeleted As Selector2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSelector2Row(ByVal row As Selector2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSelector2Row(ByVal TxnID As String) As Selector2Row
            Dim rowSelector2Row As Selector2Row = CType(Me.NewRow,Selector2Row)
            Dim columnValuesArray() As Object = New Object() {TxnID}
            rowSelector2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowSelector2Row)
            Return rowSelector2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Selector2DataTable = CType(MyBase.Clone,Selector2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Selector2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTxnID = MyBase.Columns("TxnID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTxnID = New Global.System.Data.DataColumn("TxnID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnID)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSelector2Row() As Selector2Row
            Return CType(Me.NewRow,Selector2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Selector2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Selector2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Selector2RowChangedEvent) Is Nothing) Then
                RaiseEvent Selector2RowChanged(Me, New Selector2RowChangeEvent(CType(e.Row,Selector2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Selector2RowChangingEvent) Is Nothing) Then
                RaiseEvent Selector2RowChanging(Me, New Selector2RowChangeEvent(CType(e.Row,Selector2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Selector2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Selector2RowDeleted(Me, New Selector2RowChangeEvent(CType(e.Row,Selector2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Selector2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Selector2RowDeleting(Me, New Selector2RowChangeEvent(CType(e.Row,Selector2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSelector2Row(ByVal row As Selector2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As QBData = New QBData()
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
            attribute2.FixedValue = "Selector2DataTable"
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
    Partial Public Class PackslipDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRefN As Global.System.Data.DataColumn
        
        Private columnEntity As Global.System.Data.DataColumn
        
        Private columnClass As Global.System.Data.DataColumn
        
        Private columnAddr1City As Global.System.Data.DataColumn
        
        Private columnAddr1Line1 As Global.System.Data.DataColumn
        
        Private columnAddr1Line2 As Global.System.Data.DataColumn
        
        Private columnAddr1Line3 As Global.System.Data.DataColumn
        
        Private columnAddr1Line4 As Global.System.Data.DataColumn
        
        Private columnAddr1State As Global.System.Data.DataColumn
        
        Private columnAddr1Zip As Global.System.Data.DataColumn
        
        Private columnAddr2City As Global.System.Data.DataColumn
        
        Private columnAddr2Line1 As Global.System.Data.DataColumn
        
        Private columnAddr2Line2 As Global.System.Data.DataColumn
        
        Private columnAddr2Line3 As Global.System.Data.DataColumn
        
        Private columnAddr2Line4 As Global.System.Data.DataColumn
        
        Private columnAddr2State As Global.System.Data.DataColumn
        
        Private columnAddr2Zip As Global.System.Data.DataColumn
        
        Private columnDDate As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnShipMethod As Global.System.Data.DataColumn
        
        Private columnMsg As Global.System.Data.DataColumn
        
        Private columnPON As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Packslip"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
