Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TransactionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsgNull()
            Me(Me.tableTransaction.MsgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableTransaction.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableTransaction.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCountNull() As Boolean
            Return Me.IsNull(Me.tableTransaction.ItemCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCountNull()
            Me(Me.tableTransaction.ItemCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalAmountNull() As Boolean
            Return Me.IsNull(Me.tableTransaction.TotalAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalAmountNull()
            Me(Me.tableTransaction.TotalAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOtherNull() As Boolean
            Return Me.IsNull(Me.tableTransaction.OtherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOtherNull()
            Me(Me.tableTransaction.OtherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPONNull() As Boolean
            Return Me.IsNull(Me.tableTransaction.PONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPONNull()
            Me(Me.tableTransaction.PONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TxnLineRow
        Inherits Global.System.Data.DataRow
        
        Private tableTxnLine As TxnLineDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTxnLine = CType(Me.Table,TxnLineDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.TxnIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnID' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.TxnIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.Other1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Other1' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.Other1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.Other2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Other2' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.Other2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.StatusColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsClosed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.IsClosedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsClosed' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.IsClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.BarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.BarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Button() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.ButtonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Button' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.ButtonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LineQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.LineQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LineQty' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.LineQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrevQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.PrevQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrevQty' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.PrevQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScanQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.ScanQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScanQty' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.ScanQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.RemQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemQty' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.RemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HasSerial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.HasSerialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasSerial' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.HasSerialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HasLot() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.HasLotColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasLot' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.HasLotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Conversion() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.ConversionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Conversion' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.ConversionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.SNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SName' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.SNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Site() As String
            Get
                Return CType(Me(Me.tableTxnLine.SiteColumn),String)
            End Get
            Set
                Me(Me.tableTxnLine.SiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.SiteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteName' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.SiteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.BinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bin' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.BinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTxnLine.BinNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinName' in table 'TxnLine' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTxnLine.BinNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTxnIDNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.TxnIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTxnIDNull()
            Me(Me.tableTxnLine.TxnIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTxnLine.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableTxnLine.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTxnLine.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther1Null() As Boolean
            Return Me.IsNull(Me.tableTxnLine.Other1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther1Null()
            Me(Me.tableTxnLine.Other1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther2Null() As Boolean
            Return Me.IsNull(Me.tableTxnLine.Other2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther2Null()
            Me(Me.tableTxnLine.Other2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableTxnLine.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsClosedNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.IsClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsClosedNull()
            Me(Me.tableTxnLine.IsClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNull()
            Me(Me.tableTxnLine.LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.BarcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcodeNull()
            Me(Me.tableTxnLine.BarcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsButtonNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.ButtonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetButtonNull()
            Me(Me.tableTxnLine.ButtonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLineQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.LineQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLineQtyNull()
            Me(Me.tableTxnLine.LineQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrevQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.PrevQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrevQtyNull()
            Me(Me.tableTxnLine.PrevQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScanQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.ScanQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScanQtyNull()
            Me(Me.tableTxnLine.ScanQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemQtyNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.RemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemQtyNull()
            Me(Me.tableTxnLine.RemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHasSerialNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.HasSerialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHasSerialNull()
            Me(Me.tableTxnLine.HasSerialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHasLotNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.HasLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHasLotNull()
            Me(Me.tableTxnLine.HasLotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableTxnLine.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConversionNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.ConversionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConversionNull()
            Me(Me.tableTxnLine.ConversionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.SNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSNameNull()
            Me(Me.tableTxnLine.SNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.SiteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNameNull()
            Me(Me.tableTxnLine.SiteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.BinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinNull()
            Me(Me.tableTxnLine.BinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinNameNull() As Boolean
            Return Me.IsNull(Me.tableTxnLine.BinNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinNameNull()
            Me(Me.tableTxnLine.BinNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Friend ReadOnly Property isAutoPrompt(ByVal LI As LineItemDetailType) As Boolean
            Get
                If LI.IsAutoPrompt Then
                    If Me.HasSerial AndAlso LI.IsSerial Then
                        Return True
                    End If
                    If Me.HasLot AndAlso LI.IsLot Then
                        Return True
                    End If
                End If
                Return False
            End Get
        End Property
        
        Public ReadOnly Property SerialLotHasChanges() As Boolean
            Get
                If Me.HasVersion(Global.System.Data.DataRowVersion.Original) Then
                    Dim lineTable As TxnLineDataTable = CType(Me.Table, TxnLineDataTable)
                    If Object.Equals(Me(lineTable.HasSerialColumn, Global.System.Data.DataRowVersion.Original), Me(lineTable.HasSerialColumn, Global.System.Data.DataRowVersion.Current)) AndAlso Object.Equals(Me(lineTable.HasLotColumn, Global.System.Data.DataRowVersion.Original), Me(lineTable.HasLotColumn, Global.System.Data.DataRowVersion.Current)) Then
                        Return False
                    End If
                    Return True
                End If
                Return True
            End Get
        End Property
        
        Public Sub UpdateItemList()
            If Me.SerialLotHasChanges Then
                Dim itemRow As ItemListRow = Nothing
                Try
                    itemRow = Me.DS.ItemList.FindByName(Me.Name)
                Catch ex As Global.System.Exception
                End Try
                If itemRow IsNot Nothing Then
                    If itemRow.HasSerial <> Me.HasSerial Then
                        itemRow.HasSerial = Me.HasSerial
                    End If
                    If itemRow.HasLot <> Me.HasLot Then
                        itemRow.HasLot = Me.HasLot
                    End If
                End If
            End If
        End Sub
        
        Public ReadOnly Property DS() As QBData
            Get
                Return CType(Me.Table, TxnLineDataTable).DS
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QBFileInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableQBFileInfo As QBFileInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQBFileInfo = CType(Me.Table,QBFileInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QBFilePath() As String
            Get
                Try 
                    Return CType(Me(Me.tableQBFileInfo.QBFilePathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QBFilePath' in table 'QBFileInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBFileInfo.QBFilePathColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
