Option Strict Off
Option Explicit On

Partial Public Class QBData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ItemListRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHasLotNull() As Boolean
            Return Me.IsNull(Me.tableItemList.HasLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHasLotNull()
            Me(Me.tableItemList.HasLotColumn) = System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlagNull() As Boolean
            Return Me.IsNull(Me.tableItemList.FlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlagNull()
            Me(Me.tableItemList.FlagColumn) = System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUOMNull() As Boolean
            Return Me.IsNull(Me.tableItemList.UOMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUOMNull()
            Me(Me.tableItemList.UOMColumn) = System.Convert.DBNull
        End Sub
        
        Public Overloads Sub UpdateTxnItems()
            If SerialLotHasChanges Then
                Dim dtNew As TxnLineDataTable = Nothing
                Try
                    dtNew = DirectCast(Me.Table.DataSet, QBData).TxnLine
                Catch ex As Exception
                End Try
                If Not dtNew Is Nothing Then
                    For Each r As System.Data.DataRow In dtNew.Select("Name = '" + Me.Name.Replace("'", "''") + "'")
                        Dim row As TxnLineRow = DirectCast(r, TxnLineRow)
                        If row.HasSerial <> Me.HasSerial Then
                            row.HasSerial = Me.HasSerial
                        End If
                        If row.HasLot <> Me.HasLot Then
                            row.HasLot = Me.HasLot
                        End If
                    Next
                End If
                Dim dtNew1 As TxnLineTotalDataTable = Nothing
                Try
                    dtNew1 = DirectCast(Me.Table.DataSet, QBData).TxnLineTotal
                Catch ex As Exception
                End Try
                If Not dtNew1 Is Nothing Then
                    For Each r As System.Data.DataRow In dtNew1.Select("Name = '" + Me.Name.Replace("'", "''") + "'")
                        Dim row As TxnLineTotalRow = DirectCast(r, TxnLineTotalRow)
                        If row.HasSerial <> Me.HasSerial Then
                            row.HasSerial = Me.HasSerial
                        End If
                        If row.HasLot <> Me.HasLot Then
                            row.HasLot = Me.HasLot
                        End If
                    Next
                End If
            End If
        End Sub
        
        Public ReadOnly Property SerialLotHasChanges() As Boolean
            Get
                If Me.HasVersion(System.Data.DataRowVersion.Current) Then
                    If Me.HasVersion(System.Data.DataRowVersion.Original) Then
                        With CType(Me.Table, ItemListDataTable)
                            If Object.Equals(Me(.HasSerialColumn, System.Data.DataRowVersion.Original), Me(.HasSerialColumn, System.Data.DataRowVersion.Current)) AndAlso Object.Equals(Me(.HasLotColumn, System.Data.DataRowVersion.Original), Me(.HasLotColumn, System.Data.DataRowVersion.Current)) Then
                                Return False
                            Else
                                Return True
                            End If
                        End With
                    Else
                        Return True
                    End If
                Else
                    Return False
                End If
            End Get
        End Property
        
        Public ReadOnly Property SLType() As SerialLotType
            Get
                If Me.HasSerial Then
                    Return SerialLotType.Serial
                ElseIf Me.HasLot Then
                    Return SerialLotType.Lot
                Else
                    Return SerialLotType.None
                End If
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LineDetailDataRow
        Inherits Global.System.Data.DataRow
        
        Private tableLineDetailData As LineDetailDataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLineDetailData = CType(Me.Table,LineDetailDataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Item() As String
            Get
                Return CType(Me(Me.tableLineDetailData._ItemColumn),String)
            End Get
            Set
                Me(Me.tableLineDetailData._ItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TStamp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.TStampColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TStamp' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.TStampColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnID() As String
            Get
                Return CType(Me(Me.tableLineDetailData.TxnIDColumn),String)
            End Get
            Set
                Me(Me.tableLineDetailData.TxnIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Return CType(Me(Me.tableLineDetailData.ValueColumn),String)
            End Get
            Set
                Me(Me.tableLineDetailData.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefN() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.RefNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefN' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.RefNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entity() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.EntityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entity' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.EntityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Class() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.ClassColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Class' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.ClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnDeleted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.TxnDeletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnDeleted' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.TxnDeletedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Site() As String
            Get
                Return CType(Me(Me.tableLineDetailData.SiteColumn),String)
            End Get
            Set
                Me(Me.tableLineDetailData.SiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.SiteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteName' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.SiteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UQty() As Double
            Get
                Return CType(Me(Me.tableLineDetailData.UQtyColumn),Double)
            End Get
            Set
                Me(Me.tableLineDetailData.UQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bin() As String
            Get
                Return CType(Me(Me.tableLineDetailData.BinColumn),String)
            End Get
            Set
                Me(Me.tableLineDetailData.BinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineDetailData.BinNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinName' in table 'LineDetailData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineDetailData.BinNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableLineDetailData.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTStampNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.TStampColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTStampNull()
            Me(Me.tableLineDetailData.TStampColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefNNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.RefNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefNNull()
            Me(Me.tableLineDetailData.RefNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.EntityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNull()
            Me(Me.tableLineDetailData.EntityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_ClassNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.ClassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_ClassNull()
            Me(Me.tableLineDetailData.ClassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTxnDeletedNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.TxnDeletedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTxnDeletedNull()
            Me(Me.tableLineDetailData.TxnDeletedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNameNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.SiteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNameNull()
            Me(Me.tableLineDetailData.SiteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinNameNull() As Boolean
            Return Me.IsNull(Me.tableLineDetailData.BinNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinNameNull()
            Me(Me.tableLineDetailData.BinNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Selector2Row
        Inherits Global.System.Data.DataRow
        
        Private tableSelector2 As Selector2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSelector2 = CType(Me.Table,Selector2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSelector2.TxnIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnID' in table 'Selector2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSelector2.TxnIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTxnIDNull() As Boolean
            Return Me.IsNull(Me.tableSelector2.TxnIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTxnIDNull()
            Me(Me.tableSelector2.TxnIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PackslipRow
        Inherits Global.System.Data.DataRow
        
        Private tablePackslip As PackslipDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePackslip = CType(Me.Table,PackslipDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefN() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.RefNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefN' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.RefNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entity() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.EntityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entity' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.EntityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Class() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.ClassColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Class' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.ClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1City() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1City' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1Line1' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1Line2' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1Line3' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1Line3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1Line4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1Line4' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1Line4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1State() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1State' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr1Zip() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr1ZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr1Zip' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr1ZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2City() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2City' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2Line1' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2Line2' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2Line3' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2Line3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2Line4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2Line4' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2Line4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2State() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2State' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Addr2Zip() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.Addr2ZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Addr2Zip' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.Addr2ZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.DDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DDate' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.DDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.ShipMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipMethod' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.ShipMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Msg() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackslip.MsgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msg' in table 'Packslip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackslip.MsgColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
