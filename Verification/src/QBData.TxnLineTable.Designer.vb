Option Strict Off
Option Explicit On

Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TxnLineDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTxnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnOther1 As Global.System.Data.DataColumn
        
        Private columnOther2 As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnIsClosed As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnButton As Global.System.Data.DataColumn
        
        Private columnLineQty As Global.System.Data.DataColumn
        
        Private columnPrevQty As Global.System.Data.DataColumn
        
        Private columnScanQty As Global.System.Data.DataColumn
        
        Private columnRemQty As Global.System.Data.DataColumn
        
        Private columnHasSerial As Global.System.Data.DataColumn
        
        Private columnHasLot As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnConversion As Global.System.Data.DataColumn
        
        Private columnSName As Global.System.Data.DataColumn
        
        Private columnSite As Global.System.Data.DataColumn
        
        Private columnSiteName As Global.System.Data.DataColumn
        
        Private columnBin As Global.System.Data.DataColumn
        
        Private columnBinName As Global.System.Data.DataColumn
        
        Private m_ds As QBData
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TxnLine"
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
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Other1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOther1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Other2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOther2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ButtonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnButton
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
        Public ReadOnly Property ScanQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScanQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HasSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasSerial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HasLotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasLot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConversionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConversion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SiteNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSiteName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TxnLineRow
            Get
                Return CType(Me.Rows(index),TxnLineRow)
            End Get
        End Property
        
        Public Event TxnLineRowChanging As TxnLineRowChangeEventHandler
        
        Public Event TxnLineRowChanged As TxnLineRowChangeEventHandler
        
        Public Event TxnLineRowDeleting As TxnLineRowChangeEventHandler
        
        Public Event TxnLineRowDeleted As TxnLineRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTxnLineRow(ByVal row As TxnLineRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTxnLineRow( _
                    ByVal TxnID As String,  _
                    ByVal Name As String,  _
                    ByVal Description As String,  _
                    ByVal Type As String,  _
                    ByVal Other1 As String,  _
                    ByVal Other2 As String,  _
                    ByVal Status As Byte,  _
                    ByVal IsClosed As Boolean,  _
                    ByVal Location As String,  _
                    ByVal Barcode As String,  _
                    ByVal Button As Boolean,  _
                    ByVal LineQty As Double,  _
                    ByVal PrevQty As Double,  _
                    ByVal ScanQty As Double,  _
                    ByVal RemQty As Double,  _
                    ByVal HasSerial As Boolean,  _
                    ByVal HasLot As Boolean,  _
                    ByVal Unit As String,  _
                    ByVal Conversion As Double,  _
                    ByVal SName As String,  _
                    ByVal Site As String,  _
                    ByVal SiteName As String,  _
                    ByVal Bin As String,  _
                    ByVal BinName As String) As TxnLineRow
            Dim rowTxnLineRow As TxnLineRow = CType(Me.NewRow,TxnLineRow)
            Dim columnValuesArray() As Object = New Object() {TxnID, Name, Description, Type, Other1, Other2, Status, IsClosed, Location, Barcode, Button, LineQty, PrevQty, ScanQty, RemQty, HasSerial, HasLot, Unit, Conversion, SName, Site, SiteName, Bin, BinName}
            rowTxnLineRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTxnLineRow)
            Return rowTxnLineRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TxnLineDataTable = CType(MyBase.Clone,TxnLineDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TxnLineDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTxnID = MyBase.Columns("TxnID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnType = MyBase.Columns("Type")
            Me.columnOther1 = MyBase.Columns("Other1")
            Me.columnOther2 = MyBase.Columns("Other2")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnIsClosed = MyBase.Columns("IsClosed")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnButton = MyBase.Columns("Button")
            Me.columnLineQty = MyBase.Columns("LineQty")
            Me.columnPrevQty = MyBase.Columns("PrevQty")
            Me.columnScanQty = MyBase.Columns("ScanQty")
            Me.columnRemQty = MyBase.Columns("RemQty")
            Me.columnHasSerial = MyBase.Columns("HasSerial")
            Me.columnHasLot = MyBase.Columns("HasLot")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnConversion = MyBase.Columns("Conversion")
            Me.columnSName = MyBase.Columns("SName")
            Me.columnSite = MyBase.Columns("Site")
            Me.columnSiteName = MyBase.Columns("SiteName")
            Me.columnBin = MyBase.Columns("Bin")
            Me.columnBinName = MyBase.Columns("BinName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTxnID = New Global.System.Data.DataColumn("TxnID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnOther1 = New Global.System.Data.DataColumn("Other1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOther1)
            Me.columnOther2 = New Global.System.Data.DataColumn("Other2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOther2)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnIsClosed = New Global.System.Data.DataColumn("IsClosed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsClosed)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnButton = New Global.System.Data.DataColumn("Button", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnButton)
            Me.columnLineQty = New Global.System.Data.DataColumn("LineQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineQty)
            Me.columnPrevQty = New Global.System.Data.DataColumn("PrevQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrevQty)
            Me.columnScanQty = New Global.System.Data.DataColumn("ScanQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScanQty)
            Me.columnRemQty = New Global.System.Data.DataColumn("RemQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemQty)
            Me.columnHasSerial = New Global.System.Data.DataColumn("HasSerial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasSerial)
            Me.columnHasLot = New Global.System.Data.DataColumn("HasLot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasLot)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnConversion = New Global.System.Data.DataColumn("Conversion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConversion)
            Me.columnSName = New Global.System.Data.DataColumn("SName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSName)
            Me.columnSite = New Global.System.Data.DataColumn("Site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSite)
            Me.columnSiteName = New Global.System.Data.DataColumn("SiteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteName)
            Me.columnBin = New Global.System.Data.DataColumn("Bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBin)
            Me.columnBinName = New Global.System.Data.DataColumn("BinName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinName)
            Me.columnHasSerial.DefaultValue = CType(false,Boolean)
            Me.columnHasLot.DefaultValue = CType(false,Boolean)
            Me.columnSite.AllowDBNull = false
            Me.columnSite.DefaultValue = ""
            Me.columnSiteName.DefaultValue = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTxnLineRow() As TxnLineRow
            Return CType(Me.NewRow,TxnLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TxnLineRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TxnLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TxnLineRowChanged(Me, New TxnLineRowChangeEvent(CType(e.Row,TxnLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TxnLineRowChanging(Me, New TxnLineRowChangeEvent(CType(e.Row,TxnLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TxnLineRowDeleted(Me, New TxnLineRowChangeEvent(CType(e.Row,TxnLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TxnLineRowDeleting(Me, New TxnLineRowChangeEvent(CType(e.Row,TxnLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTxnLineRow(ByVal row As TxnLineRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim qbDataSet As QBData = New QBData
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
            attribute1.FixedValue = qbDataSet.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TxnLineDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = qbDataSet.GetSchemaSerializable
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
        
        Public Sub New(ByVal ownerDataSet As QBData)
            Me.New()
            m_ds = ownerDataSet
        End Sub
        
        Private Sub TxnLineDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            Try
                If e.Column Is HasLotColumn Then
                    If CBool(e.ProposedValue) AndAlso CBool(e.Row(HasSerialColumn)) Then
                        e.Row(HasSerialColumn) = False
                    End If
                ElseIf e.Column Is HasSerialColumn Then
                    If CBool(e.ProposedValue) AndAlso CBool(e.Row(HasLotColumn)) Then
                        e.Row(HasLotColumn) = False
                    End If
                End If
            Catch ex As Global.System.Exception
            End Try
        End Sub
        
        Private Shared Function EscapeFilterValue(ByVal value As String) As String
            If value Is Nothing Then
                Return ""
            End If
            Return value.Replace("'", "''")
        End Function
        
        Public Function FindRow(ByVal txnid As String, ByVal itemName As String, ByVal siteName As String, ByVal bin As String) As TxnLineRow
            Try
                Return CType(Me.Select(String.Format("TxnID = '{0}' And Name = '{1}' And Site = '{2}' And Bin = '{3}' ", EscapeFilterValue(txnid), itemName.Replace("'", "''"), EscapeFilterValue(siteName), EscapeFilterValue(bin)))(0), TxnLineRow)
            Catch ex As Global.System.Exception
                Return Nothing
            End Try
        End Function
        
        Public Function FindRows(ByVal txnid As String, ByVal itemName As String) As TxnLineRow()
            Try
                Return CType(Me.Select("TxnID = '" & EscapeFilterValue(txnid) & "' And Name = '" & itemName.Replace("'", "''") & "'"), TxnLineRow())
            Catch ex As Global.System.Exception
                Return New TxnLineRow() {}
            End Try
        End Function
        
        Public Function FindScanableRow(ByVal txnid As String, ByVal itemName As String, ByVal siteName As String, ByVal bin As String) As TxnLineRow
            Try
                Return CType(Me.Select(String.Format("TxnID = '{0}' And Name = '{1}' And Site = '{2}' And Bin = '{3}' AND Type <> 'Non-Scannable'", EscapeFilterValue(txnid), itemName.Replace("'", "''"), EscapeFilterValue(siteName), EscapeFilterValue(bin)))(0), TxnLineRow)
            Catch ex As Global.System.Exception
                Return Nothing
            End Try
        End Function
        
        Public ReadOnly Property SerialLotHasChanges(ByVal txnid As String) As Boolean
            Get
                Dim row As TxnLineRow
                For Each dr As Global.System.Data.DataRow In Me.Select("TxnID ='" & EscapeFilterValue(txnid) & "'")
                    row = CType(dr, TxnLineRow)
                    If row.SerialLotHasChanges Then
                        Return True
                    End If
                Next
                Return False
            End Get
        End Property
        
        Public Sub UpdateItemList(ByVal txnid As String)
            Dim row As TxnLineRow
            For Each dr As Global.System.Data.DataRow In Me.Select("TxnID ='" & txnid.Replace("'", "''") & "'")
                row = CType(dr, TxnLineRow)
                row.UpdateItemList()
            Next
        End Sub
        
        Public ReadOnly Property DS() As QBData
            Get
                If Me.DataSet Is Nothing Then
                    Return m_ds
                End If
                Return CType(Me.DataSet, QBData)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QBFileInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnQBFilePath As Global.System.Data.DataColumn
        
        Private columnItemListDate As Global.System.Data.DataColumn
        
        Private columnXmlMajor As Global.System.Data.DataColumn
        
        Private columnXmlMinor As Global.System.Data.DataColumn
        
        Private columnCurrent As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnQBFileID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QBFileInfo"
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
        Public ReadOnly Property QBFilePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBFilePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemListDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemListDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XmlMajorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmlMajor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XmlMinorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmlMinor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QBFileIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBFileID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Event QBFileInfoRowChanging As QBFileInfoRowChangeEventHandler
        
        Public Event QBFileInfoRowChanged As QBFileInfoRowChangeEventHandler
        
        Public Event QBFileInfoRowDeleting As QBFileInfoRowChangeEventHandler
        
        Public Event QBFileInfoRowDeleted As QBFileInfoRowChangeEventHandler
        
    End Class
    
End Class
