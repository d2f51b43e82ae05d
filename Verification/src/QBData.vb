' Holds two typed tables of a DataSet: an item list keyed by a unique Name, with text fields,
' three Boolean flags and a unit of measure, and line detail rows that carry quantities, a
' timestamp, transaction, site and bin values. For the item list, rows are created through NewRow,
' which routes to NewRowFromBuilder, so every row is an ItemListRow and the typed casts hold.
' InitClass creates the item list columns and fills the column fields, and InitVars re-reads those
' fields by name after cloning or deserialization. ItemListDataTable adds bulk operations that
' flag, unflag and delete flagged rows, set serial or lot tracking, and pass added or modified
' rows to UpdateTxnItems. A ColumnChanging handler stops HasSerial and HasLot from both being
' True.
Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ItemListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The column accessors only return fields that InitClass or InitVars filled in; they never
        ''' look a column up by name themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CF13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCF13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CF14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCF14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CF15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCF15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CF16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCF16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CF17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCF17
            End Get
        End Property
        
        ''' <summary>
        ''' HasSerial and HasLot are kept mutually exclusive by the ColumnChanging handler below, so
        ''' setting one of them to True can clear the other.
        ''' </summary>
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
        
        ''' <summary>
        ''' Flag is the marker that FlagItems, UnFlagsItems and DeleteFlaged read and write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UOMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUOM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count also counts rows that Delete has marked as Deleted but that
                ' AcceptChanges has not yet removed.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ItemListRow
            Get
                ' The cast holds because NewRowFromBuilder builds every row of this table as an
                ' ItemListRow; an index outside the Rows collection throws.
                Return CType(Me.Rows(index),ItemListRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddItemListRow(ByVal row As ItemListRow)
            ' The unique, non-null rule on Name applies here, so a duplicate or null Name makes
            ' Rows.Add throw and the row is not added.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddItemListRow( _
                    ByVal Name As String,  _
                    ByVal Type As String,  _
                    ByVal CF1 As String,  _
                    ByVal CF2 As String,  _
                    ByVal CF3 As String,  _
                    ByVal CF4 As String,  _
                    ByVal CF5 As String,  _
                    ByVal CF6 As String,  _
                    ByVal CF7 As String,  _
                    ByVal CF8 As String,  _
                    ByVal CF9 As String,  _
                    ByVal CF10 As String,  _
                    ByVal CF11 As String,  _
                    ByVal CF12 As String,  _
                    ByVal CF13 As String,  _
                    ByVal CF14 As String,  _
                    ByVal CF15 As String,  _
                    ByVal CF16 As String,  _
                    ByVal CF17 As String,  _
                    ByVal HasSerial As Boolean,  _
                    ByVal HasLot As Boolean,  _
                    ByVal Flag As Boolean,  _
                    ByVal UOM As String) As ItemListRow
            ' NewRow goes through NewRowFromBuilder, which is why this cast to ItemListRow
            ' succeeds.
            Dim rowItemListRow As ItemListRow = CType(Me.NewRow,ItemListRow)
            ' Values are placed by position in InitClass's column order: Name at 0, Type at 1, CF1
            ' to CF17 at 2 to 18, HasSerial 19, HasLot 20, Flag 21 and UOM 22, 23 values in all.
            ' Reordering columns in InitClass without changing this array puts every later value
            ' in the wrong column.
            Dim columnValuesArray() As Object = New Object() {Name, Type, CF1, CF2, CF3, CF4, CF5, CF6, CF7, CF8, CF9, CF10, CF11, CF12, CF13, CF14, CF15, CF16, CF17, HasSerial, HasLot, Flag, UOM}
            rowItemListRow.ItemArray = columnValuesArray
            ' The row is created detached and joins the table only here, where the Name constraint
            ' is checked; a failure leaves the table unchanged and the exception reaches the
            ' caller.
            Me.Rows.Add(rowItemListRow)
            Return rowItemListRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByName(ByVal Name As String) As ItemListRow
            ' Find searches the primary key that the constraint in InitClass puts on Name, and
            ' returns Nothing when no row has that name, so callers must test the result (ItemType
            ' relies on the exception that follows instead).
            Return CType(Me.Rows.Find(New Object() {Name}),ItemListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows directly, so rows in the Deleted state are included, unlike the
            ' Select calls that the bulk methods use.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance and copies the schema without
            ' the rows; InitVars then points each column field at the clone's own columns, so
            ' accessors on the copy never refer to the original table's columns.
            Dim cln As ItemListDataTable = CType(MyBase.Clone,ItemListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Makes the base class create copies of this typed class rather than a plain
            ' DataTable, which the cast in Clone needs.
            Return New ItemListDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each field is looked up by column name, and a name absent from Columns leaves its
            ' field Nothing, so the matching accessor then returns Nothing.
            Me.columnName = MyBase.Columns("Name")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCF1 = MyBase.Columns("CF1")
            Me.columnCF2 = MyBase.Columns("CF2")
            Me.columnCF3 = MyBase.Columns("CF3")
            Me.columnCF4 = MyBase.Columns("CF4")
            Me.columnCF5 = MyBase.Columns("CF5")
            Me.columnCF6 = MyBase.Columns("CF6")
            Me.columnCF7 = MyBase.Columns("CF7")
            Me.columnCF8 = MyBase.Columns("CF8")
            Me.columnCF9 = MyBase.Columns("CF9")
            Me.columnCF10 = MyBase.Columns("CF10")
            Me.columnCF11 = MyBase.Columns("CF11")
            Me.columnCF12 = MyBase.Columns("CF12")
            Me.columnCF13 = MyBase.Columns("CF13")
            Me.columnCF14 = MyBase.Columns("CF14")
            Me.columnCF15 = MyBase.Columns("CF15")
            Me.columnCF16 = MyBase.Columns("CF16")
            Me.columnCF17 = MyBase.Columns("CF17")
            Me.columnHasSerial = MyBase.Columns("HasSerial")
            Me.columnHasLot = MyBase.Columns("HasLot")
            Me.columnFlag = MyBase.Columns("Flag")
            Me.columnUOM = MyBase.Columns("UOM")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns are added in the order that AddItemListRow's value array relies on; all are
            ' element-mapped strings except HasSerial, HasLot and Flag, which are Boolean.
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCF1 = New Global.System.Data.DataColumn("CF1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF1)
            Me.columnCF2 = New Global.System.Data.DataColumn("CF2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF2)
            Me.columnCF3 = New Global.System.Data.DataColumn("CF3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF3)
            Me.columnCF4 = New Global.System.Data.DataColumn("CF4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF4)
            Me.columnCF5 = New Global.System.Data.DataColumn("CF5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF5)
            Me.columnCF6 = New Global.System.Data.DataColumn("CF6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF6)
            Me.columnCF7 = New Global.System.Data.DataColumn("CF7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF7)
            Me.columnCF8 = New Global.System.Data.DataColumn("CF8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF8)
            Me.columnCF9 = New Global.System.Data.DataColumn("CF9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF9)
            Me.columnCF10 = New Global.System.Data.DataColumn("CF10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF10)
            Me.columnCF11 = New Global.System.Data.DataColumn("CF11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF11)
            Me.columnCF12 = New Global.System.Data.DataColumn("CF12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF12)
            Me.columnCF13 = New Global.System.Data.DataColumn("CF13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF13)
            Me.columnCF14 = New Global.System.Data.DataColumn("CF14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF14)
            Me.columnCF15 = New Global.System.Data.DataColumn("CF15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF15)
            Me.columnCF16 = New Global.System.Data.DataColumn("CF16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF16)
            Me.columnCF17 = New Global.System.Data.DataColumn("CF17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCF17)
            Me.columnHasSerial = New Global.System.Data.DataColumn("HasSerial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasSerial)
            Me.columnHasLot = New Global.System.Data.DataColumn("HasLot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasLot)
            Me.columnFlag = New Global.System.Data.DataColumn("Flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag)
            Me.columnUOM = New Global.System.Data.DataColumn("UOM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUOM)
            ' The last argument, True, makes this constraint the table's primary key on Name,
            ' which is the key Rows.Find in FindByName searches.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnName}, true))
            ' Together with Unique, every row must have a distinct, non-null Name; adding a second
            ' row named "Widget" raises a constraint error.
            Me.columnName.AllowDBNull = false
            Me.columnName.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewItemListRow() As ItemListRow
            ' Returns a detached row with this table's columns; it is not part of Rows until
            ' passed to AddItemListRow.
            Return CType(Me.NewRow,ItemListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row creation through NewRow ends here, which is why all the ItemListRow casts
            ' in this class succeed.
            Return New ItemListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base uses this type when it builds row arrays, such as those Select returns,
            ' which lets the bulk methods iterate them as ItemListRow.
            Return GetType(ItemListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event is raised only when a handler is
            ' attached, because the event field is Nothing otherwise; the three overrides below
            ' follow the same pattern.
            MyBase.OnRowChanged(e)
            If (Not (Me.ItemListRowChangedEvent) Is Nothing) Then
                RaiseEvent ItemListRowChanged(Me, New ItemListRowChangeEvent(CType(e.Row,ItemListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ItemListRowChangingEvent) Is Nothing) Then
                ' Raised before the change takes effect; an exception thrown by a handler
                ' propagates out of the change that triggered it.
                RaiseEvent ItemListRowChanging(Me, New ItemListRowChangeEvent(CType(e.Row,ItemListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ItemListRowDeletedEvent) Is Nothing) Then
                ' The row passed here is already in the Deleted state, so a handler can read only
                ' its Original version, not its current values.
                RaiseEvent ItemListRowDeleted(Me, New ItemListRowChangeEvent(CType(e.Row,ItemListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ItemListRowDeletingEvent) Is Nothing) Then
                RaiseEvent ItemListRowDeleting(Me, New ItemListRowChangeEvent(CType(e.Row,ItemListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveItemListRow(ByVal row As ItemListRow)
            ' Rows.Remove detaches the row at once rather than marking it Deleted, so no pending
            ' deletion is left for change tracking; DeleteFlaged uses Delete instead.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the type's content: any number of elements from the XML Schema namespace
            ' followed by one diffgram element, both validated laxly, plus fixed namespace and
            ' tableTypeName attributes.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' The new QBData serves only as the source of the namespace and of the data set
            ' schema.
            Dim ds As QBData = New QBData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded MaxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs stays at its default of 1, so exactly one diffgram element is expected.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ItemListDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The data set schema is added to xs unless the byte comparison below finds a schema
            ' in xs, under the same target namespace, that matches it.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 holds the serialized data set schema once; s2 is emptied and rewritten
                    ' for each candidate schema in turn.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A candidate of a different length is skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream in step, stopping at the end of s1
                            ' or at the first pair of bytes that differ.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' If the comparison ran to the end of s1, the candidate counts as
                            ' already present, and type is returned without adding dsSchema to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed on every path, including the early return from inside
                    ' the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs holds no schema for that namespace or when no candidate matched.
            xs.Add(dsSchema)
            Return type
        End Function

        ''' <summary>
        ''' Proposing True for HasSerial clears HasLot, and the reverse. CBool is applied to every
        ''' proposed value, so a value it cannot convert, such as DBNull or text like "abc" in a
        ''' string column, throws inside the Try, the empty Catch absorbs it, and the change itself
        ''' still goes ahead unaltered.
        ''' </summary>
        Private Sub ItemListDataTable_ColumnChanging(ByVal sender As Object, _
                ByVal e As System.Data.DataColumnChangeEventArgs) _
                Handles Me.ColumnChanging
            Try
                ' Only a proposed True matters; setting either column to False never touches the
                ' other.
                If CBool(e.ProposedValue) = True Then
                    If e.Column Is Me.columnHasSerial Then
                        ' Should not have lot and serial
                        If CBool(e.Row(Me.columnHasLot)) = True Then
                            ' Writing False raises ColumnChanging again, this time for HasLot with
                            ' a False proposal, so the handler makes no further change. Example: a
                            ' row with HasLot True given HasSerial True ends with HasSerial True
                            ' and HasLot False.
                            e.Row(Me.columnHasLot) = False
                        End If
                    ElseIf e.Column Is Me.columnHasLot Then
                        ' should not have serial and lot
                        If CBool(e.Row(Me.columnHasSerial)) = True Then
                            ' If HasSerial is still DBNull, the CBool test before this line throws
                            ' and nothing is cleared, which leaves the row with no serial flag
                            ' set.
                            e.Row(Me.columnHasSerial) = False
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End Sub
        Public Sub UnFlagsItems()
            ' An empty filter returns every current row and leaves out Deleted ones; the result is
            ' an array, so changing rows inside the loop does not disturb the iteration.
            For Each DR As ItemListRow In Me.Select("")
                DR.Flag = False
            Next
        End Sub

        Public Sub FlagItems()
            For Each DR As ItemListRow In Me.Select("")
                DR.Flag = True
            Next
        End Sub

        Public Sub FlagItems(ByVal type As String)
            ' Single quotes are doubled so the type can sit inside the quoted filter literal: a
            ' type of O'Ring becomes Type ='O''Ring'. Rows whose Type is null never match.
            For Each DR As ItemListRow In Me.Select("Type ='" & Replace(type, "'", "''") & "'")
                DR.Flag = True
            Next
        End Sub
        Public Sub DeleteFlaged()
            ' Rows whose Flag is False or DBNull are not selected. Delete removes a row still in
            ' the Added state at once and marks any other row Deleted until AcceptChanges, so
            ' these rows drop out of later Select("") calls and out of UpdateTxnItems.
            For Each DR As DataRow In Me.Select("Flag = true")
                DR.Delete()
            Next
        End Sub

        Public Sub SetSerial()
            For Each DR As ItemListRow In Me.Select("")
                ' Through the ColumnChanging handler, each True here clears HasLot on that row, so
                ' SetSerial and SetLot replace each other rather than combine: SetSerial followed
                ' by SetLot leaves rows with HasLot True and HasSerial False.
                DR.HasSerial = True
            Next
        End Sub
        Public Sub SetLot()
            For Each DR As ItemListRow In Me.Select("")
                DR.HasLot = True
            Next
        End Sub
        ''' <summary>
        ''' Setting False never triggers the handler's clearing, so both columns simply end False on
        ''' every current row.
        ''' </summary>
        Public Sub ClearSerialLot()
            For Each DR As ItemListRow In Me.Select("")
                DR.HasLot = False
                DR.HasSerial = False
            Next
        End Sub

        ReadOnly Property ItemType(ByVal Item As String) As String
            Get
                ' Returns the named item's Type. When FindByName finds no row, reading Type from
                ' Nothing throws, and that exception or any other raised while reading Type leads
                ' to "Non-Scanable".
                Try
                    Return Me.FindByName(Item).Type
                Catch ex As Exception
                    Return "Non-Scanable"
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Only the rows added or modified since the last AcceptChanges are handled; deletions
        ''' never reach UpdateTxnItems. The rows are this table's own, so each finds the
        ''' transaction lines of its data set.
        ''' </summary>
        Public Sub UpdateTxnItems()
            ' Added together with ModifiedCurrent picks new rows and the current version of edited
            ' rows, whatever made the edit, including the bulk flag and serial or lot methods if
            ' they ran since the last AcceptChanges.
            For Each DR As ItemListRow In Me.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                DR.UpdateTxnItems()
            Next
        End Sub

    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LineDetailDataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' BeginInit and EndInit bracket InitClass, so the column and constraint setup it
            ' performs is completed together when EndInit runs.
            Me.TableName = "LineDetailData"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source table differs
            ' from its own DataSet, so otherwise the new table takes them from whichever data set
            ' it joins; the source must belong to a DataSet, because table.DataSet is read.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names through ToString.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied every time, whatever the data set's values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the table from the serialized form; no InitClass runs
            ' on this path, so InitVars binds the column fields to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _ItemColumn() As Global.System.Data.DataColumn
            Get
                ' Like the item list accessors, these return fields that InitClass or InitVars
                ' bound, and are Nothing until one of them runs.
                Return Me.column_Item
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TStampColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTStamp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TxnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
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
        Public ReadOnly Property TxnDeletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnDeleted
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
        Public ReadOnly Property UQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUQty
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
                ' Rows.Count includes rows marked Deleted that AcceptChanges has not yet removed.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LineDetailDataRow
            Get
                ' An index outside the Rows collection throws; the cast requires every row in the
                ' table to be a LineDetailDataRow.
                Return CType(Me.Rows(index),LineDetailDataRow)
            End Get
        End Property
        
        Public Event LineDetailDataRowChanging As LineDetailDataRowChangeEventHandler
        
        Public Event LineDetailDataRowChanged As LineDetailDataRowChangeEventHandler
        
        Public Event LineDetailDataRowDeleting As LineDetailDataRowChangeEventHandler
        
        Public Event LineDetailDataRowDeleted As LineDetailDataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLineDetailDataRow(ByVal row As LineDetailDataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLineDetailDataRow( _
                    ByVal _Item As String,  _
                    ByVal Qty As Double,  _
                    ByVal TStamp As Date,  _
                    ByVal TxnID As String,  _
                    ByVal Value As String,  _
                    ByVal RefN As String,  _
                    ByVal Entity As String,  _
                    ByVal _Class As String,  _
                    ByVal TxnDeleted As Boolean,  _
                    ByVal Site As String,  _
                    ByVal SiteName As String,  _
                    ByVal UQty As Double,  _
                    ByVal Bin As String,  _
                    ByVal BinName As String) As LineDetailDataRow
            Dim rowLineDetailDataRow As LineDetailDataRow = CType(Me.NewRow,LineDetailDataRow)
            ' The 14 values are placed by position in the order _Item, Qty, TStamp, TxnID, Value,
            ' RefN, Entity, _Class, TxnDeleted, Site, SiteName, UQty, Bin, BinName, which must
            ' match the table's column order.
            Dim columnValuesArray() As Object = New Object() {_Item, Qty, TStamp, TxnID, Value, RefN, Entity, _Class, TxnDeleted, Site, SiteName, UQty, Bin, BinName}
            rowLineDetailDataRow.ItemArray = columnValuesArray
            ' Rows.Add applies the table's constraints; if one fails, the row is not added and the
            ' exception reaches the caller.
            Me.Rows.Add(rowLineDetailDataRow)
            Return rowLineDetailDataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy_ItemTxnIDValueSiteBin(ByVal _Item As String, ByVal TxnID As String, ByVal Value As String, ByVal Site As String, ByVal Bin As String) As LineDetailDataRow
            ' The key values go in the order _Item, TxnID, Value, Site, Bin, which must match the
            ' order of the table's primary key columns; Nothing is returned when no row matches.
            Return CType(Me.Rows.Find(New Object() {_Item, TxnID, Value, Site, Bin}),LineDetailDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows directly, so rows in the Deleted state are included.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' As in the item list table, InitVars points the clone's column fields at its own
            ' columns after the base copies the schema.
            Dim cln As LineDetailDataDataTable = CType(MyBase.Clone,LineDetailDataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base Clone produce a LineDetailDataDataTable, which the cast in Clone
            ' needs.
            Return New LineDetailDataDataTable()
        End Function
        
    End Class
    
End Class
