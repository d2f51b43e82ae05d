' Stand-in for QuickBooks' QBFC 12 COM interop: the message-set request and its requests. A request
' keeps what the caller sets by qbXML element name (Rq serves every request interface and every
' filter group inside one), so CompanyFile can read the filters and ToXMLString can write them out.
Imports System.Xml.Linq

Friend Class MsgSetRequest
    Implements IMsgSetRequest, IAttributes

    Friend ReadOnly Country As String
    Friend ReadOnly Major As Short
    Friend ReadOnly Minor As Short
    Friend ReadOnly Requests As New List(Of Rq)
    Private m_onError As ENRqOnError = ENRqOnError.roeStop

    Public Sub New(ByVal vCountry As String, ByVal vMajor As Short, ByVal vMinor As Short)
        Country = vCountry
        Major = vMajor
        Minor = vMinor
    End Sub

    Public ReadOnly Property Attributes() As IAttributes Implements IMsgSetRequest.Attributes
        Get
            Return Me
        End Get
    End Property

    Public Property OnError() As ENRqOnError Implements IAttributes.OnError
        Get
            Return m_onError
        End Get
        Set(ByVal value As ENRqOnError)
            m_onError = value
        End Set
    End Property

    Public Sub ClearRequests() Implements IMsgSetRequest.ClearRequests
        Requests.Clear()
    End Sub

    Public Function ToXMLString() As String Implements IMsgSetRequest.ToXMLString
        Dim msgs As New XElement("QBXMLMsgsRq", New XAttribute("onError", If(m_onError = ENRqOnError.roeContinue, "continueOnError", "stopOnError")))
        For i As Integer = 0 To Requests.Count - 1
            Dim e As New XElement(Requests(i).Kind & "Rq", New XAttribute("requestID", i))
            Requests(i).WriteXml(e)
            msgs.Add(e)
        Next
        Return QBXml(Major & "." & Minor, msgs)
    End Function

    ''' <summary>A qbXML document around one message set.</summary>
    Friend Shared Function QBXml(ByVal version As String, ByVal msgs As XElement) As String
        Dim doc As New XDocument(New XProcessingInstruction("qbxml", "version=""" & version & """"), New XElement("QBXML", msgs))
        Return "<?xml version=""1.0"" ?>" & vbCrLf & doc.ToString
    End Function

    Private Function Append(ByVal kind As String) As Rq
        Dim r As New Rq(kind)
        Requests.Add(r)
        Return r
    End Function

    Public Function AppendCompanyQueryRq() As ICompanyQuery Implements IMsgSetRequest.AppendCompanyQueryRq
        Return Append("CompanyQuery")
    End Function
    Public Function AppendPreferencesQueryRq() As IPreferencesQuery Implements IMsgSetRequest.AppendPreferencesQueryRq
        Return Append("PreferencesQuery")
    End Function
    Public Function AppendCurrencyQueryRq() As ICurrencyQuery Implements IMsgSetRequest.AppendCurrencyQueryRq
        Return Append("CurrencyQuery")
    End Function
    Public Function AppendDataExtDefQueryRq() As IDataExtDefQuery Implements IMsgSetRequest.AppendDataExtDefQueryRq
        Return Append("DataExtDefQuery")
    End Function
    Public Function AppendDataExtDefAddRq() As IDataExtDefAdd Implements IMsgSetRequest.AppendDataExtDefAddRq
        Return Append("DataExtDefAdd")
    End Function
    Public Function AppendDataExtDefModRq() As IDataExtDefMod Implements IMsgSetRequest.AppendDataExtDefModRq
        Return Append("DataExtDefMod")
    End Function
    Public Function AppendDataExtAddRq() As IDataExtAdd Implements IMsgSetRequest.AppendDataExtAddRq
        Return Append("DataExtAdd")
    End Function
    Public Function AppendDataExtModRq() As IDataExtMod Implements IMsgSetRequest.AppendDataExtModRq
        Return Append("DataExtMod")
    End Function
    Public Function AppendInventorySiteQueryRq() As IInventorySiteQuery Implements IMsgSetRequest.AppendInventorySiteQueryRq
        Return Append("InventorySiteQuery")
    End Function
    Public Function AppendUnitOfMeasureSetQueryRq() As IUnitOfMeasureSetQuery Implements IMsgSetRequest.AppendUnitOfMeasureSetQueryRq
        Return Append("UnitOfMeasureSetQuery")
    End Function
    Public Function AppendToDoAddRq() As IToDoAdd Implements IMsgSetRequest.AppendToDoAddRq
        Return Append("ToDoAdd")
    End Function
    Public Function AppendTxnDisplayModRq() As ITxnDisplayMod Implements IMsgSetRequest.AppendTxnDisplayModRq
        Return Append("TxnDisplayMod")
    End Function
    Public Function AppendItemInventoryQueryRq() As IItemInventoryQuery Implements IMsgSetRequest.AppendItemInventoryQueryRq
        Return Append("ItemInventoryQuery")
    End Function
    Public Function AppendItemNonInventoryQueryRq() As IItemNonInventoryQuery Implements IMsgSetRequest.AppendItemNonInventoryQueryRq
        Return Append("ItemNonInventoryQuery")
    End Function
    Public Function AppendItemServiceQueryRq() As IItemServiceQuery Implements IMsgSetRequest.AppendItemServiceQueryRq
        Return Append("ItemServiceQuery")
    End Function
    Public Function AppendItemOtherChargeQueryRq() As IItemOtherChargeQuery Implements IMsgSetRequest.AppendItemOtherChargeQueryRq
        Return Append("ItemOtherChargeQuery")
    End Function
    Public Function AppendItemInventoryAssemblyQueryRq() As IItemInventoryAssemblyQuery Implements IMsgSetRequest.AppendItemInventoryAssemblyQueryRq
        Return Append("ItemInventoryAssemblyQuery")
    End Function
    Public Function AppendItemFixedAssetQueryRq() As IItemFixedAssetQuery Implements IMsgSetRequest.AppendItemFixedAssetQueryRq
        Return Append("ItemFixedAssetQuery")
    End Function
    Public Function AppendItemGroupQueryRq() As IItemGroupQuery Implements IMsgSetRequest.AppendItemGroupQueryRq
        Return Append("ItemGroupQuery")
    End Function
    Public Function AppendItemDiscountQueryRq() As IItemDiscountQuery Implements IMsgSetRequest.AppendItemDiscountQueryRq
        Return Append("ItemDiscountQuery")
    End Function
    Public Function AppendItemSalesTaxQueryRq() As IItemSalesTaxQuery Implements IMsgSetRequest.AppendItemSalesTaxQueryRq
        Return Append("ItemSalesTaxQuery")
    End Function
    Public Function AppendItemSubtotalQueryRq() As IItemSubtotalQuery Implements IMsgSetRequest.AppendItemSubtotalQueryRq
        Return Append("ItemSubtotalQuery")
    End Function
    Public Function AppendSalesOrderQueryRq() As ISalesOrderQuery Implements IMsgSetRequest.AppendSalesOrderQueryRq
        Return Append("SalesOrderQuery")
    End Function
End Class

''' <summary>
''' One request, or one group of fields inside it (filters, OR choices). Members are created when the
''' caller first touches them and are kept under their qbXML element names.
''' </summary>
Friend Class Rq
    Implements IItemInventoryQuery, IItemNonInventoryQuery, IItemServiceQuery, IItemOtherChargeQuery, IItemInventoryAssemblyQuery,
        IItemFixedAssetQuery, IItemGroupQuery, IItemDiscountQuery, IItemSalesTaxQuery, IItemSubtotalQuery,
        IUnitOfMeasureSetQuery, IInventorySiteQuery, ICurrencyQuery, ICompanyQuery, IPreferencesQuery,
        IDataExtDefQuery, IORDataExtDefQuery, IDataExtDefAdd, IDataExtDefMod, IDataExtAdd, IDataExtMod, IORListTxn, IORListTxnWithMacro,
        IToDoAdd, ITxnDisplayMod, IORListQuery, IListFilter, IORListQueryWithOwnerIDAndClass, IListWithClassFilter,
        ISalesOrderQuery, IORTxnNoAccountQuery, ITxnFilterNoAccount, IORDateRangeFilter, ITxnDateRangeFilter, IORTxnDateRangeFilter,
        ITxnDateFilter, IORRefNumberFilter, IRefNumberRangeFilter

    ''' <summary>Groups that qbXML does not write as elements of their own: their fields stand in the parent.</summary>
    Private Shared ReadOnly Flat As New HashSet(Of String)({"ListFilter", "ListWithClassFilter", "TxnFilterNoAccount", "TxnDateFilter"})

    Friend ReadOnly Kind As String
    Private ReadOnly m_fields As New Dictionary(Of String, Object)

    Public Sub New(ByVal vKind As String)
        Kind = vKind
    End Sub

    Private Function Field(Of T As New)(ByVal name As String) As T
        If Not m_fields.ContainsKey(name) Then m_fields(name) = New T
        Return CType(m_fields(name), T)
    End Function

    Private Function V(ByVal name As String) As QBValue
        Return Field(Of QBValue)(name)
    End Function

    Private Function L(ByVal name As String) As QBList
        Return Field(Of QBList)(name)
    End Function

    Private Function G(ByVal name As String) As Rq
        If Not m_fields.ContainsKey(name) Then m_fields(name) = New Rq(name)
        Return CType(m_fields(name), Rq)
    End Function

    ''' <summary>The value set under name in this request or any of its groups, else Nothing.</summary>
    Friend Function Find(ByVal name As String) As QBValue
        Dim o As Object = Nothing
        If m_fields.TryGetValue(name, o) AndAlso TypeOf o Is QBValue AndAlso CType(o, QBValue).IsSet Then Return CType(o, QBValue)
        For Each child As Object In m_fields.Values
            If TypeOf child Is Rq Then
                Dim found As QBValue = CType(child, Rq).Find(name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The value of Find(name), or Nothing.</summary>
    Friend Function Value(ByVal name As String) As Object
        Dim found As QBValue = Find(name)
        Return If(found Is Nothing, Nothing, found.Value)
    End Function

    ''' <summary>The items of the list kept under name here or in a group, as text (empty when none).</summary>
    Friend Function Texts(ByVal name As String) As List(Of String)
        Dim o As Object = Nothing
        If m_fields.TryGetValue(name, o) AndAlso TypeOf o Is QBList Then Return CType(o, QBList).Texts
        For Each child As Object In m_fields.Values
            If TypeOf child Is Rq Then
                Dim found As List(Of String) = CType(child, Rq).Texts(name)
                If found.Count > 0 Then Return found
            End If
        Next
        Return New List(Of String)
    End Function

    ''' <summary>Writes the fields that are set as qbXML elements (iterator fields as attributes).</summary>
    Friend Sub WriteXml(ByVal parent As XElement)
        ' Fields are written in the order they were first touched, as the Dictionary enumerates
        ' them, and nothing checks which fields are required or how they are ordered; QBFC instead
        ' writes each request's elements in the order the qbXML schema fixes.
        For Each kv As KeyValuePair(Of String, Object) In m_fields
            If TypeOf kv.Value Is Rq Then
                If kv.Key.StartsWith("OR") OrElse Flat.Contains(kv.Key) Then
                    CType(kv.Value, Rq).WriteXml(parent)
                Else
                    Dim e As New XElement(kv.Key)
                    CType(kv.Value, Rq).WriteXml(e)
                    If e.HasElements Then parent.Add(e)
                End If
            ElseIf TypeOf kv.Value Is QBList Then
                For Each s As String In CType(kv.Value, QBList).Texts
                    parent.Add(New XElement(kv.Key, s))
                Next
            ElseIf CType(kv.Value, QBValue).IsSet Then
                If kv.Key.StartsWith("iterator") Then
                    parent.SetAttributeValue(kv.Key, CType(kv.Value, QBValue).GetAsString)
                Else
                    parent.Add(New XElement(kv.Key, CType(kv.Value, QBValue).GetAsString))
                End If
            End If
        Next
    End Sub

    Public ReadOnly Property IncludeRetElementList() As IBSTRList Implements IItemInventoryQuery.IncludeRetElementList,
        IItemNonInventoryQuery.IncludeRetElementList, IItemServiceQuery.IncludeRetElementList, IItemOtherChargeQuery.IncludeRetElementList,
        IItemInventoryAssemblyQuery.IncludeRetElementList, IItemFixedAssetQuery.IncludeRetElementList, IItemGroupQuery.IncludeRetElementList,
        IItemDiscountQuery.IncludeRetElementList, IItemSalesTaxQuery.IncludeRetElementList, IItemSubtotalQuery.IncludeRetElementList,
        IUnitOfMeasureSetQuery.IncludeRetElementList, IInventorySiteQuery.IncludeRetElementList, ICurrencyQuery.IncludeRetElementList,
        ICompanyQuery.IncludeRetElementList, IPreferencesQuery.IncludeRetElementList, ISalesOrderQuery.IncludeRetElementList
        Get
            Return L("IncludeRetElement")
        End Get
    End Property

    Public ReadOnly Property OwnerIDList() As IBSTRList Implements IItemInventoryQuery.OwnerIDList, IItemNonInventoryQuery.OwnerIDList,
        IItemServiceQuery.OwnerIDList, IItemOtherChargeQuery.OwnerIDList, IItemInventoryAssemblyQuery.OwnerIDList,
        IItemFixedAssetQuery.OwnerIDList, IItemGroupQuery.OwnerIDList, IItemDiscountQuery.OwnerIDList, IItemSalesTaxQuery.OwnerIDList,
        IItemSubtotalQuery.OwnerIDList, ICompanyQuery.OwnerIDList, ISalesOrderQuery.OwnerIDList
        Get
            Return L("OwnerID")
        End Get
    End Property

    Public ReadOnly Property iterator() As IENiterator Implements IItemInventoryQuery.iterator, IItemNonInventoryQuery.iterator,
        IItemServiceQuery.iterator, IItemOtherChargeQuery.iterator, IItemInventoryAssemblyQuery.iterator, IItemFixedAssetQuery.iterator,
        IItemGroupQuery.iterator, IItemDiscountQuery.iterator, IItemSalesTaxQuery.iterator, IItemSubtotalQuery.iterator, ISalesOrderQuery.iterator
        Get
            Return V("iterator")
        End Get
    End Property

    Public ReadOnly Property iteratorID() As IQBStringType Implements IItemInventoryQuery.iteratorID, IItemNonInventoryQuery.iteratorID,
        IItemServiceQuery.iteratorID, IItemOtherChargeQuery.iteratorID, IItemInventoryAssemblyQuery.iteratorID, IItemFixedAssetQuery.iteratorID,
        IItemGroupQuery.iteratorID, IItemDiscountQuery.iteratorID, IItemSalesTaxQuery.iteratorID, IItemSubtotalQuery.iteratorID, ISalesOrderQuery.iteratorID
        Get
            Return V("iteratorID")
        End Get
    End Property

    Public ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass Implements IItemInventoryQuery.ORListQueryWithOwnerIDAndClass,
        IItemNonInventoryQuery.ORListQueryWithOwnerIDAndClass, IItemServiceQuery.ORListQueryWithOwnerIDAndClass,
        IItemOtherChargeQuery.ORListQueryWithOwnerIDAndClass, IItemInventoryAssemblyQuery.ORListQueryWithOwnerIDAndClass,
        IItemFixedAssetQuery.ORListQueryWithOwnerIDAndClass, IItemDiscountQuery.ORListQueryWithOwnerIDAndClass,
        IItemSalesTaxQuery.ORListQueryWithOwnerIDAndClass
        Get
            Return G("ORListQueryWithOwnerIDAndClass")
        End Get
    End Property

    Public ReadOnly Property ORListQuery() As IORListQuery Implements IItemGroupQuery.ORListQuery, IItemSubtotalQuery.ORListQuery, IUnitOfMeasureSetQuery.ORListQuery
        Get
            Return G("ORListQuery")
        End Get
    End Property

    Public ReadOnly Property ListWithClassFilter() As IListWithClassFilter Implements IORListQueryWithOwnerIDAndClass.ListWithClassFilter
        Get
            Return G("ListWithClassFilter")
        End Get
    End Property

    Public ReadOnly Property ListFilter() As IListFilter Implements IORListQuery.ListFilter
        Get
            Return G("ListFilter")
        End Get
    End Property

    Public ReadOnly Property MaxReturned() As IQBIntType Implements IListFilter.MaxReturned, IListWithClassFilter.MaxReturned, ITxnFilterNoAccount.MaxReturned
        Get
            Return V("MaxReturned")
        End Get
    End Property

    Public ReadOnly Property FromModifiedDate() As IQBDateTimeType Implements IListFilter.FromModifiedDate, IListWithClassFilter.FromModifiedDate
        Get
            Return V("FromModifiedDate")
        End Get
    End Property

    Public ReadOnly Property ORDataExtDefQuery() As IORDataExtDefQuery Implements IDataExtDefQuery.ORDataExtDefQuery
        Get
            Return G("ORDataExtDefQuery")
        End Get
    End Property

    Public ReadOnly Property AssignToObjectList() As IENAssignToObjectList Implements IORDataExtDefQuery.AssignToObjectList,
        IDataExtDefAdd.AssignToObjectList, IDataExtDefMod.AssignToObjectList
        Get
            Return L("AssignToObject")
        End Get
    End Property

    Public ReadOnly Property OwnerID() As IQBGUIDType Implements IDataExtDefAdd.OwnerID, IDataExtDefMod.OwnerID, IDataExtAdd.OwnerID, IDataExtMod.OwnerID
        Get
            Return V("OwnerID")
        End Get
    End Property

    Public ReadOnly Property DataExtName() As IQBStringType Implements IDataExtDefAdd.DataExtName, IDataExtDefMod.DataExtName,
        IDataExtAdd.DataExtName, IDataExtMod.DataExtName
        Get
            Return V("DataExtName")
        End Get
    End Property

    Public ReadOnly Property DataExtType() As IENDataExtType Implements IDataExtDefAdd.DataExtType
        Get
            Return V("DataExtType")
        End Get
    End Property

    Public ReadOnly Property DataExtValue() As IQBStringType Implements IDataExtAdd.DataExtValue, IDataExtMod.DataExtValue
        Get
            Return V("DataExtValue")
        End Get
    End Property

    Public ReadOnly Property ORListTxn() As IORListTxn Implements IDataExtMod.ORListTxn
        Get
            Return G("ORListTxn")
        End Get
    End Property

    Public ReadOnly Property ORListTxnWithMacro() As IORListTxnWithMacro Implements IDataExtAdd.ORListTxnWithMacro
        Get
            Return G("ORListTxnWithMacro")
        End Get
    End Property

    Public ReadOnly Property OtherDataExtType() As IENOtherDataExtType Implements IORListTxn.OtherDataExtType, IORListTxnWithMacro.OtherDataExtType
        Get
            Return V("OtherDataExtType")
        End Get
    End Property

    Public ReadOnly Property Notes() As IQBStringType Implements IToDoAdd.Notes
        Get
            Return V("Notes")
        End Get
    End Property

    Public ReadOnly Property IsActive() As IQBBoolType Implements IToDoAdd.IsActive
        Get
            Return V("IsActive")
        End Get
    End Property

    Public ReadOnly Property IsDone() As IQBBoolType Implements IToDoAdd.IsDone
        Get
            Return V("IsDone")
        End Get
    End Property

    Public ReadOnly Property ReminderDate() As IQBDateType Implements IToDoAdd.ReminderDate
        Get
            Return V("ReminderDate")
        End Get
    End Property

    Public ReadOnly Property TxnDisplayModType() As IENTxnDisplayModType Implements ITxnDisplayMod.TxnDisplayModType
        Get
            Return V("TxnDisplayModType")
        End Get
    End Property

    Public ReadOnly Property TxnID() As IQBIDType Implements ITxnDisplayMod.TxnID
        Get
            Return V("TxnID")
        End Get
    End Property

    Public ReadOnly Property ORTxnNoAccountQuery() As IORTxnNoAccountQuery Implements ISalesOrderQuery.ORTxnNoAccountQuery
        Get
            Return G("ORTxnNoAccountQuery")
        End Get
    End Property

    Public ReadOnly Property IncludeLineItems() As IQBBoolType Implements ISalesOrderQuery.IncludeLineItems
        Get
            Return V("IncludeLineItems")
        End Get
    End Property

    Public ReadOnly Property TxnIDList() As IBSTRList Implements IORTxnNoAccountQuery.TxnIDList
        Get
            Return L("TxnID")
        End Get
    End Property

    Public ReadOnly Property RefNumberList() As IBSTRList Implements IORTxnNoAccountQuery.RefNumberList
        Get
            Return L("RefNumber")
        End Get
    End Property

    Public ReadOnly Property TxnFilterNoAccount() As ITxnFilterNoAccount Implements IORTxnNoAccountQuery.TxnFilterNoAccount
        Get
            Return G("TxnFilterNoAccount")
        End Get
    End Property

    Public ReadOnly Property ORDateRangeFilter() As IORDateRangeFilter Implements ITxnFilterNoAccount.ORDateRangeFilter
        Get
            Return G("ORDateRangeFilter")
        End Get
    End Property

    Public ReadOnly Property TxnDateRangeFilter() As ITxnDateRangeFilter Implements IORDateRangeFilter.TxnDateRangeFilter
        Get
            Return G("TxnDateRangeFilter")
        End Get
    End Property

    Public ReadOnly Property ORTxnDateRangeFilter() As IORTxnDateRangeFilter Implements ITxnDateRangeFilter.ORTxnDateRangeFilter
        Get
            Return G("ORTxnDateRangeFilter")
        End Get
    End Property

    Public ReadOnly Property TxnDateFilter() As ITxnDateFilter Implements IORTxnDateRangeFilter.TxnDateFilter
        Get
            Return G("TxnDateFilter")
        End Get
    End Property

    Public ReadOnly Property FromTxnDate() As IQBDateType Implements ITxnDateFilter.FromTxnDate
        Get
            Return V("FromTxnDate")
        End Get
    End Property

    Public ReadOnly Property ToTxnDate() As IQBDateType Implements ITxnDateFilter.ToTxnDate
        Get
            Return V("ToTxnDate")
        End Get
    End Property

    Public ReadOnly Property ORRefNumberFilter() As IORRefNumberFilter Implements ITxnFilterNoAccount.ORRefNumberFilter
        Get
            Return G("ORRefNumberFilter")
        End Get
    End Property

    Public ReadOnly Property RefNumberRangeFilter() As IRefNumberRangeFilter Implements IORRefNumberFilter.RefNumberRangeFilter
        Get
            Return G("RefNumberRangeFilter")
        End Get
    End Property

    Public ReadOnly Property FromRefNumber() As IQBStringType Implements IRefNumberRangeFilter.FromRefNumber
        Get
            Return V("FromRefNumber")
        End Get
    End Property

    Public ReadOnly Property ToRefNumber() As IQBStringType Implements IRefNumberRangeFilter.ToRefNumber
        Get
            Return V("ToRefNumber")
        End Get
    End Property
End Class
