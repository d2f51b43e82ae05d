' Stand-in for QuickBooks' QBFC 12 COM interop: the message-set response, its responses, and the
' returned objects. A returned object (Ret) is a view over one element of the company file in XML
' (see CompanyFile.vb); one class serves every QBFC Ret interface, reading the member of that name
' from the element: a plain value from the attribute of that name, a reference (CustomerRef, ItemRef,
' ...) from the attribute without "Ref", an address or unit from the child element of that name.
Imports System.Globalization
Imports System.Xml.Linq

Friend Class MsgSetResponse
    Implements IMsgSetResponse, IResponseList

    Friend ReadOnly Responses As New List(Of Response)
    Private ReadOnly m_version As String

    Public Sub New(ByVal version As String)
        m_version = version
    End Sub

    Public ReadOnly Property ResponseList() As IResponseList Implements IMsgSetResponse.ResponseList
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements IResponseList.Count
        Get
            Return Responses.Count
        End Get
    End Property

    Public Function GetAt(ByVal index As Integer) As IResponse Implements IResponseList.GetAt
        Return Responses(index)
    End Function

    Public Function ToXMLString() As String Implements IMsgSetResponse.ToXMLString
        Dim msgs As New XElement("QBXMLMsgsRs")
        For i As Integer = 0 To Responses.Count - 1
            msgs.Add(Responses(i).ToXml(i))
        Next
        Return MsgSetRequest.QBXml(m_version, msgs)
    End Function
End Class

Friend Class Response
    Implements IResponse

    Private ReadOnly m_kind As String
    Private m_code As Integer = 0
    Private m_severity As String = "Info"
    Private m_message As String = "Status OK"
    Private m_detail As Object
    Friend Remaining As Integer
    Friend IteratorName As String = String.Empty
    ''' <summary>The company file elements returned, for ToXMLString.</summary>
    Friend ReadOnly Elements As New List(Of XElement)

    Public Sub New(ByVal kind As String)
        m_kind = kind
    End Sub

    Friend Function Status(ByVal code As Integer, ByVal severity As String, ByVal message As String) As Response
        m_code = code
        m_severity = severity
        m_message = message
        Return Me
    End Function

    Friend Property Result() As Object
        Get
            Return m_detail
        End Get
        Set(ByVal value As Object)
            m_detail = value
        End Set
    End Property

    Public ReadOnly Property StatusCode() As Integer Implements IResponse.StatusCode
        Get
            Return m_code
        End Get
    End Property

    Public ReadOnly Property StatusSeverity() As String Implements IResponse.StatusSeverity
        Get
            Return m_severity
        End Get
    End Property

    Public ReadOnly Property StatusMessage() As String Implements IResponse.StatusMessage
        Get
            Return m_message
        End Get
    End Property

    Public ReadOnly Property Detail() As Object Implements IResponse.Detail
        Get
            Return m_detail
        End Get
    End Property

    Public ReadOnly Property iteratorRemainingCount() As Integer Implements IResponse.iteratorRemainingCount
        Get
            Return Remaining
        End Get
    End Property

    Public ReadOnly Property iteratorID() As String Implements IResponse.iteratorID
        Get
            Return IteratorName
        End Get
    End Property

    Friend Function ToXml(ByVal requestID As Integer) As XElement
        Dim e As New XElement(m_kind & "Rs", New XAttribute("requestID", requestID), New XAttribute("statusCode", m_code),
                              New XAttribute("statusSeverity", m_severity), New XAttribute("statusMessage", m_message))
        If IteratorName.Length > 0 Then
            e.SetAttributeValue("iteratorRemainingCount", Remaining)
            e.SetAttributeValue("iteratorID", IteratorName)
        End If
        For Each el As XElement In Elements
            e.Add(New XElement(el))
        Next
        Return e
    End Function
End Class

''' <summary>A returned object: a view over one element of the company file.</summary>
Friend Class Ret
    Implements IItemInventoryRet, IItemNonInventoryRet, IItemInventoryAssemblyRet, IItemServiceRet, IItemOtherChargeRet,
        IItemFixedAssetRet, IItemGroupRet, IItemDiscountRet, IItemSalesTaxRet, IItemSubtotalRet,
        IQBBaseRef, IDataExtRet, IDataExtDefRet, IUnitOfMeasureSetRet, IBaseUnit, IRelatedUnit, IInventorySiteRet, ICurrencyRet,
        IPreferencesRet, IMultiCurrencyPreferences, IMultiLocationInventoryPreferences, IItemsAndInventoryPreferences,
        ICompanyRet, IAddress, ISalesOrderRet, IORSalesOrderLineRet, ISalesOrderLineRet, ISalesOrderLineGroupRet

    Friend ReadOnly Element As XElement
    Private ReadOnly m_file As CompanyFile
    Private ReadOnly m_owners As List(Of String)
    Private ReadOnly m_lines As Boolean
    Private ReadOnly m_parent As Ret

    ''' <param name="owners">the owner IDs whose data extensions are returned (Nothing: none)</param>
    ''' <param name="lines">whether transaction lines are returned</param>
    Public Sub New(ByVal file As CompanyFile, ByVal el As XElement, ByVal owners As List(Of String), ByVal lines As Boolean, Optional ByVal parent As Ret = Nothing)
        m_file = file
        Element = el
        m_owners = owners
        m_lines = lines
        m_parent = parent
    End Sub

#Region "Reading the element"

    Private Function Attr(ByVal name As String) As String
        Dim a As XAttribute = Element.Attribute(name)
        Return If(a Is Nothing, Nothing, a.Value)
    End Function

    Private Function Str(ByVal name As String) As QBValue
        Dim s As String = Attr(name)
        Return If(s Is Nothing, Nothing, New QBValue(s))
    End Function

    ''' <summary>
    ''' When the attribute is absent, this gives a value built from def, and the preference and
    ''' sales order flags below pass False. QBFC instead returns Nothing for an element the response
    ''' leaves out.
    ''' </summary>
    Private Function Bool(ByVal name As String, Optional ByVal def As Object = Nothing) As QBValue
        Dim s As String = Attr(name)
        If s Is Nothing Then Return If(def Is Nothing, Nothing, New QBValue(def))
        Return New QBValue(CompanyFile.IsTrue(s))
    End Function

    Private Function Num(ByVal name As String) As QBValue
        Dim s As String = Attr(name)
        Return If(s Is Nothing, Nothing, New QBValue(Double.Parse(s, CultureInfo.InvariantCulture)))
    End Function

    Private Function Day(ByVal name As String) As QBValue
        Dim s As String = Attr(name)
        Return If(s Is Nothing, Nothing, New QBValue(CompanyFile.ParseDate(s).Date, True))
    End Function

    ''' <summary>A reference named by the attribute of the reference's name without "Ref".</summary>
    Private Function Ref(ByVal name As String) As Ret
        Dim s As String = Attr(name)
        If s Is Nothing Then Return Nothing
        Dim el As New XElement("Ref", New XAttribute("ListID", m_file.ListIDOf(name, s)), New XAttribute("Name", s))
        Return New Ret(m_file, el, Nothing, False)
    End Function

    Private Function Part(ByVal name As String) As Ret
        Dim el As XElement = Element.Element(name)
        Return If(el Is Nothing, Nothing, New Ret(m_file, el, m_owners, m_lines, Me))
    End Function

    ''' <summary>The child elements of the given names as returned objects; Nothing when there are none.</summary>
    Private Function Children(ByVal ParamArray names() As String) As RetList
        Dim list As New RetList
        For Each el As XElement In Element.Elements
            If Array.IndexOf(names, el.Name.LocalName) >= 0 Then list.Items.Add(New Ret(m_file, el, m_owners, m_lines, Me))
        Next
        Return If(list.Items.Count = 0, Nothing, list)
    End Function

    ''' <summary>The transaction or line ID, which line IDs written without one are numbered from.</summary>
    Private Function OwnID() As String
        If Element.Name.LocalName = "SalesOrder" Then Return TxnID.GetValue
        Return TxnLineID.GetValue
    End Function

#End Region

    Public ReadOnly Property ListID() As IQBIDType Implements IItemInventoryRet.ListID, IItemNonInventoryRet.ListID,
        IItemInventoryAssemblyRet.ListID, IItemServiceRet.ListID, IItemOtherChargeRet.ListID, IItemFixedAssetRet.ListID,
        IItemGroupRet.ListID, IItemDiscountRet.ListID, IItemSalesTaxRet.ListID, IItemSubtotalRet.ListID,
        IUnitOfMeasureSetRet.ListID, IInventorySiteRet.ListID, IQBBaseRef.ListID
        Get
            ' With no ListID attribute, the element's Name is returned as its ListID. References
            ' read from the company file can therefore carry a name where QuickBooks would return
            ' a list ID of its own.
            Return If(Str("ListID"), Str("Name"))
        End Get
    End Property

    Public ReadOnly Property TimeModified() As IQBDateTimeType Implements IItemInventoryRet.TimeModified, IItemNonInventoryRet.TimeModified,
        IItemInventoryAssemblyRet.TimeModified, IItemServiceRet.TimeModified, IItemOtherChargeRet.TimeModified,
        IItemFixedAssetRet.TimeModified, IItemGroupRet.TimeModified, IItemDiscountRet.TimeModified, IItemSalesTaxRet.TimeModified,
        IItemSubtotalRet.TimeModified, IUnitOfMeasureSetRet.TimeModified, ISalesOrderRet.TimeModified
        Get
            Return New QBValue(m_file.TimeModified(Element))
        End Get
    End Property

    ''' <summary>The name; for an item, without its parents (the part of the full name after the last colon).</summary>
    Public ReadOnly Property Name() As IQBStringType Implements IItemInventoryRet.Name, IItemNonInventoryRet.Name,
        IItemInventoryAssemblyRet.Name, IItemServiceRet.Name, IItemOtherChargeRet.Name, IItemFixedAssetRet.Name, IItemGroupRet.Name,
        IItemDiscountRet.Name, IItemSalesTaxRet.Name, IItemSubtotalRet.Name, IUnitOfMeasureSetRet.Name, IInventorySiteRet.Name,
        ICurrencyRet.Name, IBaseUnit.Name, IRelatedUnit.Name
        Get
            Dim s As String = Attr("Name")
            If s Is Nothing Then Return Nothing
            Return New QBValue(If(Element.Name.LocalName.StartsWith("Item"), s.Substring(s.LastIndexOf(":"c) + 1), s))
        End Get
    End Property

    Public ReadOnly Property FullName() As IQBStringType Implements IItemInventoryRet.FullName, IItemNonInventoryRet.FullName,
        IItemInventoryAssemblyRet.FullName, IItemServiceRet.FullName, IItemOtherChargeRet.FullName, IItemDiscountRet.FullName, IQBBaseRef.FullName
        Get
            Return Str("Name")
        End Get
    End Property

    Public ReadOnly Property BarCodeValue() As IQBStringType Implements IItemInventoryRet.BarCodeValue, IItemNonInventoryRet.BarCodeValue,
        IItemInventoryAssemblyRet.BarCodeValue, IItemServiceRet.BarCodeValue, IItemOtherChargeRet.BarCodeValue,
        IItemFixedAssetRet.BarCodeValue, IItemGroupRet.BarCodeValue
        Get
            Return Str("BarCodeValue")
        End Get
    End Property

    Public ReadOnly Property UnitOfMeasureSetRef() As IQBBaseRef Implements IItemInventoryRet.UnitOfMeasureSetRef,
        IItemNonInventoryRet.UnitOfMeasureSetRef, IItemInventoryAssemblyRet.UnitOfMeasureSetRef, IItemServiceRet.UnitOfMeasureSetRef,
        IItemGroupRet.UnitOfMeasureSetRef
        Get
            Return Ref("UnitOfMeasureSet")
        End Get
    End Property

    Public ReadOnly Property ManufacturerPartNumber() As IQBStringType Implements IItemInventoryRet.ManufacturerPartNumber,
        IItemNonInventoryRet.ManufacturerPartNumber, IItemInventoryAssemblyRet.ManufacturerPartNumber
        Get
            Return Str("ManufacturerPartNumber")
        End Get
    End Property

    ''' <summary>The DataExt children whose owner (0 when not written) the query asked for; Nothing when none.</summary>
    Public ReadOnly Property DataExtRetList() As IDataExtRetList Implements IItemInventoryRet.DataExtRetList,
        IItemNonInventoryRet.DataExtRetList, IItemInventoryAssemblyRet.DataExtRetList, IItemServiceRet.DataExtRetList,
        IItemOtherChargeRet.DataExtRetList, IItemFixedAssetRet.DataExtRetList, IItemGroupRet.DataExtRetList, ICompanyRet.DataExtRetList,
        ISalesOrderRet.DataExtRetList, ISalesOrderLineRet.DataExtRetList, ISalesOrderLineGroupRet.DataExtRetList
        Get
            If m_owners Is Nothing Then Return Nothing
            Dim list As New RetList
            For Each el As XElement In Element.Elements("DataExt")
                Dim owner As String = If(CStr(el.Attribute("OwnerID")), "0")
                If m_owners.Exists(Function(o) String.Equals(o, owner, StringComparison.OrdinalIgnoreCase)) Then
                    list.Items.Add(New Ret(m_file, el, m_owners, m_lines, Me))
                End If
            Next
            Return If(list.Items.Count = 0, Nothing, list)
        End Get
    End Property

    Public ReadOnly Property OwnerID() As IQBGUIDType Implements IDataExtRet.OwnerID, IDataExtDefRet.OwnerID
        Get
            Return If(Str("OwnerID"), New QBValue("0"))
        End Get
    End Property

    Public ReadOnly Property DataExtName() As IQBStringType Implements IDataExtRet.DataExtName, IDataExtDefRet.DataExtName
        Get
            Return Str("Name")
        End Get
    End Property

    Public ReadOnly Property DataExtValue() As IQBStringType Implements IDataExtRet.DataExtValue
        Get
            Return Str("Value")
        End Get
    End Property

    Public ReadOnly Property BaseUnit() As IBaseUnit Implements IUnitOfMeasureSetRet.BaseUnit
        Get
            Return Part("BaseUnit")
        End Get
    End Property

    Public ReadOnly Property RelatedUnitList() As IRelatedUnitList Implements IUnitOfMeasureSetRet.RelatedUnitList
        Get
            Return Children("RelatedUnit")
        End Get
    End Property

    Public ReadOnly Property Abbreviation() As IQBStringType Implements IBaseUnit.Abbreviation, IRelatedUnit.Abbreviation
        Get
            Return Str("Abbreviation")
        End Get
    End Property

    Public ReadOnly Property ConversionRatio() As IQBFloatType Implements IRelatedUnit.ConversionRatio
        Get
            Return Num("ConversionRatio")
        End Get
    End Property

    Public ReadOnly Property ParentSiteRef() As IQBBaseRef Implements IInventorySiteRet.ParentSiteRef
        Get
            Return Ref("ParentSite")
        End Get
    End Property

#Region "Preferences (one element holds every group)"

    Public ReadOnly Property MultiCurrencyPreferences() As IMultiCurrencyPreferences Implements IPreferencesRet.MultiCurrencyPreferences
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property MultiLocationInventoryPreferences() As IMultiLocationInventoryPreferences Implements IPreferencesRet.MultiLocationInventoryPreferences
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property ItemsAndInventoryPreferences() As IItemsAndInventoryPreferences Implements IPreferencesRet.ItemsAndInventoryPreferences
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property IsMultiCurrencyOn() As IQBBoolType Implements IMultiCurrencyPreferences.IsMultiCurrencyOn
        Get
            Return Bool("IsMultiCurrencyOn", False)
        End Get
    End Property

    Public ReadOnly Property IsMultiLocationInventoryEnabled() As IQBBoolType Implements IMultiLocationInventoryPreferences.IsMultiLocationInventoryEnabled
        Get
            Return Bool("IsMultiLocationInventoryEnabled", False)
        End Get
    End Property

    Public ReadOnly Property IsBarcodeEnabled() As IQBBoolType Implements IItemsAndInventoryPreferences.IsBarcodeEnabled
        Get
            Return Bool("IsBarcodeEnabled", False)
        End Get
    End Property

    Public ReadOnly Property IsTrackingSerialOrLotNumber() As IENIsTrackingSerialOrLotNumber Implements IItemsAndInventoryPreferences.IsTrackingSerialOrLotNumber
        Get
            ' An absent attribute reads as "None", and any result ParseEnum leaves as Nothing
            ' becomes istsnNone. So this property never gives Nothing, unlike QBFC when the
            ' response omits the element.
            Dim v As Object = QBValue.ParseEnum(GetType(ENIsTrackingSerialOrLotNumber), If(Attr("IsTrackingSerialOrLotNumber"), "None"))
            Return New QBValue(If(v, ENIsTrackingSerialOrLotNumber.istsnNone))
        End Get
    End Property

#End Region

#Region "Company and addresses"

    Public ReadOnly Property CompanyName() As IQBStringType Implements ICompanyRet.CompanyName
        Get
            Return Str("CompanyName")
        End Get
    End Property

    Public ReadOnly Property Address() As IAddress Implements ICompanyRet.Address
        Get
            Return Part("Address")
        End Get
    End Property

    Public ReadOnly Property Phone() As IQBStringType Implements ICompanyRet.Phone
        Get
            Return Str("Phone")
        End Get
    End Property

    Public ReadOnly Property Fax() As IQBStringType Implements ICompanyRet.Fax
        Get
            Return Str("Fax")
        End Get
    End Property

    Public ReadOnly Property Email() As IQBStringType Implements ICompanyRet.Email
        Get
            Return Str("Email")
        End Get
    End Property

    Public ReadOnly Property CompanyWebSite() As IQBStringType Implements ICompanyRet.CompanyWebSite
        Get
            Return Str("CompanyWebSite")
        End Get
    End Property

    Public ReadOnly Property Addr1() As IQBStringType Implements IAddress.Addr1
        Get
            Return Str("Addr1")
        End Get
    End Property

    Public ReadOnly Property Addr2() As IQBStringType Implements IAddress.Addr2
        Get
            Return Str("Addr2")
        End Get
    End Property

    Public ReadOnly Property Addr3() As IQBStringType Implements IAddress.Addr3
        Get
            Return Str("Addr3")
        End Get
    End Property

    Public ReadOnly Property Addr4() As IQBStringType Implements IAddress.Addr4
        Get
            Return Str("Addr4")
        End Get
    End Property

    Public ReadOnly Property City() As IQBStringType Implements IAddress.City
        Get
            Return Str("City")
        End Get
    End Property

    Public ReadOnly Property State() As IQBStringType Implements IAddress.State
        Get
            Return Str("State")
        End Get
    End Property

    Public ReadOnly Property PostalCode() As IQBStringType Implements IAddress.PostalCode
        Get
            Return Str("PostalCode")
        End Get
    End Property

    ''' <summary>Canadian region of an address (read late-bound by the caller).</summary>
    Public ReadOnly Property Province() As IQBStringType
        Get
            Return Str("Province")
        End Get
    End Property

    ''' <summary>UK region of an address (read late-bound by the caller).</summary>
    Public ReadOnly Property County() As IQBStringType
        Get
            Return Str("County")
        End Get
    End Property

#End Region

#Region "Sales orders"

    Public ReadOnly Property TxnID() As IQBIDType Implements ISalesOrderRet.TxnID
        Get
            ' With no TxnID attribute, the RefNumber stands in as the transaction ID, where
            ' QuickBooks returns a TxnID of its own.
            Return If(Str("TxnID"), Str("RefNumber"))
        End Get
    End Property

    Public ReadOnly Property TxnDate() As IQBDateType Implements ISalesOrderRet.TxnDate
        Get
            Return Day("TxnDate")
        End Get
    End Property

    Public ReadOnly Property RefNumber() As IQBStringType Implements ISalesOrderRet.RefNumber
        Get
            Return Str("RefNumber")
        End Get
    End Property

    Public ReadOnly Property CustomerRef() As IQBBaseRef Implements ISalesOrderRet.CustomerRef
        Get
            Return Ref("Customer")
        End Get
    End Property

    Public ReadOnly Property ClassRef() As IQBBaseRef Implements ISalesOrderRet.ClassRef
        Get
            Return Ref("Class")
        End Get
    End Property

    Public ReadOnly Property BillAddress() As IAddress Implements ISalesOrderRet.BillAddress
        Get
            Return Part("BillAddress")
        End Get
    End Property

    Public ReadOnly Property ShipAddress() As IAddress Implements ISalesOrderRet.ShipAddress
        Get
            Return Part("ShipAddress")
        End Get
    End Property

    Public ReadOnly Property PONumber() As IQBStringType Implements ISalesOrderRet.PONumber
        Get
            Return Str("PONumber")
        End Get
    End Property

    Public ReadOnly Property DueDate() As IQBDateType Implements ISalesOrderRet.DueDate
        Get
            Return Day("DueDate")
        End Get
    End Property

    Public ReadOnly Property ShipDate() As IQBDateType Implements ISalesOrderRet.ShipDate
        Get
            Return Day("ShipDate")
        End Get
    End Property

    Public ReadOnly Property ShipMethodRef() As IQBBaseRef Implements ISalesOrderRet.ShipMethodRef
        Get
            Return Ref("ShipMethod")
        End Get
    End Property

    Public ReadOnly Property TotalAmount() As IQBAmountType Implements ISalesOrderRet.TotalAmount
        Get
            Return Num("TotalAmount")
        End Get
    End Property

    Public ReadOnly Property IsManuallyClosed() As IQBBoolType Implements ISalesOrderRet.IsManuallyClosed, ISalesOrderLineRet.IsManuallyClosed
        Get
            Return Bool("IsManuallyClosed", False)
        End Get
    End Property

    Public ReadOnly Property IsFullyInvoiced() As IQBBoolType Implements ISalesOrderRet.IsFullyInvoiced
        Get
            Return Bool("IsFullyInvoiced", False)
        End Get
    End Property

    Public ReadOnly Property Memo() As IQBStringType Implements ISalesOrderRet.Memo
        Get
            Return Str("Memo")
        End Get
    End Property

    Public ReadOnly Property CustomerMsgRef() As IQBBaseRef Implements ISalesOrderRet.CustomerMsgRef
        Get
            Return Ref("CustomerMsg")
        End Get
    End Property

    Public ReadOnly Property IsToBePrinted() As IQBBoolType Implements ISalesOrderRet.IsToBePrinted
        Get
            Return Bool("IsToBePrinted", False)
        End Get
    End Property

    Public ReadOnly Property Other() As IQBStringType Implements ISalesOrderRet.Other
        Get
            Return Str("Other")
        End Get
    End Property

    ''' <summary>The Line and LineGroup children, when the query asked for line items.</summary>
    Public ReadOnly Property ORSalesOrderLineRetList() As IORSalesOrderLineRetList Implements ISalesOrderRet.ORSalesOrderLineRetList
        Get
            Return If(m_lines, Children("Line", "LineGroup"), Nothing)
        End Get
    End Property

    Public ReadOnly Property ortype() As ENORSalesOrderLineRet Implements IORSalesOrderLineRet.ortype
        Get
            Return If(Element.Name.LocalName = "LineGroup", ENORSalesOrderLineRet.orsolrSalesOrderLineGroupRet, ENORSalesOrderLineRet.orsolrSalesOrderLineRet)
        End Get
    End Property

    Public ReadOnly Property SalesOrderLineRet() As ISalesOrderLineRet Implements IORSalesOrderLineRet.SalesOrderLineRet
        Get
            Return If(Element.Name.LocalName = "Line", Me, Nothing)
        End Get
    End Property

    Public ReadOnly Property SalesOrderLineGroupRet() As ISalesOrderLineGroupRet Implements IORSalesOrderLineRet.SalesOrderLineGroupRet
        Get
            Return If(Element.Name.LocalName = "LineGroup", Me, Nothing)
        End Get
    End Property

    ''' <summary>The TxnLineID written, else the parent's ID and the line's position: "1001-2".</summary>
    Public ReadOnly Property TxnLineID() As IQBIDType Implements ISalesOrderLineRet.TxnLineID, ISalesOrderLineGroupRet.TxnLineID
        Get
            Dim id As QBValue = Str("TxnLineID")
            If id IsNot Nothing OrElse m_parent Is Nothing Then Return id
            ' A missing TxnLineID is made up here rather than returned by QuickBooks. The count
            ' includes LineGroup siblings, and a Line inside a LineGroup takes the group's ID as
            ' its prefix. For example, with no IDs written, the first Line of a group that is the
            ' third entry of order 1001 reads 1001-3-1.
            Dim n As Integer = Element.ElementsBeforeSelf.Count(Function(e) e.Name.LocalName = "Line" OrElse e.Name.LocalName = "LineGroup") + 1
            Return New QBValue(m_parent.OwnID & "-" & n)
        End Get
    End Property

    Public ReadOnly Property ItemRef() As IQBBaseRef Implements ISalesOrderLineRet.ItemRef
        Get
            Return Ref("Item")
        End Get
    End Property

    Public ReadOnly Property ItemGroupRef() As IQBBaseRef Implements ISalesOrderLineGroupRet.ItemGroupRef
        Get
            Return Ref("ItemGroup")
        End Get
    End Property

    Public ReadOnly Property Desc() As IQBStringType Implements ISalesOrderLineRet.Desc, ISalesOrderLineGroupRet.Desc
        Get
            Return Str("Desc")
        End Get
    End Property

    Public ReadOnly Property Quantity() As IQBQuanType Implements ISalesOrderLineRet.Quantity, ISalesOrderLineGroupRet.Quantity
        Get
            Return Num("Quantity")
        End Get
    End Property

    Public ReadOnly Property UnitOfMeasure() As IQBStringType Implements ISalesOrderLineRet.UnitOfMeasure, ISalesOrderLineGroupRet.UnitOfMeasure
        Get
            Return Str("UnitOfMeasure")
        End Get
    End Property

    Public ReadOnly Property InventorySiteRef() As IQBBaseRef Implements ISalesOrderLineRet.InventorySiteRef
        Get
            Return Ref("InventorySite")
        End Get
    End Property

    Public ReadOnly Property InventorySiteLocationRef() As IQBBaseRef Implements ISalesOrderLineRet.InventorySiteLocationRef
        Get
            Return Ref("InventorySiteLocation")
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As IQBStringType Implements ISalesOrderLineRet.SerialNumber
        Get
            Return Str("SerialNumber")
        End Get
    End Property

    Public ReadOnly Property LotNumber() As IQBStringType Implements ISalesOrderLineRet.LotNumber
        Get
            Return Str("LotNumber")
        End Get
    End Property

    Public ReadOnly Property Invoiced() As IQBQuanType Implements ISalesOrderLineRet.Invoiced
        Get
            Return Num("Invoiced")
        End Get
    End Property

    Public ReadOnly Property Other1() As IQBStringType Implements ISalesOrderLineRet.Other1
        Get
            Return Str("Other1")
        End Get
    End Property

    Public ReadOnly Property Other2() As IQBStringType Implements ISalesOrderLineRet.Other2
        Get
            Return Str("Other2")
        End Get
    End Property

    Public ReadOnly Property SalesOrderLineRetList() As ISalesOrderLineRetList Implements ISalesOrderLineGroupRet.SalesOrderLineRetList
        Get
            Return Children("Line")
        End Get
    End Property

#End Region
End Class

''' <summary>A list of returned objects, serving every QBFC Ret list interface.</summary>
Friend Class RetList
    Implements IItemInventoryRetList, IItemNonInventoryRetList, IItemInventoryAssemblyRetList, IItemServiceRetList,
        IItemOtherChargeRetList, IItemFixedAssetRetList, IItemGroupRetList, IItemDiscountRetList, IItemSalesTaxRetList,
        IItemSubtotalRetList, IDataExtRetList, IDataExtDefRetList, IUnitOfMeasureSetRetList, IRelatedUnitList,
        IInventorySiteRetList, ICurrencyRetList, ISalesOrderRetList, IORSalesOrderLineRetList, ISalesOrderLineRetList

    Friend ReadOnly Items As New List(Of Ret)

    Public ReadOnly Property Count() As Integer Implements IItemInventoryRetList.Count, IItemNonInventoryRetList.Count,
        IItemInventoryAssemblyRetList.Count, IItemServiceRetList.Count, IItemOtherChargeRetList.Count, IItemFixedAssetRetList.Count,
        IItemGroupRetList.Count, IItemDiscountRetList.Count, IItemSalesTaxRetList.Count, IItemSubtotalRetList.Count,
        IDataExtRetList.Count, IDataExtDefRetList.Count, IUnitOfMeasureSetRetList.Count, IRelatedUnitList.Count,
        IInventorySiteRetList.Count, ICurrencyRetList.Count, ISalesOrderRetList.Count, IORSalesOrderLineRetList.Count,
        ISalesOrderLineRetList.Count
        Get
            Return Items.Count
        End Get
    End Property

    Private Function Inventory(ByVal index As Integer) As IItemInventoryRet Implements IItemInventoryRetList.GetAt
        Return Items(index)
    End Function
    Private Function NonInventory(ByVal index As Integer) As IItemNonInventoryRet Implements IItemNonInventoryRetList.GetAt
        Return Items(index)
    End Function
    Private Function Assembly(ByVal index As Integer) As IItemInventoryAssemblyRet Implements IItemInventoryAssemblyRetList.GetAt
        Return Items(index)
    End Function
    Private Function Service(ByVal index As Integer) As IItemServiceRet Implements IItemServiceRetList.GetAt
        Return Items(index)
    End Function
    Private Function OtherCharge(ByVal index As Integer) As IItemOtherChargeRet Implements IItemOtherChargeRetList.GetAt
        Return Items(index)
    End Function
    Private Function FixedAsset(ByVal index As Integer) As IItemFixedAssetRet Implements IItemFixedAssetRetList.GetAt
        Return Items(index)
    End Function
    Private Function Group(ByVal index As Integer) As IItemGroupRet Implements IItemGroupRetList.GetAt
        Return Items(index)
    End Function
    Private Function Discount(ByVal index As Integer) As IItemDiscountRet Implements IItemDiscountRetList.GetAt
        Return Items(index)
    End Function
    Private Function SalesTax(ByVal index As Integer) As IItemSalesTaxRet Implements IItemSalesTaxRetList.GetAt
        Return Items(index)
    End Function
    Private Function Subtotal(ByVal index As Integer) As IItemSubtotalRet Implements IItemSubtotalRetList.GetAt
        Return Items(index)
    End Function
    Private Function DataExt(ByVal index As Integer) As IDataExtRet Implements IDataExtRetList.GetAt
        Return Items(index)
    End Function
    Private Function DataExtDef(ByVal index As Integer) As IDataExtDefRet Implements IDataExtDefRetList.GetAt
        Return Items(index)
    End Function
    Private Function UnitSet(ByVal index As Integer) As IUnitOfMeasureSetRet Implements IUnitOfMeasureSetRetList.GetAt
        Return Items(index)
    End Function
    Private Function RelatedUnit(ByVal index As Integer) As IRelatedUnit Implements IRelatedUnitList.GetAt
        Return Items(index)
    End Function
    Private Function Site(ByVal index As Integer) As IInventorySiteRet Implements IInventorySiteRetList.GetAt
        Return Items(index)
    End Function
    Private Function Currency(ByVal index As Integer) As ICurrencyRet Implements ICurrencyRetList.GetAt
        Return Items(index)
    End Function
    Private Function SalesOrder(ByVal index As Integer) As ISalesOrderRet Implements ISalesOrderRetList.GetAt
        Return Items(index)
    End Function
    Private Function OrLine(ByVal index As Integer) As IORSalesOrderLineRet Implements IORSalesOrderLineRetList.GetAt
        Return Items(index)
    End Function
    Private Function Line(ByVal index As Integer) As ISalesOrderLineRet Implements ISalesOrderLineRetList.GetAt
        Return Items(index)
    End Function
End Class
