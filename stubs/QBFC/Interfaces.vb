' Stand-in for QuickBooks' QBFC 12 COM interop (Interop.QBFC12): the interfaces and enumerations
' in the shape the QBFC SDK gives them, holding only the members that QBAccountBase (QBBaseClass) and the
' sales-order start call. QuickBooks itself is a host program and is not rebuilt; Session.vb and
' CompanyFile.vb answer these calls from a company file in XML.

#Region "Enumerations"

''' <summary>
''' Declares only the shapes of the QBFC enumerations and interfaces, with no bodies, so nothing
''' here shows how requests are answered. A caller appends a request to IMsgSetRequest through an
''' Append...Rq method and fills the returned query object through its nested filter objects, value
''' wrappers and lists. Results come back through IMsgSetResponse.ResponseList, where each IResponse
''' carries the status fields, iterator bookkeeping and a Detail object. The caller casts Detail to
''' the ...RetList interface that matches the request. Every value wrapper pairs GetValue and
''' SetValue with IsSet and GetAsString, as the QBFC wrappers do.
''' </summary>
Public Enum ENConnectionType
    ctUnknown = 0
    ctLocalQBD = 1
    ctRemoteQBD = 2
    ctLocalQBDLaunchUI = 3
End Enum

Public Enum ENOpenMode
    omSingleUser = 0
    omMultiUser = 1
    omDontCare = 2
End Enum

Public Enum ENRqOnError
    roeStop = 0
    roeContinue = 1
    roeRollback = 2
End Enum

Public Enum ENiterator
    itStart = 0
    itContinue = 1
    itStop = 2
End Enum

Public Enum ENAssignToObject
    atoAccount = 0
    atoCompany = 1
    atoCustomer = 2
    atoEmployee = 3
    atoItem = 4
    atoOtherName = 5
    atoSalesOrder = 6
    atoVendor = 7
End Enum

Public Enum ENDataExtType
    dtAMTTYPE = 0
    dtDATETIMETYPE = 1
    dtINTTYPE = 2
    dtPERCENTTYPE = 3
    dtPRICETYPE = 4
    dtQUANTYPE = 5
    dtSTR1024TYPE = 6
    dtSTR255TYPE = 7
End Enum

Public Enum ENOtherDataExtType
    odeCompany = 0
End Enum

Public Enum ENIsTrackingSerialOrLotNumber
    istsnNone = 0
    istsnLotNumber = 1
    istsnSerialNumber = 2
End Enum

Public Enum ENTxnDisplayModType
    tdmtBill = 0
    tdmtCheck = 1
    tdmtCreditMemo = 2
    tdmtEstimate = 3
    tdmtInvoice = 4
    tdmtItemReceipt = 5
    tdmtPurchaseOrder = 6
    tdmtSalesOrder = 7
    tdmtSalesReceipt = 8
    tdmtVendorCredit = 9
End Enum

Public Enum ENORSalesOrderLineRet
    orsolrSalesOrderLineRet = 1
    orsolrSalesOrderLineGroupRet = 2
End Enum

#End Region

#Region "Values and lists"

Public Interface IQBStringType
    Function GetValue() As String
    Sub SetValue(ByVal val As String)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBIDType
    Function GetValue() As String
    Sub SetValue(ByVal val As String)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBGUIDType
    Function GetValue() As String
    Sub SetValue(ByVal val As String)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBBoolType
    Function GetValue() As Boolean
    Sub SetValue(ByVal val As Boolean)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBIntType
    Function GetValue() As Integer
    Sub SetValue(ByVal val As Integer)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBDateType
    Function GetValue() As Date
    Sub SetValue(ByVal val As Date)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBDateTimeType
    Function GetValue() As Date
    Sub SetValue(ByVal val As Date, ByVal asDateOnly As Boolean)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBFloatType
    Function GetValue() As Double
    Sub SetValue(ByVal val As Double)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBQuanType
    Function GetValue() As Double
    Sub SetValue(ByVal val As Double)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IQBAmountType
    Function GetValue() As Double
    Sub SetValue(ByVal val As Double)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IENiterator
    Function GetValue() As ENiterator
    Sub SetValue(ByVal val As ENiterator)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IENDataExtType
    Function GetValue() As ENDataExtType
    Sub SetValue(ByVal val As ENDataExtType)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IENOtherDataExtType
    Function GetValue() As ENOtherDataExtType
    Sub SetValue(ByVal val As ENOtherDataExtType)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IENTxnDisplayModType
    Function GetValue() As ENTxnDisplayModType
    Sub SetValue(ByVal val As ENTxnDisplayModType)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IENIsTrackingSerialOrLotNumber
    Function GetValue() As ENIsTrackingSerialOrLotNumber
    Sub SetValue(ByVal val As ENIsTrackingSerialOrLotNumber)
    Function GetAsString() As String
    Function IsSet() As Boolean
End Interface

Public Interface IBSTRList
    Sub Add(ByVal val As String)
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As String
End Interface

Public Interface IENAssignToObjectList
    Sub Add(ByVal val As ENAssignToObject)
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As ENAssignToObject
End Interface

#End Region

#Region "Message sets"

Public Interface IAttributes
    Property OnError() As ENRqOnError
End Interface

Public Interface IMsgSetRequest
    ReadOnly Property Attributes() As IAttributes
    Sub ClearRequests()
    Function ToXMLString() As String
    Function AppendCompanyQueryRq() As ICompanyQuery
    Function AppendPreferencesQueryRq() As IPreferencesQuery
    Function AppendCurrencyQueryRq() As ICurrencyQuery
    Function AppendDataExtDefQueryRq() As IDataExtDefQuery
    Function AppendDataExtDefAddRq() As IDataExtDefAdd
    Function AppendDataExtDefModRq() As IDataExtDefMod
    Function AppendDataExtAddRq() As IDataExtAdd
    Function AppendDataExtModRq() As IDataExtMod
    Function AppendInventorySiteQueryRq() As IInventorySiteQuery
    Function AppendUnitOfMeasureSetQueryRq() As IUnitOfMeasureSetQuery
    Function AppendToDoAddRq() As IToDoAdd
    Function AppendTxnDisplayModRq() As ITxnDisplayMod
    Function AppendItemInventoryQueryRq() As IItemInventoryQuery
    Function AppendItemNonInventoryQueryRq() As IItemNonInventoryQuery
    Function AppendItemServiceQueryRq() As IItemServiceQuery
    Function AppendItemOtherChargeQueryRq() As IItemOtherChargeQuery
    Function AppendItemInventoryAssemblyQueryRq() As IItemInventoryAssemblyQuery
    Function AppendItemFixedAssetQueryRq() As IItemFixedAssetQuery
    Function AppendItemGroupQueryRq() As IItemGroupQuery
    Function AppendItemDiscountQueryRq() As IItemDiscountQuery
    Function AppendItemSalesTaxQueryRq() As IItemSalesTaxQuery
    Function AppendItemSubtotalQueryRq() As IItemSubtotalQuery
    Function AppendSalesOrderQueryRq() As ISalesOrderQuery
End Interface

Public Interface IMsgSetResponse
    ReadOnly Property ResponseList() As IResponseList
    Function ToXMLString() As String
End Interface

Public Interface IResponseList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IResponse
End Interface

Public Interface IResponse
    ReadOnly Property StatusCode() As Integer
    ReadOnly Property StatusSeverity() As String
    ReadOnly Property StatusMessage() As String
    ''' <summary>
    ''' Detail is typed Object here, while QBFC types it as IQBBase; in both cases the caller casts
    ''' it to the matching returned list, such as IItemInventoryRetList or ISalesOrderRetList.
    ''' </summary>
    ReadOnly Property Detail() As Object
    ReadOnly Property iteratorRemainingCount() As Integer
    ReadOnly Property iteratorID() As String
End Interface

#End Region

#Region "Requests"

Public Interface IListFilter
    ReadOnly Property MaxReturned() As IQBIntType
    ReadOnly Property FromModifiedDate() As IQBDateTimeType
End Interface

Public Interface IListWithClassFilter
    ReadOnly Property MaxReturned() As IQBIntType
    ReadOnly Property FromModifiedDate() As IQBDateTimeType
End Interface

Public Interface IORListQuery
    ReadOnly Property ListFilter() As IListFilter
End Interface

Public Interface IORListQueryWithOwnerIDAndClass
    ReadOnly Property ListWithClassFilter() As IListWithClassFilter
End Interface

Public Interface IItemInventoryQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemNonInventoryQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemServiceQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemOtherChargeQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemInventoryAssemblyQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemFixedAssetQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemDiscountQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemSalesTaxQuery
    ReadOnly Property ORListQueryWithOwnerIDAndClass() As IORListQueryWithOwnerIDAndClass
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemGroupQuery
    ReadOnly Property ORListQuery() As IORListQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IItemSubtotalQuery
    ReadOnly Property ORListQuery() As IORListQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

Public Interface IUnitOfMeasureSetQuery
    ReadOnly Property ORListQuery() As IORListQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
End Interface

Public Interface IInventorySiteQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
End Interface

Public Interface ICurrencyQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
End Interface

Public Interface ICompanyQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
End Interface

Public Interface IPreferencesQuery
    ReadOnly Property IncludeRetElementList() As IBSTRList
End Interface

Public Interface IORDataExtDefQuery
    ReadOnly Property AssignToObjectList() As IENAssignToObjectList
End Interface

Public Interface IDataExtDefQuery
    ReadOnly Property ORDataExtDefQuery() As IORDataExtDefQuery
End Interface

Public Interface IDataExtDefAdd
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
    ReadOnly Property DataExtType() As IENDataExtType
    ReadOnly Property AssignToObjectList() As IENAssignToObjectList
End Interface

Public Interface IDataExtDefMod
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
    ReadOnly Property AssignToObjectList() As IENAssignToObjectList
End Interface

Public Interface IORListTxn
    ReadOnly Property OtherDataExtType() As IENOtherDataExtType
End Interface

Public Interface IORListTxnWithMacro
    ReadOnly Property OtherDataExtType() As IENOtherDataExtType
End Interface

Public Interface IDataExtMod
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
    ReadOnly Property DataExtValue() As IQBStringType
    ReadOnly Property ORListTxn() As IORListTxn
End Interface

Public Interface IDataExtAdd
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
    ReadOnly Property DataExtValue() As IQBStringType
    ReadOnly Property ORListTxnWithMacro() As IORListTxnWithMacro
End Interface

Public Interface IToDoAdd
    ReadOnly Property Notes() As IQBStringType
    ReadOnly Property IsActive() As IQBBoolType
    ReadOnly Property IsDone() As IQBBoolType
    ReadOnly Property ReminderDate() As IQBDateType
End Interface

Public Interface ITxnDisplayMod
    ReadOnly Property TxnDisplayModType() As IENTxnDisplayModType
    ReadOnly Property TxnID() As IQBIDType
End Interface

Public Interface ITxnDateFilter
    ReadOnly Property FromTxnDate() As IQBDateType
    ReadOnly Property ToTxnDate() As IQBDateType
End Interface

Public Interface IORTxnDateRangeFilter
    ReadOnly Property TxnDateFilter() As ITxnDateFilter
End Interface

Public Interface ITxnDateRangeFilter
    ReadOnly Property ORTxnDateRangeFilter() As IORTxnDateRangeFilter
End Interface

Public Interface IORDateRangeFilter
    ReadOnly Property TxnDateRangeFilter() As ITxnDateRangeFilter
End Interface

Public Interface IRefNumberRangeFilter
    ReadOnly Property FromRefNumber() As IQBStringType
    ReadOnly Property ToRefNumber() As IQBStringType
End Interface

Public Interface IORRefNumberFilter
    ReadOnly Property RefNumberRangeFilter() As IRefNumberRangeFilter
End Interface

Public Interface ITxnFilterNoAccount
    ReadOnly Property MaxReturned() As IQBIntType
    ReadOnly Property ORDateRangeFilter() As IORDateRangeFilter
    ReadOnly Property ORRefNumberFilter() As IORRefNumberFilter
End Interface

Public Interface IORTxnNoAccountQuery
    ReadOnly Property TxnIDList() As IBSTRList
    ReadOnly Property RefNumberList() As IBSTRList
    ReadOnly Property TxnFilterNoAccount() As ITxnFilterNoAccount
End Interface

Public Interface ISalesOrderQuery
    ReadOnly Property ORTxnNoAccountQuery() As IORTxnNoAccountQuery
    ReadOnly Property IncludeLineItems() As IQBBoolType
    ReadOnly Property IncludeRetElementList() As IBSTRList
    ReadOnly Property OwnerIDList() As IBSTRList
    ReadOnly Property iterator() As IENiterator
    ReadOnly Property iteratorID() As IQBStringType
End Interface

#End Region

#Region "Returned objects"

Public Interface IQBBaseRef
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property FullName() As IQBStringType
End Interface

Public Interface IDataExtRet
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
    ReadOnly Property DataExtValue() As IQBStringType
End Interface

Public Interface IDataExtRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IDataExtRet
End Interface

Public Interface IDataExtDefRet
    ReadOnly Property OwnerID() As IQBGUIDType
    ReadOnly Property DataExtName() As IQBStringType
End Interface

Public Interface IDataExtDefRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IDataExtDefRet
End Interface

Public Interface IItemInventoryRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef
    ReadOnly Property ManufacturerPartNumber() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemInventoryRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemInventoryRet
End Interface

Public Interface IItemNonInventoryRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef
    ReadOnly Property ManufacturerPartNumber() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemNonInventoryRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemNonInventoryRet
End Interface

Public Interface IItemInventoryAssemblyRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef
    ReadOnly Property ManufacturerPartNumber() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemInventoryAssemblyRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemInventoryAssemblyRet
End Interface

Public Interface IItemServiceRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemServiceRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemServiceRet
End Interface

Public Interface IItemOtherChargeRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemOtherChargeRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemOtherChargeRet
End Interface

Public Interface IItemFixedAssetRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemFixedAssetRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemFixedAssetRet
End Interface

Public Interface IItemGroupRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property BarCodeValue() As IQBStringType
    ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IItemGroupRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemGroupRet
End Interface

Public Interface IItemDiscountRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property FullName() As IQBStringType
End Interface

Public Interface IItemDiscountRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemDiscountRet
End Interface

Public Interface IItemSalesTaxRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
End Interface

Public Interface IItemSalesTaxRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemSalesTaxRet
End Interface

Public Interface IItemSubtotalRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
End Interface

Public Interface IItemSubtotalRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IItemSubtotalRet
End Interface

Public Interface IBaseUnit
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property Abbreviation() As IQBStringType
End Interface

Public Interface IRelatedUnit
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property Abbreviation() As IQBStringType
    ReadOnly Property ConversionRatio() As IQBFloatType
End Interface

Public Interface IRelatedUnitList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IRelatedUnit
End Interface

Public Interface IUnitOfMeasureSetRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property BaseUnit() As IBaseUnit
    ReadOnly Property RelatedUnitList() As IRelatedUnitList
End Interface

Public Interface IUnitOfMeasureSetRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IUnitOfMeasureSetRet
End Interface

Public Interface IInventorySiteRet
    ReadOnly Property ListID() As IQBIDType
    ReadOnly Property Name() As IQBStringType
    ReadOnly Property ParentSiteRef() As IQBBaseRef
End Interface

Public Interface IInventorySiteRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IInventorySiteRet
End Interface

Public Interface ICurrencyRet
    ReadOnly Property Name() As IQBStringType
End Interface

Public Interface ICurrencyRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As ICurrencyRet
End Interface

Public Interface IMultiCurrencyPreferences
    ReadOnly Property IsMultiCurrencyOn() As IQBBoolType
End Interface

Public Interface IMultiLocationInventoryPreferences
    ReadOnly Property IsMultiLocationInventoryEnabled() As IQBBoolType
End Interface

Public Interface IItemsAndInventoryPreferences
    ReadOnly Property IsTrackingSerialOrLotNumber() As IENIsTrackingSerialOrLotNumber
    ReadOnly Property IsBarcodeEnabled() As IQBBoolType
End Interface

Public Interface IPreferencesRet
    ReadOnly Property MultiCurrencyPreferences() As IMultiCurrencyPreferences
    ReadOnly Property MultiLocationInventoryPreferences() As IMultiLocationInventoryPreferences
    ReadOnly Property ItemsAndInventoryPreferences() As IItemsAndInventoryPreferences
End Interface

Public Interface IAddress
    ReadOnly Property Addr1() As IQBStringType
    ReadOnly Property Addr2() As IQBStringType
    ReadOnly Property Addr3() As IQBStringType
    ReadOnly Property Addr4() As IQBStringType
    ReadOnly Property City() As IQBStringType
    ReadOnly Property State() As IQBStringType
    ReadOnly Property PostalCode() As IQBStringType
End Interface

Public Interface ICompanyRet
    ReadOnly Property CompanyName() As IQBStringType
    ReadOnly Property Address() As IAddress
    ReadOnly Property Phone() As IQBStringType
    ReadOnly Property Fax() As IQBStringType
    ReadOnly Property Email() As IQBStringType
    ReadOnly Property CompanyWebSite() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface ISalesOrderLineRet
    ReadOnly Property TxnLineID() As IQBIDType
    ReadOnly Property ItemRef() As IQBBaseRef
    ReadOnly Property Desc() As IQBStringType
    ReadOnly Property Quantity() As IQBQuanType
    ReadOnly Property UnitOfMeasure() As IQBStringType
    ReadOnly Property InventorySiteRef() As IQBBaseRef
    ReadOnly Property InventorySiteLocationRef() As IQBBaseRef
    ReadOnly Property SerialNumber() As IQBStringType
    ReadOnly Property LotNumber() As IQBStringType
    ReadOnly Property Invoiced() As IQBQuanType
    ReadOnly Property IsManuallyClosed() As IQBBoolType
    ReadOnly Property Other1() As IQBStringType
    ReadOnly Property Other2() As IQBStringType
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface ISalesOrderLineRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As ISalesOrderLineRet
End Interface

Public Interface ISalesOrderLineGroupRet
    ReadOnly Property TxnLineID() As IQBIDType
    ReadOnly Property ItemGroupRef() As IQBBaseRef
    ReadOnly Property Desc() As IQBStringType
    ReadOnly Property Quantity() As IQBQuanType
    ReadOnly Property UnitOfMeasure() As IQBStringType
    ReadOnly Property SalesOrderLineRetList() As ISalesOrderLineRetList
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface IORSalesOrderLineRet
    ReadOnly Property ortype() As ENORSalesOrderLineRet
    ReadOnly Property SalesOrderLineRet() As ISalesOrderLineRet
    ReadOnly Property SalesOrderLineGroupRet() As ISalesOrderLineGroupRet
End Interface

Public Interface IORSalesOrderLineRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As IORSalesOrderLineRet
End Interface

Public Interface ISalesOrderRet
    ReadOnly Property TxnID() As IQBIDType
    ReadOnly Property TimeModified() As IQBDateTimeType
    ReadOnly Property TxnDate() As IQBDateType
    ReadOnly Property RefNumber() As IQBStringType
    ReadOnly Property CustomerRef() As IQBBaseRef
    ReadOnly Property ClassRef() As IQBBaseRef
    ReadOnly Property BillAddress() As IAddress
    ReadOnly Property ShipAddress() As IAddress
    ReadOnly Property PONumber() As IQBStringType
    ReadOnly Property DueDate() As IQBDateType
    ReadOnly Property ShipDate() As IQBDateType
    ReadOnly Property ShipMethodRef() As IQBBaseRef
    ReadOnly Property TotalAmount() As IQBAmountType
    ReadOnly Property IsManuallyClosed() As IQBBoolType
    ReadOnly Property IsFullyInvoiced() As IQBBoolType
    ReadOnly Property Memo() As IQBStringType
    ReadOnly Property CustomerMsgRef() As IQBBaseRef
    ReadOnly Property IsToBePrinted() As IQBBoolType
    ReadOnly Property Other() As IQBStringType
    ReadOnly Property ORSalesOrderLineRetList() As IORSalesOrderLineRetList
    ReadOnly Property DataExtRetList() As IDataExtRetList
End Interface

Public Interface ISalesOrderRetList
    ReadOnly Property Count() As Integer
    Function GetAt(ByVal index As Integer) As ISalesOrderRet
End Interface

#End Region
