' Typed ADO.NET row classes for the QBData dataset, covering pack slips, pack slip lines, line
' detail, line updates, units of measure, discount items and sites. Each row class keeps a
' reference to its typed table and uses that table's column objects to read and write the row.
' Getters differ in how they treat DBNull: most wrap the failed cast in a StrongTypingException,
' ScanQty returns 0, and several call CType directly with no handler. Nullable columns come with
' IsXNull and SetXNull pairs, so callers can test a column before reading it or clear it without a
' typed value.
Option Strict Off
Option Explicit On

Partial Public Class QBData
    Inherits DataSet
    
    Partial Public Class PackslipRow
        Inherits DataRow
        
        ''' <summary>
        ''' PON is read through the table's PONColumn. A DBNull value cannot be converted to String,
        ''' so the getter catches the InvalidCastException and rethrows it as a
        ''' StrongTypingException that keeps the original as its inner exception. Callers should
        ''' test IsPONNull before reading. DebuggerNonUserCode lets the debugger step over these
        ''' accessors when Just My Code is on.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property PON() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.PONColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PON' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                ' The DataRow indexer checks the value against the column's type and constraints
                ' and raises the ColumnChanging and ColumnChanged events. If the row was
                ' Unchanged, this marks it Modified.
                Me(Me.tablePackslip.PONColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each IsXNull below calls DataRow.IsNull with the column object, which tests the row's
        ''' default version. A row in the middle of BeginEdit therefore reports its proposed value,
        ''' not the committed one.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefNNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.RefNColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefNNull()
            ' Convert.DBNull is DBNull.Value. Assigning it through the indexer is how a column is
            ' cleared. The DataRow raises NoNullAllowedException instead if the column has
            ' AllowDBNull set to False.
            Me(Me.tablePackslip.RefNColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.EntityColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNull()
            Me(Me.tablePackslip.EntityColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The underscore in Is_ClassNull and Set_ClassNull is not in the column name. The column
        ''' is ClassColumn, so callers must use the method names exactly as written.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function Is_ClassNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.ClassColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_ClassNull()
            Me(Me.tablePackslip.ClassColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The first address is held in seven separate columns: City, Line1 to Line4, State and
        ''' Zip. Each has its own null pair, so clearing a whole address takes one SetXNull call per
        ''' part.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1CityNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1CityColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1CityNull()
            Me(Me.tablePackslip.Addr1CityColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1Line1Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1Line1Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1Line1Null()
            Me(Me.tablePackslip.Addr1Line1Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1Line2Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1Line2Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1Line2Null()
            Me(Me.tablePackslip.Addr1Line2Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1Line3Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1Line3Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1Line3Null()
            Me(Me.tablePackslip.Addr1Line3Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1Line4Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1Line4Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1Line4Null()
            Me(Me.tablePackslip.Addr1Line4Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1StateNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1StateColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1StateNull()
            Me(Me.tablePackslip.Addr1StateColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr1ZipNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr1ZipColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr1ZipNull()
            Me(Me.tablePackslip.Addr1ZipColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The second address repeats the first address's seven-column layout on separate columns.
        ''' Nulling one address does not touch the other.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2CityNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2CityColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2CityNull()
            Me(Me.tablePackslip.Addr2CityColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2Line1Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2Line1Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2Line1Null()
            Me(Me.tablePackslip.Addr2Line1Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2Line2Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2Line2Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2Line2Null()
            Me(Me.tablePackslip.Addr2Line2Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2Line3Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2Line3Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2Line3Null()
            Me(Me.tablePackslip.Addr2Line3Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2Line4Null() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2Line4Column)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2Line4Null()
            Me(Me.tablePackslip.Addr2Line4Column) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2StateNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2StateColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2StateNull()
            Me(Me.tablePackslip.Addr2StateColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddr2ZipNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.Addr2ZipColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddr2ZipNull()
            Me(Me.tablePackslip.Addr2ZipColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' DDate and DueDate are separate columns with independent null state. Clearing one leaves
        ''' the other as it was.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDDateNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.DDateColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDDateNull()
            Me(Me.tablePackslip.DDateColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.DueDateColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tablePackslip.DueDateColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipMethodNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.ShipMethodColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipMethodNull()
            Me(Me.tablePackslip.ShipMethodColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsgNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.MsgColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsgNull()
            Me(Me.tablePackslip.MsgColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This is the null test for the PON getter at the top of the class. It is the check to
        ''' make before reading PON, whose getter throws on DBNull.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsPONNull() As Boolean
            Return Me.IsNull(Me.tablePackslip.PONColumn)
        End Function
        
        ''' <summary>
        ''' Once this runs, reading PON throws StrongTypingException until a string is assigned
        ''' again.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPONNull()
            Me(Me.tablePackslip.PONColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' A pack slip line row. Its null handling varies by member: LineQty, PrevQty and Description
    ''' wrap DBNull failures in StrongTypingException; ScanQty maps DBNull to 0; _Item and Units
    ''' have no handler, so a DBNull there surfaces as InvalidCastException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PackSlipLinesRow
        Inherits DataRow
        
        ''' <summary>
        ''' This field is set once in the constructor. Every accessor uses it to reach the typed
        ''' column objects instead of looking columns up by name.
        ''' </summary>
        Private tablePackSlipLines As PackSlipLinesDataTable
        
        ''' <summary>
        ''' Friend scope keeps construction inside the assembly. Rows are made by the typed table
        ''' through a DataRowBuilder, not created directly.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor must run first, because it attaches the row to its table. Until
            ' then Me.Table has nothing to cast.
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the builder belongs to a table of any other
            ' type. That makes the cached field always the typed table.
            Me.tablePackSlipLines = CType(Me.Table,PackSlipLinesDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property _Item() As String
            Get
                ' There is no Try here. If the column holds DBNull, the String conversion's
                ' InvalidCastException reaches the caller unwrapped.
                Return CType(Me(Me.tablePackSlipLines._ItemColumn),String)
            End Get
            Set
                Me(Me.tablePackSlipLines._ItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' LineQty converts the stored object to Double. DBNull is reported as
        ''' StrongTypingException, so check IsLineQtyNull first when the quantity may be absent.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property LineQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackSlipLines.LineQtyColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LineQty' in table 'PackSlipLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackSlipLines.LineQtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' PrevQty follows the same rule as LineQty. Its null state is separate, so one may be set
        ''' while the other is DBNull.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property PrevQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackSlipLines.PrevQtyColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrevQty' in table 'PackSlipLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackSlipLines.PrevQtyColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackSlipLines.DescriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'PackSlipLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackSlipLines.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other quantities, ScanQty never throws on DBNull. It reads as 0, so
        ''' arithmetic can use it directly: with LineQty 5 and ScanQty null, LineQty - ScanQty
        ''' evaluates to 5 rather than throwing.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ScanQty() As Double
            Get
                ' A stored 0 and a DBNull both read back as 0 through this getter. Only
                ' IsScanQtyNull tells them apart.
                If Me.IsScanQtyNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tablePackSlipLines.ScanQtyColumn),Double)
                End If
            End Get
            Set
                ' Writing 0 stores an actual 0, not DBNull, so IsScanQtyNull becomes False. Use
                ' SetScanQtyNull to go back to the null state.
                Me(Me.tablePackSlipLines.ScanQtyColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As String
            Get
                ' Units has no DBNull handler, just like _Item. A null unit surfaces as
                ' InvalidCastException from the String conversion.
                Return CType(Me(Me.tablePackSlipLines.UnitsColumn),String)
            End Get
            Set
                Me(Me.tablePackSlipLines.UnitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' LineQty, PrevQty, Description and ScanQty each get a null pair below. _Item and Units
        ''' have none.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsLineQtyNull() As Boolean
            Return Me.IsNull(Me.tablePackSlipLines.LineQtyColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLineQtyNull()
            Me(Me.tablePackSlipLines.LineQtyColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrevQtyNull() As Boolean
            Return Me.IsNull(Me.tablePackSlipLines.PrevQtyColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrevQtyNull()
            Me(Me.tablePackSlipLines.PrevQtyColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePackSlipLines.DescriptionColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablePackSlipLines.DescriptionColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsScanQtyNull() As Boolean
            Return Me.IsNull(Me.tablePackSlipLines.ScanQtyColumn)
        End Function
        
        ''' <summary>
        ''' After this call, ScanQty reads 0 again and IsScanQtyNull returns True.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScanQtyNull()
            Me(Me.tablePackSlipLines.ScanQtyColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' A line detail row. Only Qty has DBNull handling and a null pair. _Item and Value convert
    ''' straight to String, so a DBNull in either raises InvalidCastException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PackSlipLIDetailRow
        Inherits DataRow
        
        ''' <summary>
        ''' This is cached in the constructor the same way as in the other row classes. It gives the
        ''' accessors the typed column objects.
        ''' </summary>
        Private tablePackSlipLIDetail As PackSlipLIDetailDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor must run before the cast below, because it is what sets
            ' Me.Table.
            MyBase.New(rb)
            Me.tablePackSlipLIDetail = CType(Me.Table,PackSlipLIDetailDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property _Item() As String
            Get
                Return CType(Me(Me.tablePackSlipLIDetail._ItemColumn),String)
            End Get
            Set
                Me(Me.tablePackSlipLIDetail._ItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' VB names are not case-sensitive, so inside this property's setter the identifier value
        ''' names the implicit setter parameter, not the property. The assignment stores the
        ''' incoming value and does not recurse.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Return CType(Me(Me.tablePackSlipLIDetail.ValueColumn),String)
            End Get
            Set
                Me(Me.tablePackSlipLIDetail.ValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Qty is the one member of this row that checks for DBNull. A null value gives
        ''' StrongTypingException, not a raw cast error.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackSlipLIDetail.QtyColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Qty' in table 'PackSlipLIDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackSlipLIDetail.QtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsQtyNull is the guard for the Qty getter above. It tests the row's default version.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tablePackSlipLIDetail.QtyColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tablePackSlipLIDetail.QtyColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' A row for line updates. None of its getters handle DBNull, and no null pairs exist. A DBNull
    ''' in any of the four columns raises InvalidCastException from the conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UpdateLIRow
        Inherits DataRow
        
        Private tableUpdateLI As UpdateLIDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails with InvalidCastException unless the row belongs to an
            ' UpdateLIDataTable. This keeps the field's type valid for the accessors.
            Me.tableUpdateLI = CType(Me.Table,UpdateLIDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' The stored object is converted to Integer at run time. A DBNull here surfaces as
                ' InvalidCastException.
                Return CType(Me(Me.tableUpdateLI.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableUpdateLI.IDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                ' Inside the setter below, value again resolves to the setter's own parameter and
                ' not to this property.
                Return CType(Me(Me.tableUpdateLI.ValueColumn),String)
            End Get
            Set
                Me(Me.tableUpdateLI.ValueColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Double
            Get
                Return CType(Me(Me.tableUpdateLI.QtyColumn),Double)
            End Get
            Set
                Me(Me.tableUpdateLI.QtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CType from Object to Byte uses the runtime numeric conversion. A stored number outside 0
        ''' to 255 raises OverflowException, and a DBNull raises InvalidCastException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property SLType() As Byte
            Get
                Return CType(Me(Me.tableUpdateLI.SLTypeColumn),Byte)
            End Get
            Set
                Me(Me.tableUpdateLI.SLTypeColumn) = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A unit of measure row. ListID and UnitName convert directly with no DBNull handling.
    ''' Abbreviation, Ratio and Flag wrap DBNull failures in StrongTypingException and each has a
    ''' null pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UOMRow
        Inherits DataRow
        
        ''' <summary>
        ''' This is cached in the constructor and used by every accessor in this class.
        ''' </summary>
        Private tableUOM As UOMDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableUOM = CType(Me.Table,UOMDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ListID() As String
            Get
                ' If ListID holds DBNull, the String conversion throws InvalidCastException
                ' directly, since there is no Try here.
                Return CType(Me(Me.tableUOM.ListIDColumn),String)
            End Get
            Set
                Me(Me.tableUOM.ListIDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableUOM.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableUOM.UnitNameColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Abbreviation() As String
            Get
                Try 
                    Return CType(Me(Me.tableUOM.AbbreviationColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Abbreviation' in table 'UOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUOM.AbbreviationColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ratio is read as Double. DBNull becomes StrongTypingException, so callers doing
        ''' arithmetic with it should test IsRatioNull first.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Ratio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUOM.RatioColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Ratio' in table 'UOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUOM.RatioColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flag is a nullable Boolean column. A DBNull is reported as StrongTypingException, not as
        ''' False, so IsFlagNull is the only way to tell an unset flag apart.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Flag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUOM.FlagColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Flag' in table 'UOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUOM.FlagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Abbreviation, Ratio and Flag each get a null pair below. ListID and UnitName have none.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsAbbreviationNull() As Boolean
            Return Me.IsNull(Me.tableUOM.AbbreviationColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAbbreviationNull()
            Me(Me.tableUOM.AbbreviationColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRatioNull() As Boolean
            Return Me.IsNull(Me.tableUOM.RatioColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRatioNull()
            Me(Me.tableUOM.RatioColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagNull() As Boolean
            Return Me.IsNull(Me.tableUOM.FlagColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagNull()
            Me(Me.tableUOM.FlagColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' A discount item row with a Name and an optional Flag. Name converts directly, so a DBNull
    ''' name raises InvalidCastException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DiscountItemsRow
        Inherits DataRow
        
        ''' <summary>
        ''' This is cached in the constructor. It points to the DiscountItemsDataTable this row
        ''' belongs to.
        ''' </summary>
        Private tableDiscountItems As DiscountItemsDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiscountItems = CType(Me.Table,DiscountItemsDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableDiscountItems.NameColumn),String)
            End Get
            Set
                Me(Me.tableDiscountItems.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull Flag is not read as False. It raises StrongTypingException, so test IsFlagNull
        ''' first.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Flag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDiscountItems.FlagColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Flag' in table 'DiscountItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiscountItems.FlagColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagNull() As Boolean
            Return Me.IsNull(Me.tableDiscountItems.FlagColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagNull()
            Me(Me.tableDiscountItems.FlagColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SitesRow
        Inherits DataRow
        
        ''' <summary>
        ''' This is cached in the constructor and used by every typed accessor in the class.
        ''' NameHasChanges and QBD read through Me.Table instead, which is the same table object.
        ''' </summary>
        Private tableSites As SitesDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSites = CType(Me.Table,SitesDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ListID() As String
            Get
                ' ListID has no DBNull handler. A null value raises InvalidCastException from the
                ' String conversion.
                Return CType(Me(Me.tableSites.ListIDColumn),String)
            End Get
            Set
                Me(Me.tableSites.ListIDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableSites.NameColumn),String)
            End Get
            Set
                Me(Me.tableSites.NameColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Flag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSites.FlagColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Flag' in table 'Sites' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSites.FlagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' PID is optional. A DBNull is reported as StrongTypingException, and IsPIDNull is the
        ''' guard.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property PID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSites.PIDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PID' in table 'Sites' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSites.PIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ord is converted to Integer at run time. DBNull becomes StrongTypingException, so a
        ''' missing value cannot be read as 0 through this getter.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Ord() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSites.OrdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Ord' in table 'Sites' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSites.OrdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flag, PID and Ord are the three Sites columns with null pairs. ListID and Name have
        ''' none.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagNull() As Boolean
            Return Me.IsNull(Me.tableSites.FlagColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagNull()
            Me(Me.tableSites.FlagColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsPIDNull() As Boolean
            Return Me.IsNull(Me.tableSites.PIDColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPIDNull()
            Me(Me.tableSites.PIDColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdNull() As Boolean
            Return Me.IsNull(Me.tableSites.OrdColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdNull()
            Me(Me.tableSites.OrdColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This property has no DebuggerNonUserCode attribute, so the debugger stops in it. It
        ''' casts Me.Table to SitesDataTable rather than using the cached field, but both refer to
        ''' the same table.
        ''' </summary>
        Public ReadOnly Property NameHasChanges() As Boolean
            Get
                ' Three cases follow from the short-circuit order. A row with no Current version,
                ' such as a deleted row, gives False. A row with no Original version, such as one
                ' added since the last AcceptChanges, gives True. Only otherwise are both versions
                ' read. OrElse must stay short-circuit, because reading the Original version of a
                ' row that lacks one throws VersionNotFoundException. The test is Object.Equals,
                ' which compares text, not object identity. After AcceptChanges both versions hold
                ' the same value, so the result is False. Assigning a new string instance with the
                ' same text keeps it False.
                Return Me.HasVersion(DataRowVersion.Current) AndAlso (Not Me.HasVersion(DataRowVersion.Original) _
                            OrElse Not Object.Equals(Me(CType(Me.Table, SitesDataTable).NameColumn, DataRowVersion.Original), Me(CType(Me.Table, SitesDataTable).NameColumn, DataRowVersion.Current)))
            End Get
        End Property
        
        ''' <summary>
        ''' QBD returns the dataset that owns this row's table. If the table is not in a DataSet,
        ''' the result is Nothing. A DataSet of another type raises InvalidCastException.
        ''' </summary>
        Private ReadOnly Property QBD() As QBData
            Get
                Return CType(Me.Table.DataSet,QBData)
            End Get
        End Property
    End Class
    
End Class
