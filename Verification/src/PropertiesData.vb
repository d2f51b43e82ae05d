' Defines typed tables inside the PropertiesData DataSet: a DataCF table with 27 integer, byte,
' boolean and string columns, plus FilterDataTable and UserSetDataTable members. The DataCF public
' constructor calls InitClass between BeginInit and EndInit to create the columns and cache them
' in private fields. InitVars binds those fields again by column name after deserialization or
' Clone, and the column properties return them. NewRowFromBuilder makes every row a DataCFRow, so
' the typed indexer, add methods and re-raised row events can cast base rows safely.
' GetTypedTableSchema builds the XML schema type for a table and registers the dataset schema in
' the caller's XmlSchemaSet only when no matching copy is already there.
Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FilterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of leaving it in the
        ''' Deleted state, so no pending deletion remains to be reported by GetChanges or accepted
        ''' later.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFilterRow(ByVal row As FilterRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Returns a complex type made of two wildcards and two fixed attributes, and makes sure
        ''' the PropertiesData schema is present in xs so that the namespace the type points to can
        ''' be resolved. The return value is the same object on every path; only the side effect on
        ''' xs differs between paths.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new, empty PropertiesData is created only to read its Namespace and its
            ' serializable schema, so no data from a live dataset is involved.
            Dim ds As PropertiesData = New PropertiesData()
            ' The first wildcard accepts zero up to Decimal.MaxValue elements, which
            ' System.Xml.Schema treats as unbounded, from the XML Schema namespace. Lax processing
            ' validates them only when a matching declaration is known, so an inline schema may be
            ' present or absent.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard has MinOccurs 1 and keeps the default MaxOccurs of 1, so exactly
            ' one element from the diffgram namespace is expected after any schema elements.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes carry fixed values, so a valid instance must hold exactly the
            ' dataset's namespace and the literal table type name given below.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FilterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is what gets registered in xs. The comparison below only decides
            ' whether it has to be added or is already there.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds some schema under the same target
            ' namespace. Otherwise control goes straight to the Add at the end.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 receives the dataset schema once. s2 is reused as scratch space for each
                ' candidate schema in turn.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Schemas(namespace) yields every schema in the set with that target
                    ' namespace. Each one is tested until one passes the byte check or the list
                    ' runs out.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2 and pulls its position back to 0, so bytes left
                        ' over from a longer earlier candidate cannot mix with the current one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths are skipped without reading any bytes. For
                        ' example, if s1 holds 1200 bytes and a candidate writes 1180, that
                        ' candidate is passed over at once.
                        If (s1.Length = s2.Length) Then
                            ' Write leaves each stream positioned at its end, so both are rewound
                            ' before reading. s1 is rewound again for every candidate because it
                            ' is read once per candidate.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' All the work happens in the condition. Each test reads one byte from
                            ' each stream and advances both positions, and the loop ends at the
                            ' end of s1 or right after an unequal pair is read.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, and the method returns
                            ' without adding a second copy. For example, with three-byte streams
                            ' that differ in the second byte, the loop stops at position 2, which
                            ' is less than 3, and the next candidate is tried.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block also runs on the early Return inside the loop, so both
                    ' memory streams are closed on every exit path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This point is reached when no schema shares the target namespace or no candidate
            ' passed the comparison. The dataset schema is then added, and the same type object is
            ' returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataCFDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each private field caches one DataColumn of this table. InitClass fills the fields when
        ''' the public constructor runs, InitVars binds them again by name, and the matching Column
        ''' properties return them without checking.
        ''' </summary>
        Private columnSavePer As Global.System.Data.DataColumn
        
        Private columnSaveFreq As Global.System.Data.DataColumn
        
        Private columnTxnFetchPer As Global.System.Data.DataColumn
        
        Private columnUseLastFetch As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnMultiScan As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' QtyBarcode is the only column that InitClass marks as non-nullable, so code that builds
        ''' rows by hand must always set it.
        ''' </summary>
        Private columnQtyBarcode As Global.System.Data.DataColumn
        
        Private columnQtyBegin As Global.System.Data.DataColumn
        
        Private columnQtyEnd As Global.System.Data.DataColumn
        
        Private columnOther2 As Global.System.Data.DataColumn
        
        Private columnSaveRep As Global.System.Data.DataColumn
        
        Private columnUseBCFont As Global.System.Data.DataColumn
        
        Private columnBCFontStart As Global.System.Data.DataColumn
        
        Private columnBCFontStop As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The FTP fields point at columns that InitClass gives default values: False, three empty
        ''' strings, 21 and True, in field order from FTPEnabled to FTPPassive.
        ''' </summary>
        Private columnFTPEnabled As Global.System.Data.DataColumn
        
        Private columnFTPPath As Global.System.Data.DataColumn
        
        Private columnFTPUser As Global.System.Data.DataColumn
        
        Private columnFTPPass As Global.System.Data.DataColumn
        
        Private columnFTPPort As Global.System.Data.DataColumn
        
        Private columnFTPPassive As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The S3 fields point at columns whose defaults are False, 0, empty strings, False and
        ''' "hour", applied only when a row is created through NewRow.
        ''' </summary>
        Private columnS3Enabled As Global.System.Data.DataColumn
        
        Private columnS3UserCopy As Global.System.Data.DataColumn
        
        Private columnS3Pass As Global.System.Data.DataColumn
        
        Private columnS3Cred As Global.System.Data.DataColumn
        
        Private columnS3Refresh As Global.System.Data.DataColumn
        
        Private columnS3Interval As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The name "DataCF" is set before InitClass runs. BeginInit and EndInit bracket the column
        ''' setup so the table treats it as initialization and defers that work until EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataCF"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but creates no columns and calls
        ''' neither InitClass nor InitVars, so the column fields stay Nothing until InitVars runs on
        ''' a table that has the columns. The source table must belong to a DataSet, because
        ''' table.DataSet is dereferenced without a check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Each setting is copied only where the source table overrides its DataSet's value. A
            ' value the source merely inherits is left for the new table to inherit the same way.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, so two CultureInfo objects for the
            ' same culture count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data. InitVars then
        ''' binds the cached fields to those restored columns, and without it every Column property
        ''' would return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Like every Column property below, this returns the cached field directly. It yields
        ''' Nothing whenever the fields were never bound, for example on a table made only with the
        ''' Friend constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SavePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSavePer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaveFreqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaveFreq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TxnFetchPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnFetchPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseLastFetchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseLastFetch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MultiScanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiScan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyBarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyBeginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyBegin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyEnd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Other2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOther2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaveRepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaveRep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseBCFontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseBCFont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCFontStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCFontStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCFontStopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCFontStop
            End Get
        End Property
        
        ''' <summary>
        ''' FTPEnabledColumn and the FTP properties after it expose columns that have defaults. They
        ''' return the DataColumn object, not a value stored in a row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPPass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPPort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPPassiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPPassive
            End Get
        End Property
        
        ''' <summary>
        ''' S3EnabledColumn and the S3 properties after it follow the same pattern. Their defaults
        ''' are visible through DataColumn.DefaultValue on the returned column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3EnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3Enabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3UserCopyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3UserCopy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3PassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3Pass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3CredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3Cred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3RefreshColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3Refresh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3IntervalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3Interval
            End Get
        End Property
        
        ''' <summary>
        ''' Count includes rows still in the Deleted state, because Rows keeps them until
        ''' AcceptChanges. Browsable(false) hides the property from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' As the default property, this lets callers write table(0) and get a typed row. The cast
        ''' succeeds because NewRowFromBuilder creates only DataCFRow objects, and an out-of-range
        ''' index throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataCFRow
            Get
                Return CType(Me.Rows(index),DataCFRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events are raised from the On-overrides below, after the base DataTable
        ''' events. Their handlers receive the row already cast to DataCFRow.
        ''' </summary>
        Public Event DataCFRowChanging As DataCFRowChangeEventHandler
        
        Public Event DataCFRowChanged As DataCFRowChangeEventHandler
        
        Public Event DataCFRowDeleting As DataCFRowChangeEventHandler
        
        Public Event DataCFRowDeleted As DataCFRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that already exists, normally one from NewDataCFRow. The row's QtyBarcode
        ''' must be set first, and Rows.Add rejects a row that belongs to another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataCFRow(ByVal row As DataCFRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row, fills all 27 columns at once and adds it to the table. Because every
        ''' position is assigned, the column defaults never show through: a caller passing FTPPort 0
        ''' stores 0, not 21.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataCFRow(ByVal SavePer As Integer, ByVal SaveFreq As Byte, ByVal TxnFetchPer As Byte, ByVal UseLastFetch As Boolean, ByVal Barcode As String, ByVal Location As String, ByVal MultiScan As Boolean, ByVal QtyBarcode As Boolean, ByVal QtyBegin As String, ByVal QtyEnd As String, ByVal Other2 As String, ByVal SaveRep As Byte, ByVal UseBCFont As Boolean, ByVal BCFontStart As String, ByVal BCFontStop As String, ByVal FTPEnabled As Boolean, ByVal FTPPath As String, ByVal FTPUser As String, ByVal FTPPass As String, ByVal FTPPort As Integer, ByVal FTPPassive As Boolean, ByVal S3Enabled As Boolean, ByVal S3UserCopy As Integer, ByVal S3Pass As String, ByVal S3Cred As String, ByVal S3Refresh As Boolean, ByVal S3Interval As String) As DataCFRow
            Dim rowDataCFRow As DataCFRow = CType(Me.NewRow,DataCFRow)
            ' ItemArray assigns values by position, so this order must match the column order in
            ' InitClass exactly. If only one side is reordered, values land in the wrong columns
            ' or fail conversion, for example a string placed in a Byte column.
            Dim columnValuesArray() As Object = New Object() {SavePer, SaveFreq, TxnFetchPer, UseLastFetch, Barcode, Location, MultiScan, QtyBarcode, QtyBegin, QtyEnd, Other2, SaveRep, UseBCFont, BCFontStart, BCFontStop, FTPEnabled, FTPPath, FTPUser, FTPPass, FTPPort, FTPPassive, S3Enabled, S3UserCopy, S3Pass, S3Cred, S3Refresh, S3Interval}
            rowDataCFRow.ItemArray = columnValuesArray
            ' Adding the row raises OnRowChanging and OnRowChanged with action Add, so the typed
            ' DataCFRowChanging and DataCFRowChanged events fire here.
            Me.Rows.Add(rowDataCFRow)
            Return rowDataCFRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows directly, so For Each over the table yields DataCFRow objects typed as
        ''' Object, including rows in the Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema without rows and builds the new instance through
        ''' CreateInstance, which makes the cast succeed. InitVars then points the clone's fields at
        ''' its own columns instead of leaving them unbound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataCFDataTable = CType(MyBase.Clone,DataCFDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Base cloning calls this to build the empty target table, so clones come out as
        ''' DataCFDataTable rather than a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataCFDataTable()
        End Function
        
        ''' <summary>
        ''' Looks up each column by its name string. If a column is missing, the lookup returns
        ''' Nothing and the field stays Nothing without any error, so the names here must match
        ''' those created in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSavePer = MyBase.Columns("SavePer")
            Me.columnSaveFreq = MyBase.Columns("SaveFreq")
            Me.columnTxnFetchPer = MyBase.Columns("TxnFetchPer")
            Me.columnUseLastFetch = MyBase.Columns("UseLastFetch")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnMultiScan = MyBase.Columns("MultiScan")
            Me.columnQtyBarcode = MyBase.Columns("QtyBarcode")
            Me.columnQtyBegin = MyBase.Columns("QtyBegin")
            Me.columnQtyEnd = MyBase.Columns("QtyEnd")
            Me.columnOther2 = MyBase.Columns("Other2")
            Me.columnSaveRep = MyBase.Columns("SaveRep")
            Me.columnUseBCFont = MyBase.Columns("UseBCFont")
            Me.columnBCFontStart = MyBase.Columns("BCFontStart")
            Me.columnBCFontStop = MyBase.Columns("BCFontStop")
            Me.columnFTPEnabled = MyBase.Columns("FTPEnabled")
            Me.columnFTPPath = MyBase.Columns("FTPPath")
            Me.columnFTPUser = MyBase.Columns("FTPUser")
            Me.columnFTPPass = MyBase.Columns("FTPPass")
            Me.columnFTPPort = MyBase.Columns("FTPPort")
            Me.columnFTPPassive = MyBase.Columns("FTPPassive")
            Me.columnS3Enabled = MyBase.Columns("S3Enabled")
            Me.columnS3UserCopy = MyBase.Columns("S3UserCopy")
            Me.columnS3Pass = MyBase.Columns("S3Pass")
            Me.columnS3Cred = MyBase.Columns("S3Cred")
            Me.columnS3Refresh = MyBase.Columns("S3Refresh")
            Me.columnS3Interval = MyBase.Columns("S3Interval")
        End Sub
        
        ''' <summary>
        ''' Creates the 27 columns in a fixed order, each mapped as an XML element, then sets one
        ''' nullability rule and the default values. That order defines the ItemArray positions used
        ''' by AddDataCFRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' SavePer has no default value, so a row from NewDataCFRow holds DBNull here until it
            ' is assigned.
            Me.columnSavePer = New Global.System.Data.DataColumn("SavePer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSavePer)
            ' SaveFreq, TxnFetchPer and SaveRep are Byte columns, so they accept only 0 to 255.
            ' Assigning 300 fails when the value is converted.
            Me.columnSaveFreq = New Global.System.Data.DataColumn("SaveFreq", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaveFreq)
            Me.columnTxnFetchPer = New Global.System.Data.DataColumn("TxnFetchPer", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnFetchPer)
            Me.columnUseLastFetch = New Global.System.Data.DataColumn("UseLastFetch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseLastFetch)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnMultiScan = New Global.System.Data.DataColumn("MultiScan", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiScan)
            Me.columnQtyBarcode = New Global.System.Data.DataColumn("QtyBarcode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyBarcode)
            Me.columnQtyBegin = New Global.System.Data.DataColumn("QtyBegin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyBegin)
            Me.columnQtyEnd = New Global.System.Data.DataColumn("QtyEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyEnd)
            Me.columnOther2 = New Global.System.Data.DataColumn("Other2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOther2)
            Me.columnSaveRep = New Global.System.Data.DataColumn("SaveRep", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaveRep)
            Me.columnUseBCFont = New Global.System.Data.DataColumn("UseBCFont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseBCFont)
            Me.columnBCFontStart = New Global.System.Data.DataColumn("BCFontStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCFontStart)
            Me.columnBCFontStop = New Global.System.Data.DataColumn("BCFontStop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCFontStop)
            Me.columnFTPEnabled = New Global.System.Data.DataColumn("FTPEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPEnabled)
            Me.columnFTPPath = New Global.System.Data.DataColumn("FTPPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPPath)
            Me.columnFTPUser = New Global.System.Data.DataColumn("FTPUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPUser)
            Me.columnFTPPass = New Global.System.Data.DataColumn("FTPPass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPPass)
            Me.columnFTPPort = New Global.System.Data.DataColumn("FTPPort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPPort)
            Me.columnFTPPassive = New Global.System.Data.DataColumn("FTPPassive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPPassive)
            Me.columnS3Enabled = New Global.System.Data.DataColumn("S3Enabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3Enabled)
            Me.columnS3UserCopy = New Global.System.Data.DataColumn("S3UserCopy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3UserCopy)
            Me.columnS3Pass = New Global.System.Data.DataColumn("S3Pass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3Pass)
            Me.columnS3Cred = New Global.System.Data.DataColumn("S3Cred", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3Cred)
            Me.columnS3Refresh = New Global.System.Data.DataColumn("S3Refresh", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3Refresh)
            Me.columnS3Interval = New Global.System.Data.DataColumn("S3Interval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3Interval)
            ' QtyBarcode allows no DBNull and has no default value, so a row from NewDataCFRow
            ' starts with DBNull there. Adding that row with Rows.Add throws
            ' NoNullAllowedException unless QtyBarcode is set first.
            Me.columnQtyBarcode.AllowDBNull = false
            ' Defaults take effect only in NewRow. For example, a new row reads FTPEnabled False,
            ' FTPPort 21, FTPPassive True, S3UserCopy 0 and S3Interval "hour", while the columns
            ' without defaults read DBNull.
            Me.columnFTPEnabled.DefaultValue = false
            Me.columnFTPPath.DefaultValue = ""
            Me.columnFTPUser.DefaultValue = ""
            Me.columnFTPPass.DefaultValue = ""
            ' The default is an Integer, which matches the column's type.
            Me.columnFTPPort.DefaultValue = 21
            Me.columnFTPPassive.DefaultValue = true
            Me.columnS3Enabled.DefaultValue = false
            Me.columnS3UserCopy.DefaultValue = 0
            Me.columnS3Pass.DefaultValue = ""
            Me.columnS3Cred.DefaultValue = ""
            Me.columnS3Refresh.DefaultValue = false
            ' S3Interval is a free string column with a default. No rule here limits which strings
            ' it may hold.
            Me.columnS3Interval.DefaultValue = "hour"
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the column defaults applied. It is not part of Rows until
        ''' AddDataCFRow or Rows.Add is called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataCFRow() As DataCFRow
            Return CType(Me.NewRow,DataCFRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this method. Returning a DataCFRow here is what makes every CType
        ''' to DataCFRow in this class valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataCFRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type to use when it builds row arrays, so those arrays
        ''' hold DataCFRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataCFRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers see the change before typed
        ''' ones. DataCFRowChangedEvent is the hidden delegate field behind the event, and checking
        ''' it skips building event arguments when no one has subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataCFRowChangedEvent) Is Nothing) Then
                RaiseEvent DataCFRowChanged(Me, New DataCFRowChangeEvent(CType(e.Row,DataCFRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the proposed values are stored. Typed handlers run after the base
        ''' RowChanging handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataCFRowChangingEvent) Is Nothing) Then
                RaiseEvent DataCFRowChanging(Me, New DataCFRowChangeEvent(CType(e.Row,DataCFRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' By the time this runs, the row is in the Deleted state, so handlers that read its
        ''' current column values get DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataCFRowDeletedEvent) Is Nothing) Then
                RaiseEvent DataCFRowDeleted(Me, New DataCFRowChangeEvent(CType(e.Row,DataCFRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the deletion takes effect, so the row's values can still be read in these
        ''' handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataCFRowDeletingEvent) Is Nothing) Then
                RaiseEvent DataCFRowDeleting(Me, New DataCFRowChangeEvent(CType(e.Row,DataCFRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The row leaves Rows at once, as in RemoveFilterRow, so no Deleted row is left behind for
        ''' a later update pass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataCFRow(ByVal row As DataCFRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same wildcard sequence as FilterDataTable's schema method and differs only in
        ''' the fixed tableTypeName. Both register the same PropertiesData schema, so whichever call
        ''' comes second normally finds its copy in xs and returns without adding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            ' The fixed namespace comes from a fresh PropertiesData, so it is the dataset's
            ' namespace as set by its constructor, not that of any running instance.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataCFDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema that gets registered belongs to the whole dataset, not only to the DataCF
            ' table.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is serialized once into s1, and each candidate is written into s2
                    ' for comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only candidates with exactly the same byte length reach the byte-by-byte
                        ' loop.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 is consumed to its end, the schema counts as already
                            ' present, and the method returns before the Add.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed whether the method returns from inside the loop or
                    ' falls through to the Add.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The schema is added only after every candidate under the same namespace has failed
            ' the check, or when there were none.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UserSetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Sets the table name to "UserSet" and then follows the same BeginInit, InitClass, EndInit
        ''' order as the DataCF table, so the schema setup is treated as initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "UserSet"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings the same way as the DataCF Friend constructor:
        ''' CaseSensitive, Locale and Namespace only where they differ from the DataSet, and Prefix
        ''' and MinimumCapacity always. The source table must belong to a DataSet.
        ''' </summary>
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
        
    End Class
    
End Class
