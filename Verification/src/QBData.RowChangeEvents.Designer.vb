Partial Public Class QBData
    Inherits System.Data.DataSet

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TxnLineRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As TxnLineRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As TxnLineRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As TxnLineRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class QBFileInfoRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As QBFileInfoRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As QBFileInfoRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As QBFileInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CustomFieldsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As CustomFieldsRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As CustomFieldsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As CustomFieldsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ScanErrorsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As ScanErrorsRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As ScanErrorsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As ScanErrorsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class SelectorRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As SelectorRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As SelectorRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As SelectorRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UpdateRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As UpdateRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As UpdateRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As UpdateRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CFRemapRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As CFRemapRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As CFRemapRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As CFRemapRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ItemListRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As ItemListRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As ItemListRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As ItemListRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class LineDetailDataRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As LineDetailDataRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As LineDetailDataRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As LineDetailDataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class Selector2RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As Selector2Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As Selector2Row, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As Selector2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PackslipRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As PackslipRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As PackslipRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As PackslipRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PackSlipLinesRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As PackSlipLinesRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As PackSlipLinesRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As PackSlipLinesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PackSlipLIDetailRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As PackSlipLIDetailRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As PackSlipLIDetailRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As PackSlipLIDetailRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UpdateLIRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As UpdateLIRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As UpdateLIRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As UpdateLIRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UOMRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As UOMRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As UOMRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As UOMRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class DiscountItemsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As DiscountItemsRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As DiscountItemsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As DiscountItemsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class SitesRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As SitesRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As SitesRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As SitesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TxnLineTotalRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As TxnLineTotalRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As TxnLineTotalRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As TxnLineTotalRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class NoQtyItemsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As NoQtyItemsRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As NoQtyItemsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As NoQtyItemsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub CFRemapRowChangeEventHandler(ByVal sender As Object, ByVal e As CFRemapRowChangeEvent)

    Public Delegate Sub CustomFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomFieldsRowChangeEvent)

    Public Delegate Sub DiscountItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As DiscountItemsRowChangeEvent)

    Public Delegate Sub ItemListRowChangeEventHandler(ByVal sender As Object, ByVal e As ItemListRowChangeEvent)

    Public Delegate Sub LIQtyChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Delegate Sub LineDetailDataRowChangeEventHandler(ByVal sender As Object, ByVal e As LineDetailDataRowChangeEvent)

    Public Delegate Sub NoQtyItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As NoQtyItemsRowChangeEvent)

    Public Delegate Sub PackSlipLIDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As PackSlipLIDetailRowChangeEvent)

    Public Delegate Sub PackSlipLinesRowChangeEventHandler(ByVal sender As Object, ByVal e As PackSlipLinesRowChangeEvent)

    Public Delegate Sub PackslipRowChangeEventHandler(ByVal sender As Object, ByVal e As PackslipRowChangeEvent)

    Public Delegate Sub QBFileInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As QBFileInfoRowChangeEvent)

    Public Delegate Sub ScanErrorsRowChangeEventHandler(ByVal sender As Object, ByVal e As ScanErrorsRowChangeEvent)

    Public Delegate Sub Selector2RowChangeEventHandler(ByVal sender As Object, ByVal e As Selector2RowChangeEvent)

    Public Delegate Sub SelectorRowChangeEventHandler(ByVal sender As Object, ByVal e As SelectorRowChangeEvent)

    Public Delegate Sub SitesRowChangeEventHandler(ByVal sender As Object, ByVal e As SitesRowChangeEvent)

    Public Delegate Sub TransactionRowChangeEventHandler(ByVal sender As Object, ByVal e As TransactionRowChangeEvent)

    Public Delegate Sub TxnLineRowChangeEventHandler(ByVal sender As Object, ByVal e As TxnLineRowChangeEvent)

    Public Delegate Sub TxnLineTotalRowChangeEventHandler(ByVal sender As Object, ByVal e As TxnLineTotalRowChangeEvent)

    Public Delegate Sub UOMRowChangeEventHandler(ByVal sender As Object, ByVal e As UOMRowChangeEvent)

    Public Delegate Sub UpdateLIRowChangeEventHandler(ByVal sender As Object, ByVal e As UpdateLIRowChangeEvent)

    Public Delegate Sub UpdateRowChangeEventHandler(ByVal sender As Object, ByVal e As UpdateRowChangeEvent)

End Class
