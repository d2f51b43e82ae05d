Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UpdateRow
        Inherits Global.System.Data.DataRow
        
        Private tableUpdate As UpdateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWhoNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.WhoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWhoNull()
            Me(Me.tableUpdate.WhoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableUpdate.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConversionNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.ConversionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConversionNull()
            Me(Me.tableUpdate.ConversionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.SiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNull()
            Me(Me.tableUpdate.SiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNameNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.SiteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNameNull()
            Me(Me.tableUpdate.SiteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrgSiteNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.OrgSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrgSiteNull()
            Me(Me.tableUpdate.OrgSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemTypeNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.ItemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemTypeNull()
            Me(Me.tableUpdate.ItemTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.BinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinNull()
            Me(Me.tableUpdate.BinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinNameNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.BinNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinNameNull()
            Me(Me.tableUpdate.BinNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrgBinNull() As Boolean
            Return Me.IsNull(Me.tableUpdate.OrgBinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrgBinNull()
            Me(Me.tableUpdate.OrgBinColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CFRemapRow
        Inherits Global.System.Data.DataRow
        
        Private tableCFRemap As CFRemapDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCFRemap = CType(Me.Table,CFRemapDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableCFRemap.NameColumn),String)
            End Get
            Set
                Me(Me.tableCFRemap.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Inv() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFRemap.InvColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inv' in table 'CFRemap' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFRemap.InvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NInv() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFRemap.NInvColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NInv' in table 'CFRemap' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFRemap.NInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ser() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFRemap.SerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ser' in table 'CFRemap' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFRemap.SerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFRemap.KitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kit' in table 'CFRemap' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFRemap.KitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNull() As Boolean
            Return Me.IsNull(Me.tableCFRemap.InvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNull()
            Me(Me.tableCFRemap.InvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNInvNull() As Boolean
            Return Me.IsNull(Me.tableCFRemap.NInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNInvNull()
            Me(Me.tableCFRemap.NInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerNull() As Boolean
            Return Me.IsNull(Me.tableCFRemap.SerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerNull()
            Me(Me.tableCFRemap.SerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKitNull() As Boolean
            Return Me.IsNull(Me.tableCFRemap.KitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKitNull()
            Me(Me.tableCFRemap.KitColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ItemListRow
        Inherits Global.System.Data.DataRow
        
        Private tableItemList As ItemListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemList = CType(Me.Table,ItemListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableItemList.NameColumn),String)
            End Get
            Set
                Me(Me.tableItemList.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF1() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF1' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF2() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF2' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF3() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF3' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF4() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF4' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF5() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF5' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF6() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF6' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF7() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF7' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF8() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF8' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF9() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF9' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF10() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF10' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF11() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF11' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF12() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF12' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF13() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF13' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF14() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF14' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF15() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF15' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF16() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF16' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CF17() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.CF17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CF17' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.CF17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HasSerial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemList.HasSerialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasSerial' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.HasSerialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HasLot() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemList.HasLotColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasLot' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.HasLotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemList.FlagColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flag' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UOM() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemList.UOMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UOM' in table 'ItemList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemList.UOMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableItemList.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableItemList.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF1Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF1Null()
            Me(Me.tableItemList.CF1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF2Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF2Null()
            Me(Me.tableItemList.CF2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF3Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF3Null()
            Me(Me.tableItemList.CF3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF4Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF4Null()
            Me(Me.tableItemList.CF4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF5Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF5Null()
            Me(Me.tableItemList.CF5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF6Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF6Null()
            Me(Me.tableItemList.CF6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF7Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF7Null()
            Me(Me.tableItemList.CF7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF8Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF8Null()
            Me(Me.tableItemList.CF8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF9Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF9Null()
            Me(Me.tableItemList.CF9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF10Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF10Null()
            Me(Me.tableItemList.CF10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF11Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF11Null()
            Me(Me.tableItemList.CF11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF12Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF12Null()
            Me(Me.tableItemList.CF12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF13Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF13Null()
            Me(Me.tableItemList.CF13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF14Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF14Null()
            Me(Me.tableItemList.CF14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF15Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF15Null()
            Me(Me.tableItemList.CF15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF16Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF16Null()
            Me(Me.tableItemList.CF16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCF17Null() As Boolean
            Return Me.IsNull(Me.tableItemList.CF17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCF17Null()
            Me(Me.tableItemList.CF17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHasSerialNull() As Boolean
            Return Me.IsNull(Me.tableItemList.HasSerialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHasSerialNull()
            Me(Me.tableItemList.HasSerialColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
