' Extends the typed DataSet QBData with hand-written behaviour on its row classes alongside
' strongly typed column accessors. A site row pushes its current Name into the SiteName column of
' every row in five other tables whose Site matches its ListID. A transaction line total row gives
' typed access to its columns and checks whether its serial/lot flags differ from their original
' values. When they differ, it copies the flags to the matching ItemList row. NoQtyItemsRow is a
' small typed row, and TransactionRowChangeEvent carries a TransactionRow and the DataRowAction
' applied to it to event handlers.
Partial Public Class QBData
    Inherits System.Data.DataSet

    Partial Public Class SitesRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Runs only when NameHasChanges is true, then rewrites SiteName in five tables reachable
        ''' through QBD, in a fixed order. Each table gets its own Try with an empty Catch. A table
        ''' that throws, for example one without a Site or SiteName column or a null QBD member, is
        ''' skipped silently and the remaining tables are still updated. Nothing reports which
        ''' tables were updated, so a caller can't tell a partial update from a full one.
        ''' </summary>
        Public Sub UpdateDataSetSiteNames()
            If NameHasChanges Then
                Try
                    ' TxnLine goes first; any failure here is swallowed before LineDetailData is
                    ' tried.
                    UpdateTableSites(QBD.TxnLine)
                Catch ex As Exception
                End Try
                Try
                    ' Same pattern as above; a failure in one table never blocks the next.
                    UpdateTableSites(QBD.LineDetailData)
                Catch ex As Exception
                End Try
                Try
                    ' Packing slip detail rows are handled independently of the packing slip lines
                    ' that follow.
                    UpdateTableSites(QBD.PackSlipLIDetail)
                Catch ex As Exception
                End Try
                Try
                    ' Each Try wraps a single table, so rows updated in earlier tables stay
                    ' changed even if this one fails.
                    UpdateTableSites(QBD.PackSlipLines)
                Catch ex As Exception
                End Try
                Try
                    ' ScanErrors is last; with the Catch empty, an exception here leaves the
                    ' method with no sign of it.
                    UpdateTableSites(QBD.ScanErrors)
                Catch ex As Exception
                End Try
            End If
        End Sub
        ''' <summary>
        ''' Finds the rows of t whose Site equals this row's ListID and overwrites their SiteName
        ''' with this row's Name. If t has no Site column, the filter expression fails and the
        ''' exception goes back to UpdateDataSetSiteNames, which discards it. Each assignment goes
        ''' through the DataRow indexer, so the touched rows take part in normal change tracking.
        ''' </summary>
        Private Sub UpdateTableSites(ByVal t As DataTable)
            ' Single quotes in ListID are doubled so the value stays one string literal inside the
            ' DataTable.Select filter. A ListID of A'B becomes the filter Site = 'A''B', which
            ' matches rows whose Site is exactly A'B; without the doubling the quote would end the
            ' literal early and the expression would not parse.
            For Each row As DataRow In t.Select("Site = '" & Replace(ListID, "'", "''") & "'")
                ' Name is read once per matching row; if Name is DBNull its getter (not shown)
                ' decides what happens, and any exception ends the loop with earlier rows already
                ' changed.
                row("SiteName") = Name
            Next
        End Sub
    End Class


    ''' <summary>
    ''' Typed row for the TxnLineTotal table. Every column has a property that casts the stored
    ''' object, plus an IsXNull/SetXNull pair. Hand-written members on top of that relate the
    ''' serial/lot flags to a line item detail and to the ItemList table.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TxnLineTotalRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Holds the owning table, cast once in the constructor, so each accessor can reach its
        ''' DataColumn objects without another cast.
        ''' </summary>
        Private tableTxnLineTotal As TxnLineTotalDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the builder produced this row for a table
            ' that isn't a TxnLineTotalDataTable, so the row can only be built by that table.
            Me.tableTxnLineTotal = CType(Me.Table, TxnLineTotalDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TxnID() As String
            Get
                Try
                    ' Casting a DBNull cell to String throws InvalidCastException, which is
                    ' rethrown as StrongTypingException with the column and table named. Callers
                    ' should test IsTxnIDNull before reading a column that may be empty.
                    Return CType(Me(Me.tableTxnLineTotal.TxnIDColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'TxnID' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes through the DataRow indexer, so the usual column validation and RowState
                ' change tracking apply.
                Me(Me.tableTxnLineTotal.TxnIDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Name() As String
            Get
                Try
                    ' Same DBNull-to-StrongTypingException translation as TxnID. SitesRow has its
                    ' own Name, so this one is the line's Name column, which UpdateItemList uses
                    ' as the ItemList lookup key.
                    Return CType(Me(Me.tableTxnLineTotal.NameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Name' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.NameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.DescriptionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Description' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.DescriptionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Type() As String
            Get
                Try
                    ' Only InvalidCastException is translated; any other exception from the cast
                    ' passes through unchanged.
                    Return CType(Me(Me.tableTxnLineTotal.TypeColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Type' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.TypeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Other1() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.Other1Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Other1' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.Other1Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Other2() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.Other2Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Other2' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.Other2Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Status() As Byte
            Get
                Try
                    ' Status is typed as Byte, so the stored value must fit 0 to 255 when read
                    ' through this property; a DBNull cell throws StrongTypingException like the
                    ' string columns.
                    Return CType(Me(Me.tableTxnLineTotal.StatusColumn), Byte)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Status' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableTxnLineTotal.StatusColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IsClosed() As Boolean
            Get
                Try
                    ' A Boolean cannot hold DBNull, so an empty IsClosed cell throws instead of
                    ' reading as False; test IsIsClosedNull first when the cell may be unset.
                    Return CType(Me(Me.tableTxnLineTotal.IsClosedColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'IsClosed' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTxnLineTotal.IsClosedColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Location() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.LocationColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Location' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.LocationColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.BarcodeColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Barcode' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.BarcodeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Button() As Boolean
            Get
                Try
                    ' Like every Boolean accessor here, an unset Button cell throws instead of
                    ' defaulting to False.
                    Return CType(Me(Me.tableTxnLineTotal.ButtonColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Button' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTxnLineTotal.ButtonColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LineQty() As Double
            Get
                Try
                    ' The quantity columns are Double; an empty cell throws instead of reading as
                    ' 0, so arithmetic on them needs an IsLineQtyNull-style check first.
                    Return CType(Me(Me.tableTxnLineTotal.LineQtyColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'LineQty' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableTxnLineTotal.LineQtyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PrevQty() As Double
            Get
                Try
                    ' Same rule as LineQty: DBNull throws and is never treated as zero.
                    Return CType(Me(Me.tableTxnLineTotal.PrevQtyColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'PrevQty' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableTxnLineTotal.PrevQtyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ScanQty() As Double
            Get
                Try
                    ' Same rule as LineQty: DBNull throws and is never treated as zero.
                    Return CType(Me(Me.tableTxnLineTotal.ScanQtyColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ScanQty' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableTxnLineTotal.ScanQtyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemQty() As Double
            Get
                Try
                    ' Same rule as LineQty: DBNull throws and is never treated as zero.
                    Return CType(Me(Me.tableTxnLineTotal.RemQtyColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'RemQty' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableTxnLineTotal.RemQtyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property HasSerial() As Boolean
            Get
                Try
                    ' HasSerial is read by isAutoPrompt, SerialLotHasChanges and UpdateItemList;
                    ' isAutoPrompt and UpdateItemList go through this getter, so a DBNull here
                    ' surfaces as StrongTypingException in those callers.
                    Return CType(Me(Me.tableTxnLineTotal.HasSerialColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'HasSerial' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTxnLineTotal.HasSerialColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property HasLot() As Boolean
            Get
                Try
                    ' HasLot is read by the same three members as HasSerial and throws the same
                    ' way when DBNull.
                    Return CType(Me(Me.tableTxnLineTotal.HasLotColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'HasLot' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTxnLineTotal.HasLotColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Unit() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.UnitColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Unit' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.UnitColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Conversion() As Double
            Get
                Try
                    ' Conversion is a Double read like the quantities; an unset cell throws rather
                    ' than reading as 0.
                    Return CType(Me(Me.tableTxnLineTotal.ConversionColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Conversion' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableTxnLineTotal.ConversionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property SName() As String
            Get
                Try
                    ' Same DBNull translation as the other string columns.
                    Return CType(Me(Me.tableTxnLineTotal.SNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'SName' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.SNameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Bin() As String
            Get
                Try
                    ' Same DBNull translation as the other string columns.
                    Return CType(Me(Me.tableTxnLineTotal.BinColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Bin' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.BinColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BinName() As String
            Get
                Try
                    Return CType(Me(Me.tableTxnLineTotal.BinNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'BinName' in table 'TxnLineTotal' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTxnLineTotal.BinNameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTxnIDNull() As Boolean
            ' Asks the row directly whether the cell holds DBNull. Unlike the getter, it never
            ' throws for an empty cell, so it is the guard to use before reading TxnID.
            Return Me.IsNull(Me.tableTxnLineTotal.TxnIDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTxnIDNull()
            ' Stores DBNull.Value in the cell; from then on the TxnID getter throws until a real
            ' value is assigned.
            Me(Me.tableTxnLineTotal.TxnIDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.NameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNameNull()
            Me(Me.tableTxnLineTotal.NameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.DescriptionColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescriptionNull()
            Me(Me.tableTxnLineTotal.DescriptionColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.TypeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTypeNull()
            Me(Me.tableTxnLineTotal.TypeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOther1Null() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.Other1Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOther1Null()
            Me(Me.tableTxnLineTotal.Other1Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOther2Null() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.Other2Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOther2Null()
            Me(Me.tableTxnLineTotal.Other2Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatusNull() As Boolean
            ' Check this before reading Status, since the Byte getter cannot return an empty
            ' value.
            Return Me.IsNull(Me.tableTxnLineTotal.StatusColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatusNull()
            Me(Me.tableTxnLineTotal.StatusColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIsClosedNull() As Boolean
            ' Guard for the IsClosed getter, which throws on DBNull.
            Return Me.IsNull(Me.tableTxnLineTotal.IsClosedColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIsClosedNull()
            Me(Me.tableTxnLineTotal.IsClosedColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.LocationColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLocationNull()
            Me(Me.tableTxnLineTotal.LocationColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.BarcodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBarcodeNull()
            Me(Me.tableTxnLineTotal.BarcodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsButtonNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.ButtonColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetButtonNull()
            Me(Me.tableTxnLineTotal.ButtonColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLineQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.LineQtyColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLineQtyNull()
            Me(Me.tableTxnLineTotal.LineQtyColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPrevQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.PrevQtyColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPrevQtyNull()
            Me(Me.tableTxnLineTotal.PrevQtyColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScanQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.ScanQtyColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScanQtyNull()
            Me(Me.tableTxnLineTotal.ScanQtyColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRemQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.RemQtyColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRemQtyNull()
            Me(Me.tableTxnLineTotal.RemQtyColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHasSerialNull() As Boolean
            ' Guard for HasSerial; isAutoPrompt and UpdateItemList read that flag without checking
            ' it first.
            Return Me.IsNull(Me.tableTxnLineTotal.HasSerialColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHasSerialNull()
            ' Setting HasSerial to DBNull changes the value SerialLotHasChanges compares, so
            ' UpdateItemList treats it as a change.
            Me(Me.tableTxnLineTotal.HasSerialColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHasLotNull() As Boolean
            ' Guard for HasLot, read unchecked by the same members as HasSerial.
            Return Me.IsNull(Me.tableTxnLineTotal.HasLotColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHasLotNull()
            Me(Me.tableTxnLineTotal.HasLotColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.UnitColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUnitNull()
            Me(Me.tableTxnLineTotal.UnitColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsConversionNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.ConversionColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetConversionNull()
            Me(Me.tableTxnLineTotal.ConversionColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.SNameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSNameNull()
            Me(Me.tableTxnLineTotal.SNameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBinNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.BinColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBinNull()
            Me(Me.tableTxnLineTotal.BinColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBinNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLineTotal.BinNameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBinNameNull()
            Me(Me.tableTxnLineTotal.BinNameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Read as row.isAutoPrompt(LI). It returns True only when LI
        ''' asks for auto-prompt and the row and LI both carry serial tracking, or both carry lot
        ''' tracking. A row with HasSerial only and an LI with IsLot only returns False. HasSerial
        ''' is read first and HasLot only if that check fails; a DBNull in whichever flag gets read
        ''' throws StrongTypingException.
        ''' </summary>
        Friend ReadOnly Property isAutoPrompt(ByVal LI As LineItemDetailType) As Boolean
            Get
                ' When LI.IsAutoPrompt is False, neither flag on this row is read, so DBNull flags
                ' can't throw on that path. A null LI throws NullReferenceException here.
                If LI.IsAutoPrompt Then
                    ' AndAlso reads this row's HasSerial before LI.IsSerial and skips LI.IsSerial
                    ' when HasSerial is False.
                    If HasSerial AndAlso LI.IsSerial Then Return True
                    If HasLot AndAlso LI.IsLot Then Return True
                End If
                ' Reached when auto-prompt is off or neither tracking kind matches. For example,
                ' HasSerial=True and HasLot=False with an LI where IsSerial=False and IsLot=True
                ' fails both tests and returns False.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Reports whether HasSerial or HasLot differs from the value the row had when changes were
        ''' last accepted. A row with no Original version, such as one added but not yet accepted,
        ''' counts as changed. That makes UpdateItemList treat new lines as needing a sync.
        ''' </summary>
        Public ReadOnly Property SerialLotHasChanges() As Boolean
            Get
                ' Only rows that have been loaded or accepted carry an Original version; without
                ' one the block is skipped and the property falls through to True.
                If (Me.HasVersion(DataRowVersion.Original)) Then
                    ' Reaches the columns through Me.Table cast again; this is the same table held
                    ' in tableTxnLineTotal.
                    With CType(Me.Table, TxnLineTotalDataTable)
                        ' Object.Equals compares the boxed values, so two DBNulls count as equal
                        ' and True vs True matches. If Original HasSerial=False and Current
                        ' HasSerial=True, this test fails and the property returns True even when
                        ' HasLot is unchanged.
                        If Object.Equals(Me(.HasSerialColumn, DataRowVersion.Original), Me(.HasSerialColumn, DataRowVersion.Current)) AndAlso _
                            Object.Equals(Me(.HasLotColumn, DataRowVersion.Original), Me(.HasLotColumn, DataRowVersion.Current)) Then Return False

                    End With

                End If
                ' Reached when either flag differs or there is no Original version to compare
                ' against.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' When the serial/lot flags count as changed, copies this line's HasSerial and HasLot onto
        ''' the ItemList row found by this line's Name. A failed lookup leaves nothing changed, and
        ''' no error is raised. The flags are read outside any Try, so a DBNull HasSerial or HasLot
        ''' still throws StrongTypingException once a matching item is found.
        ''' </summary>
        Public Sub UpdateItemList()
            If Me.SerialLotHasChanges Then
                Dim il As ItemListRow = Nothing
                Try
                    ' Any exception in the lookup leaves il as Nothing: a DBNull Name, a row not
                    ' attached to a QBData data set, or an error inside FindByName. The Catch is
                    ' empty, so the method then quietly does nothing.
                    il = CType(Me.Table.DataSet, QBData).ItemList.FindByName(Name)
                Catch ex As Exception
                End Try
                ' No matching item row means no write.
                If il IsNot Nothing Then
                    ' Compares before assigning so the item row is written only when its flag
                    ' actually differs.
                    If il.HasSerial <> HasSerial Then il.HasSerial = HasSerial
                    ' HasLot is handled separately from HasSerial, so one flag can change while
                    ' the other is left as it was.
                    If il.HasLot <> HasLot Then il.HasLot = HasLot
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Typed row for the NoQtyItems table, holding a Name and a nullable Flag.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class NoQtyItemsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Owning table, cast once in the constructor the same way as tableTxnLineTotal.
        ''' </summary>
        Private tableNoQtyItems As NoQtyItemsDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNoQtyItems = CType(Me.Table, NoQtyItemsDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Name() As String
            Get
                ' Unlike the other accessors here, Name has no Try. A DBNull Name throws
                ' InvalidCastException itself rather than StrongTypingException, and there is no
                ' IsNameNull helper.
                Return CType(Me(Me.tableNoQtyItems.NameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableNoQtyItems.NameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Flag() As Boolean
            Get
                Try
                    ' An unset Flag throws StrongTypingException instead of reading as False;
                    ' check IsFlagNull first.
                    Return CType(Me(Me.tableNoQtyItems.FlagColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Flag' in table 'NoQtyItems' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNoQtyItems.FlagColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFlagNull() As Boolean
            Return Me.IsNull(Me.tableNoQtyItems.FlagColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFlagNull()
            ' After this, the Flag getter throws until a Boolean is stored again.
            Me(Me.tableNoQtyItems.FlagColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event arguments that pair a TransactionRow with the DataRowAction applied to it. Both are
    ''' fixed in the constructor and exposed read-only, so handlers cannot swap the row or the
    ''' action.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TransactionRowChangeEvent
        Inherits System.EventArgs

        ''' <summary>
        ''' The row is held by reference, so handlers see its live contents rather than a snapshot.
        ''' </summary>
        Private eventRow As TransactionRow

        ''' <summary>
        ''' Describes what happened to the row, such as Add, Change or Delete, as DataRowAction
        ''' defines it.
        ''' </summary>
        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As TransactionRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            ' No null check: a Nothing row is stored as given and returned by Row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As TransactionRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
