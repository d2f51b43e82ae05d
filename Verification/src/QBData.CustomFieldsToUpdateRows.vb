' Supplies strongly typed row classes for the QBData data set: QBFileInfoRow, CustomFieldsRow,
' ScanErrorsRow, SelectorRow and UpdateRow each wrap the untyped DataRow indexer in properties
' that read and write one column apiece. Reads unbox the stored object with CType, and most
' getters turn the InvalidCastException raised by a DBNull cell into a StrongTypingException that
' names the column and table. Paired IsXNull and SetXNull methods let callers test for DBNull and
' store it explicitly, so the safe order is to check IsXNull first and read the property only when
' it returns False. The CustomFieldsRow, ScanErrorsRow, SelectorRow and UpdateRow constructors
' take the DataRowBuilder their table supplies and cache the owning typed table, so later
' accessors reach its column objects directly.
Partial Public Class QBData
    Inherits Global.System.Data.DataSet

    Partial Public Class QBFileInfoRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Returns the ItemListDate cell as a Date, and setting it stores a Date in that cell. Date
        ''' is a value type, so an empty cell cannot come back as Nothing; the getter throws
        ''' instead. Call IsItemListDateNull first whenever the column may be empty. The debugger
        ''' attribute makes Just My Code step over these accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemListDate() As Date
            Get
                ' The Try wraps only the cast. A DBNull cell cannot be unboxed to Date, so CType
                ' raises InvalidCastException, and the Catch below rethrows it with the column and
                ' table named and the original kept as InnerException.
                Try
                    Return CType(Me(Me.tableQBFileInfo.ItemListDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemListDate' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Assigning through the DataRow indexer boxes the Date, lets the table check it
                ' against the column's type and constraints, and raises the row's column-change
                ' events. An attached row that was Unchanged becomes Modified.
                Me(Me.tableQBFileInfo.ItemListDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' XmlMajor and XmlMinor are Byte properties, so the setter can only pass values from 0 to
        ''' 255. A stored Byte such as 13 reads back as 13, while DBNull takes the
        ''' StrongTypingException path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property XmlMajor() As Byte
            Get
                Try
                    Return CType(Me(Me.tableQBFileInfo.XmlMajorColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XmlMajor' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableQBFileInfo.XmlMajorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with XmlMajor, but each getter throws on its own DBNull. Reading both safely
        ''' needs IsXmlMajorNull and IsXmlMinorNull to both return False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property XmlMinor() As Byte
            Get
                Try
                    Return CType(Me(Me.tableQBFileInfo.XmlMinorColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XmlMinor' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableQBFileInfo.XmlMinorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DBNull is not read as False here: the getter throws. Callers that want a default must
        ''' test IsCurrentNull and choose the default themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Current() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableQBFileInfo.CurrentColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Current' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableQBFileInfo.CurrentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A String getter still throws on DBNull, because VB's CType from DBNull to String raises
        ''' InvalidCastException instead of returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Country() As String
            Get
                Try
                    Return CType(Me(Me.tableQBFileInfo.CountryColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQBFileInfo.CountryColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unboxes a stored Guid. A Guid parameter cannot carry DBNull, so the setter always writes
        ''' a real Guid, and SetQBFileIDNull is the way to empty the cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QBFileID() As System.Guid
            Get
                Try
                    Return CType(Me(Me.tableQBFileInfo.QBFileIDColumn), System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QBFileID' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.Guid)
                Me(Me.tableQBFileInfo.QBFileIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull checks the cell in the row's default version. Here it reports whether
        ''' QBFilePath holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQBFilePathNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.QBFilePathColumn)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same object as DBNull.Value. If the column has AllowDBNull set to
        ''' False, the indexer rejects it with NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQBFilePathNull()
            Me(Me.tableQBFileInfo.QBFilePathColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True means the ItemListDate getter would throw StrongTypingException if called now.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemListDateNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.ItemListDateColumn)
        End Function

        ''' <summary>
        ''' After this call IsItemListDateNull returns True until the ItemListDate setter stores a
        ''' new Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemListDateNull()
            Me(Me.tableQBFileInfo.ItemListDateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guards the XmlMajor getter; test it separately from IsXmlMinorNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsXmlMajorNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.XmlMajorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetXmlMajorNull()
            Me(Me.tableQBFileInfo.XmlMajorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsXmlMinorNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.XmlMinorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetXmlMinorNull()
            Me(Me.tableQBFileInfo.XmlMinorColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Lets callers tell an empty Current cell apart from a stored False, which the getter
        ''' alone cannot do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCurrentNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.CurrentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCurrentNull()
            Me(Me.tableQBFileInfo.CurrentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.CountryColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Country, so a later Country read throws StrongTypingException rather
        ''' than returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCountryNull()
            Me(Me.tableQBFileInfo.CountryColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQBFileIDNull() As Boolean
            Return Me.IsNull(Me.tableQBFileInfo.QBFileIDColumn)
        End Function

        ''' <summary>
        ''' Clears QBFileID to DBNull, which no Guid passed to the setter can represent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQBFileIDNull()
            Me(Me.tableQBFileInfo.QBFileIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CustomFieldsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed view of this row's table, cached once so every accessor can reach the
        ''' CustomFieldsDataTable column objects without recasting Me.Table.
        ''' </summary>
        Private tableCustomFields As CustomFieldsDataTable

        ''' <summary>
        ''' Friend scope, together with DataRowBuilder having no public constructor, means callers
        ''' get these rows from the table's NewRow path rather than by constructing them directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' MyBase.New must run first because it binds the row to the table carried by the
            ' builder. The cast then throws InvalidCastException if that table is not a
            ' CustomFieldsDataTable.
            Me.tableCustomFields = CType(Me.Table, CustomFieldsDataTable)
        End Sub

        ''' <summary>
        ''' Index has no Try and this class offers no null test for it, so a DBNull cell surfaces as
        ''' a bare InvalidCastException. The Short type limits values to -32768 through 32767.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Index() As Short
            Get
                Return CType(Me(Me.tableCustomFields.IndexColumn), Short)
            End Get
            Set(ByVal value As Short)
                Me(Me.tableCustomFields.IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Name is the CustomFieldsRow column with null helpers. Read it only after IsNameNull
        ''' returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomFields.NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomFields.NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.NameColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Name. Once this has run, IsNameNull returns True and the Name getter
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNameNull()
            Me(Me.tableCustomFields.NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ScanErrorsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Holds the ScanErrorsDataTable that the constructor below casts from Me.Table. Every
        ''' ScanErrorsRow accessor looks up its column through this field.
        ''' </summary>
        Private tableScanErrors As ScanErrorsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableScanErrors = CType(Me.Table, ScanErrorsDataTable)
        End Sub

        ''' <summary>
        ''' This TxnID getter reads without a Try, and this class has no null test for it, so DBNull
        ''' raises InvalidCastException directly. The other ScanErrorsRow getters wrap that
        ''' exception as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TxnID() As String
            Get
                Return CType(Me(Me.tableScanErrors.TxnIDColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableScanErrors.TxnIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ItemName may be empty. Check IsItemNameNull before reading it, or the getter throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemName() As String
            Get
                Try
                    Return CType(Me(Me.tableScanErrors.ItemNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemName' in table 'ScanErrors' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableScanErrors.ItemNameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Status and Type are Byte columns: a stored 3 reads back as the Byte 3. This code
        ''' attaches no meaning to either number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Status() As Byte
            Get
                Try
                    Return CType(Me(Me.tableScanErrors.StatusColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'ScanErrors' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableScanErrors.StatusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Desc behaves like the other nullable String columns: DBNull throws on read, and
        ''' SetDescNull is the way to empty it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Desc() As String
            Get
                Try
                    Return CType(Me(Me.tableScanErrors.DescColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc' in table 'ScanErrors' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableScanErrors.DescColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Type() As Byte
            Get
                Try
                    Return CType(Me(Me.tableScanErrors.TypeColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'ScanErrors' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableScanErrors.TypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Inside this setter, value means the parameter, not the property, because VB is
        ''' case-insensitive and the parameter has the closer scope. The assignment therefore stores
        ''' the argument rather than calling the property again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Value() As String
            Get
                Try
                    Return CType(Me(Me.tableScanErrors.ValueColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'ScanErrors' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableScanErrors.ValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True for an empty ItemName; the TxnID column of this row has no matching test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.tableScanErrors.ItemNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemNameNull()
            Me(Me.tableScanErrors.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableScanErrors.StatusColumn)
        End Function

        ''' <summary>
        ''' Empties Status, so a later Status read throws instead of returning 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatusNull()
            Me(Me.tableScanErrors.StatusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescNull() As Boolean
            Return Me.IsNull(Me.tableScanErrors.DescColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescNull()
            Me(Me.tableScanErrors.DescColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableScanErrors.TypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTypeNull()
            Me(Me.tableScanErrors.TypeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guards the Value getter, whose String cast throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableScanErrors.ValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetValueNull()
            Me(Me.tableScanErrors.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class SelectorRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached SelectorDataTable, set once in the constructor. The TxnID accessors and null
        ''' helpers below reach their column through it.
        ''' </summary>
        Private tableSelector As SelectorDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Runs after the base constructor has attached the row. The cast throws
            ' InvalidCastException if the builder's table is not a SelectorDataTable.
            Me.tableSelector = CType(Me.Table, SelectorDataTable)
        End Sub

        ''' <summary>
        ''' SelectorRow exposes one column. Unlike ScanErrorsRow.TxnID, this getter wraps DBNull in
        ''' StrongTypingException and has null helpers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TxnID() As String
            Get
                Try
                    Return CType(Me(Me.tableSelector.TxnIDColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnID' in table 'Selector' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSelector.TxnIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTxnIDNull() As Boolean
            Return Me.IsNull(Me.tableSelector.TxnIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull as the row's TxnID. IsTxnIDNull then returns True and the TxnID getter
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTxnIDNull()
            Me(Me.tableSelector.TxnIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class UpdateRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the UpdateDataTable so each UpdateRow accessor can reach its column directly.
            ' It must follow MyBase.New, which is what sets Me.Table.
            Me.tableUpdate = CType(Me.Table, UpdateDataTable)
        End Sub

        ''' <summary>
        ''' Selected is a Boolean that may hold DBNull. A DBNull read throws rather than meaning
        ''' unselected, so test IsSelectedNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Selected() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableUpdate.SelectedColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selected' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableUpdate.SelectedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Entity holds text and may be DBNull; the getter and setter do nothing more than cast and
        ''' store.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Entity() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.EntityColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entity' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.EntityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ID is read with no Try, so a DBNull cell raises InvalidCastException itself. As an
        ''' Integer it holds values from -2147483648 to 2147483647.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableUpdate.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUpdate.IDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The null helpers for this property are Is_ItemNull and Set_ItemNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property _Item() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate._ItemColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_Item' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate._ItemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Qty comes back as a Double: storing 2.5 and reading it back gives 2.5. A DBNull cell
        ''' throws, so test IsQtyNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty() As Double
            Get
                Try
                    Return CType(Me(Me.tableUpdate.QtyColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableUpdate.QtyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RefN may be DBNull. Check IsRefNNull before reading it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RefN() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.RefNColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefN' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.RefNColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull stamp cannot be returned as Nothing because Date is a value type. The getter
        ''' throws, and IstStampNull is the way to detect an empty stamp.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tStamp() As Date
            Get
                Try
                    Return CType(Me(Me.tableUpdate.tStampColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tStamp' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableUpdate.tStampColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Wraps DBNull in StrongTypingException and is paired with IsTxnIDNull and SetTxnIDNull
        ''' further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TxnID() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.TxnIDColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnID' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.TxnIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' None of the null helpers that follow covers Who, Unit, Conversion, Site, SiteName,
        ''' OrgSite, ItemType, Bin, BinName or OrgBin. A DBNull cell in any of these columns throws
        ''' on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Who() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.WhoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Who' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.WhoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Unit() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.UnitColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.UnitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Conversion is a Double like Qty. The code stores and returns it unchanged and does not
        ''' apply it to Qty or any other value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Conversion() As Double
            Get
                Try
                    Return CType(Me(Me.tableUpdate.ConversionColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Conversion' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableUpdate.ConversionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Site, SiteName and OrgSite are separate String columns. Writing one never updates the
        ''' others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Site() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.SiteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Site' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.SiteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SiteName() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.SiteNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteName' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.SiteNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OrgSite() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.OrgSiteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgSite' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.OrgSiteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemType() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.ItemTypeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemType' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.ItemTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Bin, BinName and OrgBin follow the same pattern as the Site group: independent String
        ''' columns, each throwing StrongTypingException on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Bin() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.BinColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bin' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.BinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BinName() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.BinNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinName' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.BinNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OrgBin() As String
            Get
                Try
                    Return CType(Me(Me.tableUpdate.OrgBinColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgBin' in table 'Update' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUpdate.OrgBinColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The null helpers that follow cover Selected, Entity, _Item, Qty, RefN, tStamp and TxnID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.SelectedColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull rather than False, so a later Selected read throws instead of reporting
        ''' the row as unselected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSelectedNull()
            Me(Me.tableUpdate.SelectedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEntityNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.EntityColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEntityNull()
            Me(Me.tableUpdate.EntityColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Is_ItemNull() As Boolean
            Return Me.IsNull(Me.tableUpdate._ItemColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Set_ItemNull()
            Me(Me.tableUpdate._ItemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Qty is empty. A stored 0 is a real value and returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tableUpdate.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefNNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.RefNColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefNNull()
            Me(Me.tableUpdate.RefNColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IstStampNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.tStampColumn)
        End Function

        ''' <summary>
        ''' Empties tStamp. IstStampNull then returns True and the tStamp getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SettStampNull()
            Me(Me.tableUpdate.tStampColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guards the UpdateRow TxnID getter, which would otherwise throw StrongTypingException on
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTxnIDNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.TxnIDColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into TxnID. A column whose AllowDBNull is False rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTxnIDNull()
            Me(Me.tableUpdate.TxnIDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
