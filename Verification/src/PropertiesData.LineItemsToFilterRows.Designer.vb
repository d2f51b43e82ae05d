Option Strict Off
Option Explicit On

Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ScannerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SendAck() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableScanner.SendAckColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SendAck' in table 'Scanner' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableScanner.SendAckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableScanner.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTypeNull()
            Me(Me.tableScanner.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManualEntryNull() As Boolean
            Return Me.IsNull(Me.tableScanner.ManualEntryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManualEntryNull()
            Me(Me.tableScanner.ManualEntryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPortNull() As Boolean
            Return Me.IsNull(Me.tableScanner.PortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPortNull()
            Me(Me.tableScanner.PortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBaudRateNull() As Boolean
            Return Me.IsNull(Me.tableScanner.BaudRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBaudRateNull()
            Me(Me.tableScanner.BaudRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataBitNull() As Boolean
            Return Me.IsNull(Me.tableScanner.DataBitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataBitNull()
            Me(Me.tableScanner.DataBitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsParityNull() As Boolean
            Return Me.IsNull(Me.tableScanner.ParityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetParityNull()
            Me(Me.tableScanner.ParityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStopBitNull() As Boolean
            Return Me.IsNull(Me.tableScanner.StopBitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStopBitNull()
            Me(Me.tableScanner.StopBitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFlowNull() As Boolean
            Return Me.IsNull(Me.tableScanner.FlowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFlowNull()
            Me(Me.tableScanner.FlowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBreakCRLFNull() As Boolean
            Return Me.IsNull(Me.tableScanner.BreakCRLFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBreakCRLFNull()
            Me(Me.tableScanner.BreakCRLFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSendAckNull() As Boolean
            Return Me.IsNull(Me.tableScanner.SendAckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSendAckNull()
            Me(Me.tableScanner.SendAckColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LineItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLineItems As LineItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLineItems = CType(Me.Table,LineItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLineItems.SerialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serial' in table 'LineItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineItems.SerialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LotNumber() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLineItems.LotNumberColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LotNumber' in table 'LineItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineItems.LotNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoPrompt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLineItems.AutoPromptColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoPrompt' in table 'LineItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineItems.AutoPromptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNull() As Boolean
            Return Me.IsNull(Me.tableLineItems.SerialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNull()
            Me(Me.tableLineItems.SerialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLotNumberNull() As Boolean
            Return Me.IsNull(Me.tableLineItems.LotNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLotNumberNull()
            Me(Me.tableLineItems.LotNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoPromptNull() As Boolean
            Return Me.IsNull(Me.tableLineItems.AutoPromptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoPromptNull()
            Me(Me.tableLineItems.AutoPromptColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ItemFilterRow
        Inherits Global.System.Data.DataRow
        
        Private tableItemFilter As ItemFilterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemFilter = CType(Me.Table,ItemFilterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemInvColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInv' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNInv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemNInvColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNInv' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemNInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemSer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemSerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemSer' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemSerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemOther() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemOtherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemOther' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemOtherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemFAs() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemFAsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemFAs' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemFAsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemAsm() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemAsmColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemAsm' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemAsmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemGroup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemFilter.ItemGroupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemGroup' in table 'ItemFilter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemFilter.ItemGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInvNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInvNull()
            Me(Me.tableItemFilter.ItemInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNInvNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemNInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNInvNull()
            Me(Me.tableItemFilter.ItemNInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemSerNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemSerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemSerNull()
            Me(Me.tableItemFilter.ItemSerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemOtherNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemOtherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemOtherNull()
            Me(Me.tableItemFilter.ItemOtherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemFAsNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemFAsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemFAsNull()
            Me(Me.tableItemFilter.ItemFAsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemAsmNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemAsmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemAsmNull()
            Me(Me.tableItemFilter.ItemAsmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemGroupNull() As Boolean
            Return Me.IsNull(Me.tableItemFilter.ItemGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemGroupNull()
            Me(Me.tableItemFilter.ItemGroupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ColorRow
        Inherits Global.System.Data.DataRow
        
        Private tableColor As ColorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableColor = CType(Me.Table,ColorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonScanFore() As Integer
            Get
                Return CType(Me(Me.tableColor.NonScanForeColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.NonScanForeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonScanBack() As Integer
            Get
                Return CType(Me(Me.tableColor.NonScanBackColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.NonScanBackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletedFore() As Integer
            Get
                Return CType(Me(Me.tableColor.CompletedForeColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.CompletedForeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletedBack() As Integer
            Get
                Return CType(Me(Me.tableColor.CompletedBackColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.CompletedBackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OverFore() As Integer
            Get
                Return CType(Me(Me.tableColor.OverForeColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.OverForeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OverBack() As Integer
            Get
                Return CType(Me(Me.tableColor.OverBackColumn),Integer)
            End Get
            Set
                Me(Me.tableColor.OverBackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonScanOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableColor.NonScanOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NonScanOn' in table 'Color' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableColor.NonScanOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ColorsLIOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableColor.ColorsLIOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColorsLIOn' in table 'Color' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableColor.ColorsLIOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNonScanOnNull() As Boolean
            Return Me.IsNull(Me.tableColor.NonScanOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNonScanOnNull()
            Me(Me.tableColor.NonScanOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColorsLIOnNull() As Boolean
            Return Me.IsNull(Me.tableColor.ColorsLIOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColorsLIOnNull()
            Me(Me.tableColor.ColorsLIOnColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FilterRow
        Inherits Global.System.Data.DataRow
        
        Private tableFilter As FilterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFilter = CType(Me.Table,FilterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BeepOff() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.BeepOffColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BeepOff' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.BeepOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipVia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.ShipViaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipVia' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.ShipViaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TBPrintOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.TBPrintOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TBPrintOn' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.TBPrintOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TBPrintDir() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.TBPrintDirColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TBPrintDir' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.TBPrintDirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.SiteOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteOn' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.SiteOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteUnknown() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.SiteUnknownColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteUnknown' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.SiteUnknownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipDateOn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilter.ShipDateOnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipDateOn' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.ShipDateOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipDateDef() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFilter.ShipDateDefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipDateDef' in table 'Filter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilter.ShipDateDefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBeepOffNull() As Boolean
            Return Me.IsNull(Me.tableFilter.BeepOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBeepOffNull()
            Me(Me.tableFilter.BeepOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipViaNull() As Boolean
            Return Me.IsNull(Me.tableFilter.ShipViaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipViaNull()
            Me(Me.tableFilter.ShipViaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTBPrintOnNull() As Boolean
            Return Me.IsNull(Me.tableFilter.TBPrintOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTBPrintOnNull()
            Me(Me.tableFilter.TBPrintOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTBPrintDirNull() As Boolean
            Return Me.IsNull(Me.tableFilter.TBPrintDirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTBPrintDirNull()
            Me(Me.tableFilter.TBPrintDirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteOnNull() As Boolean
            Return Me.IsNull(Me.tableFilter.SiteOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteOnNull()
            Me(Me.tableFilter.SiteOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteUnknownNull() As Boolean
            Return Me.IsNull(Me.tableFilter.SiteUnknownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteUnknownNull()
            Me(Me.tableFilter.SiteUnknownColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipDateOnNull() As Boolean
            Return Me.IsNull(Me.tableFilter.ShipDateOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipDateOnNull()
            Me(Me.tableFilter.ShipDateOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipDateDefNull() As Boolean
            Return Me.IsNull(Me.tableFilter.ShipDateDefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipDateDefNull()
            Me(Me.tableFilter.ShipDateDefColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataCFRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataCF As DataCFDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataCF = CType(Me.Table,DataCFDataTable)
        End Sub
        
    End Class
    
End Class
