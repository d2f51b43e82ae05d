Option Strict Off
Option Explicit On

Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UserSetRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoginNull()
            Me(Me.tableUserSet.LoginColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUserSet.PasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPasswordNull()
            Me(Me.tableUserSet.PasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDspCntNull() As Boolean
            Return Me.IsNull(Me.tableUserSet.DspCntColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDspCntNull()
            Me(Me.tableUserSet.DspCntColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsersRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsers As UsersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsers = CType(Me.Table,UsersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableUsers.NameColumn),String)
            End Get
            Set
                Me(Me.tableUsers.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Password() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUsers.PasswordColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Password' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.PasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.ListSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.ListSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DetailSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.DetailSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DetailSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.DetailSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LISet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.LISetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LISet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.LISetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.UpdateSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.UpdateSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScannerSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.ScannerSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScannerSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.ScannerSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilterSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.FilterSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilterSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.FilterSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.DataSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.DataSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsers.UserSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserSet' in table 'Users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsers.UserSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUsers.PasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPasswordNull()
            Me(Me.tableUsers.PasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.ListSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListSetNull()
            Me(Me.tableUsers.ListSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetailSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.DetailSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetailSetNull()
            Me(Me.tableUsers.DetailSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLISetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.LISetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLISetNull()
            Me(Me.tableUsers.LISetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.UpdateSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateSetNull()
            Me(Me.tableUsers.UpdateSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScannerSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.ScannerSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScannerSetNull()
            Me(Me.tableUsers.ScannerSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilterSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.FilterSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilterSetNull()
            Me(Me.tableUsers.FilterSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.DataSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSetNull()
            Me(Me.tableUsers.DataSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserSetNull() As Boolean
            Return Me.IsNull(Me.tableUsers.UserSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserSetNull()
            Me(Me.tableUsers.UserSetColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UpdateTabRow
        Inherits Global.System.Data.DataRow
        
        Private tableUpdateTab As UpdateTabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUpdateTab = CType(Me.Table,UpdateTabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.UpdateOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateOn' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.UpdateOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.UpdateTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateType' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.UpdateTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoUpdate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.AutoUpdateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoUpdate' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.AutoUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GreyOnReports() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.GreyOnReportsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreyOnReports' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.GreyOnReportsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintNonScanable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.PrintNonScanableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintNonScanable' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.PrintNonScanableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoPackSlip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.AutoPackSlipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoPackSlip' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.AutoPackSlipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BackupPackSlip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.BackupPackSlipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackupPackSlip' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.BackupPackSlipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipDateSrc() As Short
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.ShipDateSrcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipDateSrc' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.ShipDateSrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LIOnToDo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.LIOnToDoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LIOnToDo' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.LIOnToDoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PickListLocation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.PickListLocationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PickListLocation' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.PickListLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToDoOnTaxError() As Boolean
            Get
                Return CType(Me(Me.tableUpdateTab.ToDoOnTaxErrorColumn),Boolean)
            End Get
            Set
                Me(Me.tableUpdateTab.ToDoOnTaxErrorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.SerialPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialPrefix' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.SerialPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LotPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.LotPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LotPrefix' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.LotPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonePrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.NonePrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NonePrefix' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.NonePrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnAccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.TxnAccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnAccount' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.TxnAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MemoSource() As Short
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.MemoSourceColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MemoSource' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.MemoSourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MemoText() As String
            Get
                Try 
                    Return CType(Me(Me.tableUpdateTab.MemoTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MemoText' in table 'UpdateTab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUpdateTab.MemoTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateOnNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.UpdateOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateOnNull()
            Me(Me.tableUpdateTab.UpdateOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateTypeNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.UpdateTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateTypeNull()
            Me(Me.tableUpdateTab.UpdateTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoUpdateNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.AutoUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoUpdateNull()
            Me(Me.tableUpdateTab.AutoUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreyOnReportsNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.GreyOnReportsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreyOnReportsNull()
            Me(Me.tableUpdateTab.GreyOnReportsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintNonScanableNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.PrintNonScanableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintNonScanableNull()
            Me(Me.tableUpdateTab.PrintNonScanableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoPackSlipNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.AutoPackSlipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoPackSlipNull()
            Me(Me.tableUpdateTab.AutoPackSlipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackupPackSlipNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.BackupPackSlipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackupPackSlipNull()
            Me(Me.tableUpdateTab.BackupPackSlipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipDateSrcNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.ShipDateSrcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipDateSrcNull()
            Me(Me.tableUpdateTab.ShipDateSrcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLIOnToDoNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.LIOnToDoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLIOnToDoNull()
            Me(Me.tableUpdateTab.LIOnToDoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPickListLocationNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.PickListLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPickListLocationNull()
            Me(Me.tableUpdateTab.PickListLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialPrefixNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.SerialPrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialPrefixNull()
            Me(Me.tableUpdateTab.SerialPrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLotPrefixNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.LotPrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLotPrefixNull()
            Me(Me.tableUpdateTab.LotPrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNonePrefixNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.NonePrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNonePrefixNull()
            Me(Me.tableUpdateTab.NonePrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTxnAccountNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.TxnAccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTxnAccountNull()
            Me(Me.tableUpdateTab.TxnAccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemoSourceNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.MemoSourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemoSourceNull()
            Me(Me.tableUpdateTab.MemoSourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemoTextNull() As Boolean
            Return Me.IsNull(Me.tableUpdateTab.MemoTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemoTextNull()
            Me(Me.tableUpdateTab.MemoTextColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TxnLineItemDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableTxnLineItemDetail As TxnLineItemDetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTxnLineItemDetail = CType(Me.Table,TxnLineItemDetailDataTable)
        End Sub
        
    End Class
    
End Class
