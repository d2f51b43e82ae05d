Option Explicit On

Imports Interop.QBFC12
Imports Verification
Imports QBAccountBase

''' <summary>
''' The sales-order verification: QuickBooks sales orders and their lines, under the sales-order
''' names the handheld program uses too.
''' </summary>
Public Class SalesOrderBase
    Inherits QBBaseClass

#Region "Naming"

    Public Overrides ReadOnly Property TxnShort() As String
        Get
            Return "S.O."
        End Get
    End Property

    Public Overrides ReadOnly Property TxnLong() As String
        Get
            Return "Sales Order"
        End Get
    End Property

    Public Overrides ReadOnly Property Completed() As String
        Get
            Return "Filled"
        End Get
    End Property

    ''' <summary>What DDate holds for sales orders: the ship date (the order date where there is none).</summary>
    Public Overrides ReadOnly Property [Date]() As String
        Get
            Return "Ship Date"
        End Get
    End Property

    Public Overrides ReadOnly Property HasPackingSlip() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>The handheld sales-order program's own bucket, so that both sides meet in the cloud.</summary>
    Public Overrides ReadOnly Property S3BucketName() As String
        Get
            Return New Mobile_Sales_Order_Verification.SalesOrderBase().S3Bucket
        End Get
    End Property

#End Region

#Region "Get Txns"

    Protected Overrides Sub QueryTxns(ByVal FromDate As Date, ByVal ToDate As Date, ByRef QBD As QBData)
        GetSalesOrders(QBD, True, FromDate, ToDate, Nothing, Nothing)
    End Sub

    Protected Overrides Sub QueryTxns(ByVal FromRefN As String, ByVal ToRefN As String, ByRef QBD As QBData)
        GetSalesOrders(QBD, False, Nothing, Nothing, FromRefN, ToRefN)
    End Sub

    ''' <summary>
    ''' A sales order query with its lines, by transaction date or by reference number (an empty end
    ''' leaves that side open); from qbXML 5 on paged by MAX_TXNS.
    ''' </summary>
    Private Function AppendQuery(ByVal req As IMsgSetRequest, ByVal QBD As QBData, ByVal ByDate As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal FromRefN As String, ByVal ToRefN As String) As ISalesOrderQuery
        Dim soq As ISalesOrderQuery = req.AppendSalesOrderQueryRq
        soq.IncludeLineItems.SetValue(True)
        With soq.ORTxnNoAccountQuery.TxnFilterNoAccount
            If ByDate Then
                .ORDateRangeFilter.TxnDateRangeFilter.ORTxnDateRangeFilter.TxnDateFilter.FromTxnDate.SetValue(FromDate)
                .ORDateRangeFilter.TxnDateRangeFilter.ORTxnDateRangeFilter.TxnDateFilter.ToTxnDate.SetValue(ToDate)
            Else
                If Not String.IsNullOrEmpty(FromRefN) Then .ORRefNumberFilter.RefNumberRangeFilter.FromRefNumber.SetValue(FromRefN)
                If Not String.IsNullOrEmpty(ToRefN) Then .ORRefNumberFilter.RefNumberRangeFilter.ToRefNumber.SetValue(ToRefN)
            End If
            If (QBD.QBFileInfo(0).XmlMajor > 4) Then .MaxReturned.SetValue(MAX_TXNS)
        End With
        Return soq
    End Function

    Private Sub GetSalesOrders(ByRef QBD As QBData, ByVal ByDate As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal FromRefN As String, ByVal ToRefN As String)
        Dim list As ISalesOrderRetList
        Dim more As Boolean = False

        Show()
        Me.Text = "Getting Sales Orders"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim soq As ISalesOrderQuery = AppendQuery(req, QBD, ByDate, FromDate, ToDate, FromRefN, ToRefN)
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then soq.iterator.SetValue(ENiterator.itStart)
        soq = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Sales Orders:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, ISalesOrderRetList)
                For i As Integer = 0 To list.Count - 1
                    AddSalesOrder(QBD, list.GetAt(i))
                Next

                Me.Text = "Getting Sales Orders"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    soq = AppendQuery(req, QBD, ByDate, FromDate, ToDate, FromRefN, ToRefN)
                    soq.iterator.SetValue(ENiterator.itContinue)
                    soq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    soq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            soq = req.AppendSalesOrderQueryRq
            soq.iterator.SetValue(ENiterator.itStop)
            soq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            soq = Nothing
            res = Sess.DoRequests(req)
        End If
    End Sub

    ''' <summary>
    ''' The order's header in Transaction and its item lines in TxnLine. A manually closed or fully
    ''' invoiced order is closed, and so are all its lines.
    ''' </summary>
    Private Sub AddSalesOrder(ByVal QBD As QBData, ByVal elm As ISalesOrderRet)
        Dim txnid As String = elm.TxnID.GetValue
        ' A page boundary may hand an order over twice; the first copy stays.
        If QBD.Transaction.FindByTxnID(txnid) IsNot Nothing Then Exit Sub

        Dim row As QBData.TransactionRow = QBD.Transaction.NewTransactionRow
        row.TxnID = txnid
        row.RefN = If(elm.RefNumber Is Nothing, String.Empty, elm.RefNumber.GetValue)
        Me.Text = "Getting Sales Order" & vbCrLf & row.RefN
        If (elm.CustomerRef IsNot Nothing) Then row.Name = elm.CustomerRef.FullName.GetValue
        If (elm.ClassRef IsNot Nothing) Then row._Class = elm.ClassRef.FullName.GetValue
        If (elm.TimeModified IsNot Nothing) Then row.ModDate = elm.TimeModified.GetValue
        ' DDate is the ship date; an order without one ships on its order date, as QuickBooks shows it.
        Dim ddate As IQBDateType = If(elm.ShipDate, elm.TxnDate)
        If (ddate IsNot Nothing) Then row.DDate = ddate.GetValue
        If (elm.DueDate IsNot Nothing) Then row.DueDate = elm.DueDate.GetValue
        SetAddress(True, row, elm.BillAddress, QBD.QBFileInfo(0).Country)
        SetAddress(False, row, elm.ShipAddress, QBD.QBFileInfo(0).Country)
        If (elm.ShipMethodRef IsNot Nothing) Then row.ShipMethod = elm.ShipMethodRef.FullName.GetValue
        row.IsToBePrinted = (elm.IsToBePrinted IsNot Nothing) AndAlso elm.IsToBePrinted.GetValue
        row.IsClosed = ((elm.IsManuallyClosed IsNot Nothing) AndAlso elm.IsManuallyClosed.GetValue) OrElse _
                       ((elm.IsFullyInvoiced IsNot Nothing) AndAlso elm.IsFullyInvoiced.GetValue)
        If (elm.Memo IsNot Nothing) Then row.Memo = elm.Memo.GetValue
        If (elm.CustomerMsgRef IsNot Nothing) Then row.Msg = elm.CustomerMsgRef.FullName.GetValue
        If (elm.Other IsNot Nothing) Then row.Other = elm.Other.GetValue
        If (elm.PONumber IsNot Nothing) Then row.PON = elm.PONumber.GetValue
        row.TotalAmount = If(elm.TotalAmount Is Nothing, 0, elm.TotalAmount.GetValue)
        row.Status = Globals.Status.Open
        row.ItemCount = 0
        QBD.Transaction.AddTransactionRow(row)

        If (elm.ORSalesOrderLineRetList Is Nothing) Then Exit Sub
        For i As Integer = 0 To elm.ORSalesOrderLineRetList.Count - 1
            Dim orl As IORSalesOrderLineRet = elm.ORSalesOrderLineRetList.GetAt(i)
            If (orl.ortype = ENORSalesOrderLineRet.orsolrSalesOrderLineRet) Then
                row.ItemCount += AddSalesOrderLine(QBD, row, orl.SalesOrderLineRet)
            ElseIf FGroup Then
                ' Groups are shown as one item (Properties, item filter); the group line carries
                ' no invoiced quantity, site or other fields.
                With orl.SalesOrderLineGroupRet
                    If (.ItemGroupRef IsNot Nothing) Then
                        row.ItemCount += AddLine(QBD, txnid, .ItemGroupRef.FullName.GetValue, Str(.Desc), Qty(.Quantity), 0, Str(.UnitOfMeasure), _
                                                 Nothing, Nothing, Nothing, Nothing, row.IsClosed)
                    End If
                End With
            ElseIf (orl.SalesOrderLineGroupRet.SalesOrderLineRetList IsNot Nothing) Then
                ' ...or as the items they hold.
                With orl.SalesOrderLineGroupRet.SalesOrderLineRetList
                    For j As Integer = 0 To .Count - 1
                        row.ItemCount += AddSalesOrderLine(QBD, row, .GetAt(j))
                    Next
                End With
            End If
        Next
    End Sub

    Private Function AddSalesOrderLine(ByVal QBD As QBData, ByVal txn As QBData.TransactionRow, ByVal elm As ISalesOrderLineRet) As Double
        ' Description-only lines name no item.
        If (elm.ItemRef Is Nothing) Then Return 0
        Dim closed As Boolean = txn.IsClosed OrElse ((elm.IsManuallyClosed IsNot Nothing) AndAlso elm.IsManuallyClosed.GetValue)
        Return AddLine(QBD, txn.TxnID, elm.ItemRef.FullName.GetValue, Str(elm.Desc), Qty(elm.Quantity), Qty(elm.Invoiced), Str(elm.UnitOfMeasure), _
                       elm.InventorySiteRef, elm.InventorySiteLocationRef, Str(elm.Other1), Str(elm.Other2), closed)
    End Function

    ''' <summary>
    ''' Adds a line of an item to TxnLine and returns its quantity. Lines of one item at one site and
    ''' bin make one row, which the scans of that item, site and bin go to; when their units differ,
    ''' the row counts in base units. Subtotal, discount and sales-tax items are left out, and items
    ''' outside the loaded item list cannot be scanned.
    ''' </summary>
    Private Function AddLine(ByVal QBD As QBData, ByVal txnid As String, ByVal item As String, ByVal desc As String, ByVal qty As Double, ByVal prev As Double, ByVal unit As String, _
                             ByVal siteref As IQBBaseRef, ByVal binref As IQBBaseRef, ByVal other1 As String, ByVal other2 As String, ByVal closed As Boolean) As Double
        If (QBD.NoQtyItems.FindByName(item) IsNot Nothing) Then Return 0

        Dim site As String = String.Empty, sitename As String = String.Empty
        Dim bin As String = String.Empty, binname As String = String.Empty
        If HasSites AndAlso (siteref IsNot Nothing) Then
            site = siteref.ListID.GetValue
            sitename = siteref.FullName.GetValue
            If HasBins AndAlso (binref IsNot Nothing) Then
                bin = binref.ListID.GetValue
                binname = binref.FullName.GetValue
            End If
        End If

        Dim type As String = "Non-Scannable"
        Dim conv As Double = 1
        Dim hasserial, haslot As Boolean
        Dim irow As QBData.ItemListRow = QBD.ItemList.FindByName(item)
        If (irow IsNot Nothing) Then
            type = irow.Type
            hasserial = irow.HasSerial
            haslot = irow.HasLot
            If Not irow.IsUOMNull AndAlso Not String.IsNullOrEmpty(unit) Then
                Dim urow As QBData.UOMRow = QBD.UOM.FindByListIDUnitName(irow.UOM, unit)
                If (urow IsNot Nothing) Then conv = urow.Ratio
            End If
        End If
        If unit Is Nothing Then unit = String.Empty

        ' With a UPC the Barcode column shows it, and Other 1 and 2 show custom fields; otherwise
        ' Barcode shows a custom field and Other 1 and 2 the line's own fields.
        Dim barcode As String
        If HasUpc Then
            barcode = GetCustomFieldFromItemList(QBD, item, BARCODE_NAME)
            other1 = GetCustomFieldFromItemList(QBD, item, Other1Field)
            other2 = GetCustomFieldFromItemList(QBD, item, Other2Field)
        Else
            barcode = GetCustomFieldFromItemList(QBD, item, BarcodeField)
        End If
        Dim location As String = GetCustomFieldFromItemList(QBD, item, LocationField)

        Dim line As QBData.TxnLineRow = QBD.TxnLine.FindRow(txnid, item, site, bin)
        If (line Is Nothing) Then
            QBD.TxnLine.AddTxnLineRow(txnid, item, desc, type, other1, other2, Globals.Status.Open, closed, location, barcode, True, _
                                      qty, prev, 0, qty - prev, hasserial, haslot, unit, conv, QBData.GetSName(item), site, sitename, bin, binname)
        Else
            If (line.Conversion <> conv) OrElse (line.Unit <> unit) Then
                line.LineQty *= line.Conversion : line.PrevQty *= line.Conversion : line.RemQty *= line.Conversion
                qty *= conv : prev *= conv
                line.Conversion = 1
                line.Unit = String.Empty
            End If
            line.LineQty += qty
            line.PrevQty += prev
            line.RemQty += qty - prev
            line.IsClosed = line.IsClosed AndAlso closed
        End If
        Return qty
    End Function

    Private Shared Function Str(ByVal value As IQBStringType) As String
        If (value Is Nothing) Then Return Nothing
        Return value.GetValue
    End Function

    Private Shared Function Qty(ByVal value As IQBQuanType) As Double
        If (value Is Nothing) Then Return 0
        Return value.GetValue
    End Function

#End Region

End Class
