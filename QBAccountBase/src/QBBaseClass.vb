' Mirrors a QuickBooks company file into a QBData dataset through a QBFC session: units of
' measure, items of each type, item custom field names, inventory sites, currencies, preferences
' and company details, while subclasses supply the transactions through the QueryTxns hooks.
' OpenQB must have begun a session before any query, and Test must have filled QBFileInfo(0) with
' Country, XmlMajor and XmlMinor, because every request is built from those values. Lists are
' refreshed by flag and sweep: rows are flagged or unflagged up front, each row QuickBooks returns
' is unflagged or added, and whatever is still flagged goes to DeleteFlaged. Incremental passes
' filter on LastItem and LastUOM, while ReloadItems and ReloadUOM force a full pass; Test and
' NewCompany raise both, and GetCustomFieldNames raises ReloadItems. The nested UpdateLine class
' splits pending quantity updates into serial or lot lines, and SLGroup joins serial numbers into
' lists capped at 4095 characters.
Option Explicit On

Imports Interop.QBFC12
Imports System.IO
Imports System.Text
Imports Verification
Imports System.Threading

''' <summary>
''' Subclasses fill the transaction tables by overriding the two QueryTxns methods; the rest of the
''' class is shared connection handling and reference-data loading that they reach through GetTxns.
''' </summary>
Public Class QBBaseClass
    Inherits AccountBaseClass

    ''' <summary>
    ''' Created in OpenQB and set to Nothing by Close, so every query method here needs a successful
    ''' OpenQB first and would hit a Nothing reference after Close.
    ''' </summary>
    Protected Sess As QBSessionManager
    ''' <summary>
    ''' Set once BeginSession succeeds and cleared by Close, which uses it to decide whether
    ''' EndSession is needed.
    ''' </summary>
    Protected bSessionBegun As Boolean
    ''' <summary>
    ''' Set right after OpenConnection2 succeeds and before any session begins, so Close can still
    ''' close the connection when BeginSession has failed.
    ''' </summary>
    Protected bConnectionOpen As Boolean

    ''' <summary>
    ''' Delegates to the id constructor with Guid.Empty, so the base class receives an empty id.
    ''' </summary>
    Public Sub New()
        Me.New(Guid.Empty)
    End Sub
    ''' <summary>
    ''' The id is passed straight to AccountBaseClass; this constructor stores nothing itself.
    ''' </summary>
    Public Sub New(ByVal v_id As Guid)
        MyBase.New(v_id)
    End Sub

    ''' <summary>
    ''' Newest item TimeModified seen during the current GetItems pass. GetItems resets it to 1970,
    ''' every item loader raises it, and GetItems finally copies it into LastItem when it is later.
    ''' </summary>
    Private LstINext As Date = CDate("1970-01-01T00:00:00")
    ''' <summary>
    ''' Page size for item iterators. For 230 inventory items the loop sends a start request
    ''' returning 100 with 130 remaining, a continue returning 100 with 30 remaining, a continue
    ''' returning 30 with none remaining, and then a stop request.
    ''' </summary>
    Private Const MAX_ITEMS As Integer = 100
    ''' <summary>
    ''' Page size kept for subclasses' transaction queries; it is Protected and the item loaders in
    ''' this class do not use it.
    ''' </summary>
    Protected Const MAX_TXNS As Integer = 50
    ''' <summary>
    ''' Name of the custom-field slot that GetCustomFieldNames reserves at Index 0 when qbXML is 7
    ''' or higher; the item loaders find the manufacturer part number's column through it.
    ''' </summary>
    Private Const MPN_NAME As String = "Manufacturer Part #"
    ''' <summary>
    ''' Name of the slot reserved for the barcode value right after the MPN slot, so it sits at
    ''' Index 1 when MPN is present and at Index 0 without it.
    ''' </summary>
    Protected Const BARCODE_NAME As String = "Barcode Value"

#Region "Get Txns"

    ''' <summary>
    ''' Clears the transaction tables first, then refreshes reference data in a fixed order.
    ''' LoadProperties comes first because it sets HasSites and HasBarcodeField, which the later
    ''' steps test, and GetCustomFieldNames runs before GetItems because it decides the slots item
    ''' values are written into and may set ReloadItems to force a full item pass.
    ''' </summary>
    Private Sub PrepGetTxns(ByRef QBD As QBData)
        QBD.Transaction.Clear()
        QBD.TxnLine.Clear()
        QBD.TxnLineTotal.Clear()
        QBD.LineDetailData.Clear()
        LoadProperties(QBD)
        GetCustomFieldNames(QBD)
        GetUOM(QBD)
        ' Sites are only fetched when the preferences read above turned multi-location inventory
        ' on; otherwise the Sites table is left as it was.
        If HasSites Then GetSites(QBD)
        GetItems(QBD)
    End Sub

    ''' <summary>
    ''' Refreshes reference data, lets the subclass fill transactions for the date range, then loads
    ''' scan data and sets line statuses last, once both transactions and scan data are in QBD.
    ''' </summary>
    Public Overrides Sub GetTxns(ByVal FromDate As Date, ByVal ToDate As Date, ByRef QBD As QBData)
        PrepGetTxns(QBD)

        QueryTxns(FromDate, ToDate, QBD)

        ' GetItems ends with Hide, so Show is called again before the scan data step updates Text.
        Show()

        Me.Text = "Loading Scan Data"
        LoadScanData(QBD)

        SetAllLineStatus(QBD)
    End Sub

    ''' <summary>
    ''' Same sequence as the date overload, with a reference-number range handed to the subclass's
    ''' QueryTxns instead.
    ''' </summary>
    Public Overrides Sub GetTxns(ByVal FromRefN As String, ByVal ToRefN As String, ByRef QBD As QBData)
        PrepGetTxns(QBD)

        QueryTxns(FromRefN, ToRefN, QBD)

        Show()

        Me.Text = "Loading Scan Data"
        LoadScanData(QBD)

        SetAllLineStatus(QBD)
    End Sub

    ''' <summary>
    ''' Empties the four transaction tables without contacting QuickBooks or refreshing reference
    ''' data, then reruns the scan data and line status steps against the empty tables and calls
    ''' Hide at the end.
    ''' </summary>
    Public Overrides Sub ClearTxns(ByVal qbd As QBData)
        qbd.Transaction.Clear()
        qbd.TxnLine.Clear()
        qbd.TxnLineTotal.Clear()
        qbd.LineDetailData.Clear()

        Show()

        Me.Text = "Loading Scan Data"
        LoadScanData(qbd)

        SetAllLineStatus(qbd)

        Hide()
    End Sub

    ''' <summary>
    ''' Empty in this class: without an override GetTxns adds no transactions and only reloads scan
    ''' data and statuses. Overrides receive QBD after PrepGetTxns has cleared and refreshed it.
    ''' </summary>
    Protected Overridable Sub QueryTxns(ByVal FromDate As Date, ByVal ToDate As Date, ByRef QBD As QBData)

    End Sub

    ''' <summary>
    ''' Reference-number counterpart of the hook above, also empty here; FromRefN and ToRefN arrive
    ''' exactly as GetTxns received them.
    ''' </summary>
    Protected Overridable Sub QueryTxns(ByVal FromRefN As String, ByVal ToRefN As String, ByRef QBD As QBData)

    End Sub

#End Region

#Region "Get Items"

    ''' <summary>
    ''' Mirrors unit-of-measure sets into QBD.UOM as one row per set name and unit name: the base
    ''' unit with ratio 1 and each related unit with its conversion ratio. Files below qbXML 7
    ''' return before anything is shown or queried, leaving the table untouched.
    ''' </summary>
    Public Overrides Sub GetUOM(ByRef QBD As QBData)
        If QBD.QBFileInfo(0).XmlMajor < 7 Then
            Exit Sub
        End If

        ' Collects the TimeModified value that becomes LastUOM at the end of the call; it starts
        ' at 1970 so any real timestamp that passes the test in the loop replaces it.
        Dim luom As Date = CDate("1970-01-01T00:00:00")
        Show()

        Me.Text = "Getting Units Of Measure"

        Dim Ratio, Name, Abbreviation, Relation As String
        ' A full reload flags every row so sets deleted in QuickBooks are removed by the sweep; an
        ' incremental pass unflags every row, because only sets changed since LastUOM come back
        ' and unchanged rows must survive the sweep.
        If ReloadUOM = True Then
            QBD.UOM.FlagItems()
        Else
            QBD.UOM.UnFlagsItems()
        End If

        ' Country, XmlMajor and XmlMinor come from QBFileInfo(0), which Test fills; every request
        ' in this class is built the same way, so that row must exist before any of them runs.
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))

        Dim uomq As IUnitOfMeasureSetQuery = req.AppendUnitOfMeasureSetQueryRq
        ' The element list limits the response to the four elements read below.
        uomq.IncludeRetElementList.Add("Name")
        uomq.IncludeRetElementList.Add("TimeModified")
        uomq.IncludeRetElementList.Add("BaseUnit")
        uomq.IncludeRetElementList.Add("RelatedUnit")
        ' Incremental passes only ask for sets modified from LastUOM onward.
        If ReloadUOM = False Then
            uomq.ORListQuery.ListFilter.FromModifiedDate.SetValue(LastUOM, False)
        End If
        ' Clearing the local reference does not remove the query from req; DoRequests still sends
        ' it. The same pattern follows every request built in this class.
        uomq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        Dim list As IUnitOfMeasureSetRetList
        ' Only status 0 is read. Any other status skips the loop without a message but still
        ' reaches DeleteFlaged, so on a full reload the flagged rows are removed and LastUOM drops
        ' back to 1970.
        If (res.ResponseList.GetAt(0).StatusCode = 0) Then
            list = CType(res.ResponseList.GetAt(0).Detail, IUnitOfMeasureSetRetList)
            For i As Integer = 0 To list.Count - 1
                Dim elm As IUnitOfMeasureSetRet = list.GetAt(i)
                ' A set without a name gets an empty Name; GetUnitItem rejects an empty set name,
                ' so none of that set's units are stored.
                If (elm.Name IsNot Nothing) Then
                    Name = elm.Name.GetValue
                Else
                    Name = String.Empty
                End If
                Me.Text = "Getting Units Of Measure" & vbCrLf & Name

                ' The base unit is stored with ratio 1 and its abbreviation falls back to its
                ' name: a base unit Each without an abbreviation becomes the row set, Each, Each,
                ' 1.
                If (elm.BaseUnit IsNot Nothing) AndAlso (elm.BaseUnit.Name IsNot Nothing) Then
                    Relation = elm.BaseUnit.Name.GetValue
                    If (elm.BaseUnit.Abbreviation Is Nothing) Then
                        Abbreviation = Relation
                    Else
                        Abbreviation = elm.BaseUnit.Abbreviation.GetValue
                    End If
                    Ratio = (CType(1, Double)).ToString
                    GetUnitItem(QBD, Name, Relation, Abbreviation, CType(Ratio, Double))
                End If

                ' Each related unit becomes its own row under the same set name, so a set with
                ' base Each and related Box and Case yields three rows.
                If (elm.RelatedUnitList IsNot Nothing) Then
                    For j As Integer = 0 To elm.RelatedUnitList.Count - 1
                        Dim item As IRelatedUnit = elm.RelatedUnitList.GetAt(j)
                        If (item.Name IsNot Nothing) Then
                            Relation = item.Name.GetValue
                            If (item.Abbreviation Is Nothing) Then
                                Abbreviation = Relation
                            Else
                                Abbreviation = item.Abbreviation.GetValue
                            End If
                            ' A missing or non-numeric ConversionRatio lands in the Catch and the
                            ' unit is stored with ratio 1 instead of being dropped; a ratio string
                            ' of 12 gives a row with ratio 12.
                            Try
                                Ratio = (CType(item.ConversionRatio.GetAsString, Double)).ToString
                            Catch ex As Exception
                                Ratio = (CType(1, Double)).ToString
                            End Try
                            GetUnitItem(QBD, Name, Relation, Abbreviation, CType(Ratio, Double))
                        End If
                    Next
                End If

                If (elm.TimeModified.GetValue > luom) AndAlso (elm.TimeModified.GetValue < LastUOM) Then luom = elm.TimeModified.GetValue
            Next
        End If

        ' Rows that a full reload did not return are still flagged here and are removed by the
        ' sweep.
        Me.Text = "Deleting Old Units of Measure"
        QBD.UOM.DeleteFlaged()


        ' Clearing ReloadUOM makes the next call incremental, filtered from the LastUOM stored on
        ' the next line.
        ReloadUOM = False
        LastUOM = luom
        Hide()
    End Sub

    ''' <summary>
    ''' Upserts one unit row keyed on set name and unit name; an empty set name, unit name or
    ''' abbreviation drops the unit. An existing row gets the new abbreviation and ratio and is
    ''' unflagged so the sweep in GetUOM keeps it.
    ''' </summary>
    Private Sub GetUnitItem(ByRef QBD As QBData, ByVal lid As String, ByVal uname As String, ByVal abr As String, ByVal ratio As Double)
        If String.IsNullOrEmpty(lid) Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(uname) Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(abr) Then
            Exit Sub
        End If

        ' Any exception from the lookup or insert, such as a constraint failure, is caught and
        ' discarded, so the unit is simply missing from QBD.UOM.
        Try
            Dim row As QBData.UOMRow = QBD.UOM.FindByListIDUnitName(lid, uname)
            If (row Is Nothing) Then
                QBD.UOM.AddUOMRow(lid, uname, abr, ratio, False)
            Else
                row.Abbreviation = abr
                row.Ratio = ratio
                row.Flag = False
            End If
        Catch ex As Exception
            Dim s As String = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the preference fields from QBFileInfo(0). Any exception is swallowed, so with no
    ''' QBFileInfo row or no session the caller continues with the fields as GetQBProperties left
    ''' them, reset to False if it got that far.
    ''' </summary>
    Public Overrides Sub LoadProperties(ByRef QBD As QBData)
        Try
            Me.GetQBProperties(QBD.QBFileInfo(0))
        Catch ex As Exception
            Dim s As String = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes ItemList and NoQtyItems one item type at a time, then sweeps out rows still
    ''' flagged. Enabled types query QuickBooks and unflag or add each row they see; disabled types
    ''' flag all their rows by type name so the sweep removes them.
    ''' </summary>
    Public Overrides Sub GetItems(ByRef QBD As QBData)
        Show()

        Me.Text = "Getting Items"
        ' Reset so this pass's newest timestamp is measured from scratch; LastItem is only touched
        ' at the end of the call.
        LstINext = CDate("1970-01-01T00:00:00")

        ' A full reload flags every row so items deleted in QuickBooks vanish in the sweep; an
        ' incremental pass unflags every row, since only items changed since LastItem come back
        ' and unchanged rows must stay.
        If ReloadItems Then
            QBD.ItemList.FlagItems()
            QBD.DiscountItems.FlagItems()
            QBD.NoQtyItems.FlagItems()
        Else
            QBD.ItemList.UnFlagsItems()
            QBD.DiscountItems.UnFlagItems()
            QBD.NoQtyItems.UnFlagItems()
        End If

        ' Taken once and shared by every loader as the upper bound for LstINext, so all item types
        ' agree on which timestamps belong to this pass.
        Dim tstart As Date = Now

        ' FInv and the sibling flags choose the item types fetched. A type not fetched has all its
        ' rows flagged by type name, so with FSer off every Service row is removed by the sweep
        ' below, even in an incremental pass.
        If FInv Then
            GetInvItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Inventory")
        End If

        If FNInv Then
            GetNInvItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("NonInventory")
        End If

        If FSer Then
            GetSerItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Service")
        End If

        If FOther Then
            GetOtherItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Other Charge")
        End If

        If FAsm Then
            GetAsmItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Assembly")
        End If

        ' Fixed assets also need qbXML above 2; an older file flags and removes them as if FAs
        ' were off.
        If FAs AndAlso (QBD.QBFileInfo(0).XmlMajor > 2) Then
            GetAssets(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Fixed Asset")
        End If

        If FGroup Then
            GetGroupItems(QBD, tstart, ReloadItems)
        Else
            QBD.ItemList.FlagItems("Group")
        End If

        ' Subtotal, discount and sales tax items are fetched on every pass regardless of the type
        ' flags.
        GetNoQtyItems(QBD, tstart, ReloadItems)


        Me.Text = "Deleting Old Items"

        ' The sweep runs only after every loader has had its chance to unflag rows, so a row
        ' survives if any loader returned it or it was unflagged up front.
        QBD.ItemList.DeleteFlaged()
        QBD.DiscountItems.DeleteFlagged()
        QBD.NoQtyItems.DeleteFlagged()
        ReloadItems = False
        ' LastItem only moves forward: a LastItem of 10:00 and a LstINext of 10:30 gives 10:30,
        ' while a pass that returned no items leaves LstINext at 1970 and LastItem unchanged.
        If ReloadItems OrElse (LastItem < LstINext) Then LastItem = LstINext

        Hide()
    End Sub

    ''' <summary>
    ''' Pages through inventory items and upserts each into ItemList by full name, refilling its
    ''' custom field columns. Above qbXML 4 it uses an iterator in pages of MAX_ITEMS; at 4 or below
    ''' a single request returns everything and the loop runs once. The other item loaders follow
    ''' the same loop.
    ''' </summary>
    Private Sub GetInvItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemInventoryRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting Inventory Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemInventoryQuery = req.AppendItemInventoryQueryRq
        ' The element list is only sent from qbXML 4; older files get full records, which the loop
        ' reads the same way.
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
            ' Units of measure and manufacturer part numbers are only requested from qbXML 7,
            ' matching the version tests in the loop.
            If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
            End If
            ' BarCodeValue is only requested when HasBarcodeField is on, which GetQBProperties
            ' sets only above qbXML 11.
            If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        End If
        ' Owner ID 0 is the same owner GetCustomFieldNames keeps, so the returned DataExtRet names
        ' line up with CustomFields rows.
        itemq.OwnerIDList.Add("0")
        ' Incremental passes fetch only items modified from LastItem onward; a full reload fetches
        ' them all.
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        ' MaxReturned and the iterator are only set above qbXML 4, which is also the condition for
        ' continuing below.
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            ' Status 1 ends the loop quietly; any other nonzero status shows the message and also
            ' ends it. TopMost is off while the message box is up and restored afterwards.
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Inventory Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemInventoryRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemInventoryRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting Inventory Item" & vbCrLf & Name

                    ' Lookup by full name with single quotes doubled for the DataTable filter:
                    ' Men's Shirt becomes Name ='Men''s Shirt'. Only the first matching row is
                    ' used.
                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim uom As String
                    ' uom stays empty below qbXML 7 or when the item has no unit set, and an
                    ' existing row's UOM is overwritten with it either way.
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.UnitOfMeasureSetRef IsNot Nothing) AndAlso (elm.UnitOfMeasureSetRef.FullName IsNot Nothing) Then
                        uom = elm.UnitOfMeasureSetRef.FullName.GetValue
                    Else
                        uom = String.Empty
                    End If
                    Dim arow As QBData.ItemListRow
                    ' An existing row keeps its other columns and only has UOM and Flag refreshed;
                    ' a new row gets the type name, HasSerialDefault, HasLotDefault and the unit
                    ' set.
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.UOM = uom
                        arow.Flag = False
                    Else
                        arow = QBD.ItemList.AddItemListRow(Name, "Inventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, uom)
                    End If
                    Try
                        ' Every column from CF1's ordinal to CF17's is cleared first, so a value
                        ' removed in QuickBooks does not survive in the row.
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.ManufacturerPartNumber IsNot Nothing) Then
                            Try
                                ' A CustomFields row's Index maps to the ItemList column Index +
                                ' 2, so the MPN slot at Index 0 writes column 2. If no MPN slot
                                ' exists, the inner Catch drops only the part number.
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & MPN_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = elm.ManufacturerPartNumber.GetValue
                            Catch ex As Exception
                            End Try
                        End If

                        ' Unlike the MPN block this lookup has no inner Try, so a missing barcode
                        ' slot throws to the outer Catch and the data extensions below are skipped
                        ' for this item.
                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        ' Each data extension is matched to a slot by name; a name with no
                        ' CustomFields row throws inside the inner Try and only that value is
                        ' skipped. An exception outside it ends the custom field step for this
                        ' item, keeping what was already written.
                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception

                    End Try

                    ' Only timestamps before tstart count: an item modified at 10:05 during a pass
                    ' started at 10:00 does not raise LstINext, and because the next pass filters
                    ' from LastItem it is fetched again then.
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Inventory Items"
                ' Another page is requested only above qbXML 4 with items remaining and a
                ' non-empty iterator ID. The continue request rebuilds the same element list,
                ' owner and date filter as the start request.
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    ' ClearRequests empties req so the single continue request replaces the one
                    ' just answered, while req keeps its country and version.
                    req.ClearRequests()
                    itemq = req.AppendItemInventoryQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                        itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                        itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
                    End If
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        ' After the loop, any iterator ID still present in the last response gets an itStop
        ' request; its response is not checked.
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemInventoryQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Same paging, upsert and custom field handling as GetInvItems, with new rows typed
    ''' NonInventory and the MPN and unit set requested from qbXML 7.
    ''' </summary>
    Private Sub GetNInvItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemNonInventoryRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting NonInventory Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemNonInventoryQuery = req.AppendItemNonInventoryQueryRq
        itemq.OwnerIDList.Add("0")
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
            If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
            End If
            If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        End If
        ' Incremental filter from LastItem; with ReloadItems True the query returns every
        ' non-inventory item.
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)


        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting NonInventory Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemNonInventoryRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemNonInventoryRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting NonInventory Item" & vbCrLf & Name

                    ' A non-inventory item whose full name matches a row of another type updates
                    ' that row and leaves its type as it was, since only Flag and UOM are set on
                    ' existing rows.
                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim uom As String
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.UnitOfMeasureSetRef IsNot Nothing) AndAlso (elm.UnitOfMeasureSetRef.FullName IsNot Nothing) Then
                        uom = elm.UnitOfMeasureSetRef.FullName.GetValue
                    Else
                        uom = String.Empty
                    End If
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        arow.UOM = uom
                    Else
                        arow = QBD.ItemList.AddItemListRow(Name, "NonInventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, uom)
                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.ManufacturerPartNumber IsNot Nothing) Then
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & MPN_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = elm.ManufacturerPartNumber.GetValue
                            Catch ex As Exception
                            End Try
                        End If

                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    ' The same shared LstINext is raised here, so the final LastItem is the newest
                    ' qualifying timestamp across all item types.
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting NonInventory Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemNonInventoryQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                        itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                        itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
                    End If
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        ' The stop request ends the non-inventory iterator before GetItems moves on to the next
        ' type.
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemNonInventoryQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Service items follow the same loop but request no manufacturer part number, so only the
    ''' barcode and data extensions fill their custom field columns.
    ''' </summary>
    Private Sub GetSerItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemServiceRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting Service Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemServiceQuery = req.AppendItemServiceQueryRq
        itemq.OwnerIDList.Add("0")
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
            ' From qbXML 7 only the unit set is added; the MPN slot column stays cleared for
            ' service rows.
            If (QBD.QBFileInfo(0).XmlMajor >= 7) Then itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
            If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        End If
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Service Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemServiceRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemServiceRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting Service Item" & vbCrLf & Name

                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim uom As String
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.UnitOfMeasureSetRef IsNot Nothing) AndAlso (elm.UnitOfMeasureSetRef.FullName IsNot Nothing) Then
                        uom = elm.UnitOfMeasureSetRef.FullName.GetValue
                    Else
                        uom = String.Empty
                    End If
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        arow.UOM = uom
                    Else
                        ' New service rows take HasSerialDefault and HasLotDefault, the same
                        ' defaults as inventory rows.
                        arow = QBD.ItemList.AddItemListRow(Name, "Service", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, uom)

                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        ' A barcode slot missing from CustomFields throws to the outer Catch here,
                        ' skipping the data extensions for this item.
                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Service Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemServiceQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                        itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                    End If
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemServiceQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Other charge items follow the same loop with no unit set: both new and existing rows get an
    ''' empty UOM, and no MPN is requested.
    ''' </summary>
    Private Sub GetOtherItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemOtherChargeRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting Other Charge Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemOtherChargeQuery = req.AppendItemOtherChargeQueryRq
        itemq.OwnerIDList.Add("0")
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then 'Handle request for older QuickBooks
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
        End If
        ' This BarCodeValue line sits outside the qbXML 4 block, and HasBarcodeField is only set
        ' by GetQBProperties above qbXML 11.
        If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Other Charge Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemOtherChargeRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemOtherChargeRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting Other Charge Item" & vbCrLf & Name

                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        ' An existing row's UOM is reset to empty, since other charges carry no
                        ' unit set here.
                        arow.UOM = String.Empty
                    Else
                        arow = QBD.ItemList.AddItemListRow(Name, "Other Charge", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, String.Empty)
                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    ' Other charges raise the same shared LstINext as every other item type.
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Other Charge Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemOtherChargeQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemOtherChargeQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Assembly items use the inventory pattern in full, including unit set and MPN from qbXML 7,
    ''' and new rows are typed Assembly, which UpdateLine.IsInventory counts as inventory.
    ''' </summary>
    Private Sub GetAsmItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemInventoryAssemblyRetList
        Dim Name As String
        Dim more As Boolean = False
        Dim ExtList As IDataExtDefRetList = Nothing

        Me.Text = "Getting Assembly Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemInventoryAssemblyQuery = req.AppendItemInventoryAssemblyQueryRq
        itemq.OwnerIDList.Add("0")
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
            If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
            End If
            If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        End If
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Assembly Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemInventoryAssemblyRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemInventoryAssemblyRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting Assembly Item" & vbCrLf & Name

                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim uom As String
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.UnitOfMeasureSetRef IsNot Nothing) AndAlso (elm.UnitOfMeasureSetRef.FullName IsNot Nothing) Then
                        uom = elm.UnitOfMeasureSetRef.FullName.GetValue
                    Else
                        uom = String.Empty
                    End If
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        arow.UOM = uom
                    Else
                        arow = QBD.ItemList.AddItemListRow(Name, "Assembly", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, uom)
                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        ' The MPN slot lookup has its own Try, so a file without that slot still
                        ' gets barcode and data extension values.
                        If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.ManufacturerPartNumber IsNot Nothing) Then
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & MPN_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = elm.ManufacturerPartNumber.GetValue
                            Catch ex As Exception
                            End Try
                        End If

                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Assembly Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemInventoryAssemblyQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                        itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                        itemq.IncludeRetElementList.Add("ManufacturerPartNumber")
                    End If
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemInventoryAssemblyQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Fixed assets are keyed by Name rather than FullName, both in the element list and in the
    ''' lookup, and get no unit set or MPN.
    ''' </summary>
    Private Sub GetAssets(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemFixedAssetRetList
        Dim Name As String
        Dim more As Boolean = False
        Dim ExtList As IDataExtDefRetList = Nothing

        Me.Text = "Getting Fixed Asset Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemFixedAssetQuery = req.AppendItemFixedAssetQueryRq
        itemq.OwnerIDList.Add("0")
        ' Name, not FullName, is requested here, matching the elm.Name read in the loop.
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("Name")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
        End If
        If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Fixed Asset Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemFixedAssetRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemFixedAssetRet = list.GetAt(i)
                    Name = elm.Name.GetValue
                    Me.Text = "Getting Fixed Asset Item" & vbCrLf & Name

                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        arow.UOM = String.Empty
                    Else
                        ' New rows use elm.Name, the same value already held in Name.
                        arow = QBD.ItemList.AddItemListRow(elm.Name.GetValue, "Fixed Asset", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, String.Empty)
                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Fixed Asset Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemFixedAssetQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("Name")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemFixedAssetQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

    ''' <summary>
    ''' Group items are keyed by Name and may carry a unit set from qbXML 7. Their query exposes its
    ''' filters through ORListQuery.ListFilter rather than the owner-and-class filter used by most
    ''' other item types.
    ''' </summary>
    Private Sub GetGroupItems(ByRef QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemGroupRetList
        Dim Name As String
        Dim more As Boolean = False
        Dim ExtList As IDataExtDefRetList = Nothing

        Me.Text = "Getting Group Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemGroupQuery = req.AppendItemGroupQueryRq
        itemq.OwnerIDList.Add("0")
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then
            itemq.IncludeRetElementList.Add("ListID")
            itemq.IncludeRetElementList.Add("Name")
            itemq.IncludeRetElementList.Add("TimeModified")
            itemq.IncludeRetElementList.Add("DataExtRet")
            If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
            End If
            If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
        End If
        If (ReloadItems = False) Then
            ' Date filter and page size go through ORListQuery.ListFilter for this query type.
            itemq.ORListQuery.ListFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQuery.ListFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Group Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemGroupRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemGroupRet = list.GetAt(i)
                    Name = elm.Name.GetValue
                    Me.Text = "Getting Group Item" & vbCrLf & Name

                    Dim straw() As QBData.ItemListRow = CType(QBD.ItemList.Select("Name ='" & Name.Replace("'", "''") & "'"), QBData.ItemListRow())
                    Dim uom As String
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) AndAlso (elm.UnitOfMeasureSetRef IsNot Nothing) AndAlso (elm.UnitOfMeasureSetRef.FullName IsNot Nothing) Then
                        uom = elm.UnitOfMeasureSetRef.FullName.GetValue
                    Else
                        uom = String.Empty
                    End If
                    Dim arow As QBData.ItemListRow
                    If (straw.GetLength(0) > 0) Then
                        arow = straw(0)
                        arow.Flag = False
                        arow.UOM = uom
                    Else
                        ' New group rows are typed Group, which UpdateLine.IsInventory treats as
                        ' non-inventory.
                        arow = QBD.ItemList.AddItemListRow(elm.Name.GetValue, "Group", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, HasSerialDefault, HasLotDefault, False, uom)
                    End If
                    Try
                        For j As Integer = QBD.ItemList.CF1Column.Ordinal To QBD.ItemList.CF17Column.Ordinal
                            arow(j) = Nothing
                        Next

                        If HasBarcodeField AndAlso (elm.BarCodeValue IsNot Nothing) Then
                            Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & BARCODE_NAME & "'")(0), QBData.CustomFieldsRow).Index + 2
                            arow(index) = elm.BarCodeValue.GetValue
                        End If

                        For j As Integer = 0 To elm.DataExtRetList.Count
                            Dim field As IDataExtRet = elm.DataExtRetList.GetAt(j)
                            Try
                                Dim index As Integer = CType(QBD.CustomFields.Select("Name ='" & field.DataExtName.GetValue.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2
                                arow(index) = field.DataExtValue.GetValue
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Group Items"
                ' The continue request is built in a different order from the other loaders but
                ' carries the same element list, iterator, page size, owner and date filter.
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemGroupQueryRq
                    itemq.IncludeRetElementList.Add("ListID")
                    itemq.IncludeRetElementList.Add("Name")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.IncludeRetElementList.Add("DataExtRet")
                    If (QBD.QBFileInfo(0).XmlMajor >= 7) Then
                        itemq.IncludeRetElementList.Add("UnitOfMeasureSetRef")
                    End If
                    If HasBarcodeField Then itemq.IncludeRetElementList.Add("BarCodeValue")
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQuery.ListFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQuery.ListFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemGroupQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub


    ''' <summary>
    ''' Discount items go into NoQtyItems by full name and carry nothing else: no custom fields and
    ''' no unit set. Existing rows are unflagged and new ones are added with the name and False.
    ''' </summary>
    Private Sub GetDiscItems(ByVal QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemDiscountRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting Discount Items"
        Dim narow As QBData.NoQtyItemsRow
        Dim straw() As QBData.NoQtyItemsRow
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemDiscountQuery = req.AppendItemDiscountQueryRq
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then 'Handle request for older QuickBooks
            itemq.IncludeRetElementList.Add("FullName")
            itemq.IncludeRetElementList.Add("TimeModified")
        End If
        itemq.OwnerIDList.Add("0")
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Discount Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemDiscountRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemDiscountRet = list.GetAt(i)
                    Name = elm.FullName.GetValue
                    Me.Text = "Getting Discount Item" & vbCrLf & Name

                    ' NoQtyItems is shared by subtotal, discount and sales tax items, so a name
                    ' used by two of these types maps to one row.
                    straw = CType(QBD.NoQtyItems.Select("Name ='" & elm.FullName.GetValue.Replace("'", "''") & "'"), QBData.NoQtyItemsRow())
                    If (straw.GetLength(0) > 0) Then
                        narow = straw(0)
                        narow.Flag = False
                    Else
                        narow = QBD.NoQtyItems.AddNoQtyItemsRow(elm.FullName.GetValue, False)
                    End If
                    ' Discount items also raise the shared LstINext, so they move LastItem like
                    ' any other item.
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Discount Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemDiscountQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("FullName")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemDiscountQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub


    ''' <summary>
    ''' Runs the three loaders for items without quantities in a fixed order, all filling
    ''' NoQtyItems; they run on every GetItems pass whatever the type flags say.
    ''' </summary>
    Private Sub GetNoQtyItems(ByVal QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        GetSubtotalItems(QBD, tstart, ReloadItems)
        GetDiscItems(QBD, tstart, ReloadItems)
        GetSalesTaxItems(QBD, tstart, ReloadItems)
    End Sub

    ''' <summary>
    ''' Sales tax items are keyed by Name and otherwise handled like GetDiscItems, with the iterator
    ''' set before the owner ID and date filter.
    ''' </summary>
    Private Sub GetSalesTaxItems(ByVal QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemSalesTaxRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting SalesTax Items"
        Dim narow As QBData.NoQtyItemsRow
        Dim straw() As QBData.NoQtyItemsRow
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemSalesTaxQuery = req.AppendItemSalesTaxQueryRq
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then 'Handle request for older QuickBooks
            itemq.IncludeRetElementList.Add("Name")
            itemq.IncludeRetElementList.Add("TimeModified")
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq.OwnerIDList.Add("0")
        If (ReloadItems = False) Then
            itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting SalesTax Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemSalesTaxRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemSalesTaxRet = list.GetAt(i)
                    Name = elm.Name.GetValue
                    Me.Text = "Getting SalesTax Item" & vbCrLf & Name

                    ' Lookup and insert use the sales tax item's Name with quotes doubled, the
                    ' same key style as the other NoQtyItems loaders.
                    straw = CType(QBD.NoQtyItems.Select("Name ='" & elm.Name.GetValue.Replace("'", "''") & "'"), QBData.NoQtyItemsRow())
                    If (straw.GetLength(0) > 0) Then
                        narow = straw(0)
                        narow.Flag = False
                    Else
                        narow = QBD.NoQtyItems.AddNoQtyItemsRow(elm.Name.GetValue, False)
                    End If
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting SalesTax Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemSalesTaxQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("Name")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQueryWithOwnerIDAndClass.ListWithClassFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemSalesTaxQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If
    End Sub

    ''' <summary>
    ''' Subtotal items are keyed by Name and use ORListQuery.ListFilter, like group items.
    ''' </summary>
    Private Sub GetSubtotalItems(ByVal QBD As QBData, ByVal tstart As Date, ByVal ReloadItems As Boolean)
        Dim list As IItemSubtotalRetList
        Dim Name As String
        Dim more As Boolean = False

        Me.Text = "Getting Subtotal Items"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim itemq As IItemSubtotalQuery = req.AppendItemSubtotalQueryRq
        Dim narow As QBData.NoQtyItemsRow
        Dim straw() As QBData.NoQtyItemsRow
        If (QBD.QBFileInfo(0).XmlMajor >= 4) Then 'Handle request for older QuickBooks
            itemq.IncludeRetElementList.Add("Name")
            itemq.IncludeRetElementList.Add("TimeModified")
        End If
        itemq.OwnerIDList.Add("0")
        If (ReloadItems = False) Then
            itemq.ORListQuery.ListFilter.FromModifiedDate.SetValue(LastItem, False)
        End If
        If (QBD.QBFileInfo(0).XmlMajor > 4) Then
            itemq.ORListQuery.ListFilter.MaxReturned.SetValue(MAX_ITEMS)
            itemq.iterator.SetValue(ENiterator.itStart)
        End If
        itemq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Do
            If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
                If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                    TopMost = False
                    MsgBox("Error Getting Subtotal Items:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                    TopMost = True
                End If
                more = False
            Else
                list = CType(res.ResponseList.GetAt(0).Detail, IItemSubtotalRetList)
                For i As Integer = 0 To list.Count - 1
                    Dim elm As IItemSubtotalRet = list.GetAt(i)
                    Name = elm.Name.GetValue
                    Me.Text = "Getting Subtotal Item" & vbCrLf & Name

                    ' Subtotal names go into the same NoQtyItems table as discounts and sales tax
                    ' items.
                    straw = CType(QBD.NoQtyItems.Select("Name ='" & elm.Name.GetValue.Replace("'", "''") & "'"), QBData.NoQtyItemsRow())
                    If (straw.GetLength(0) > 0) Then
                        narow = straw(0)
                        narow.Flag = False
                    Else
                        narow = QBD.NoQtyItems.AddNoQtyItemsRow(elm.Name.GetValue, False)
                    End If
                    If (elm.TimeModified.GetValue > LstINext) AndAlso (elm.TimeModified.GetValue < tstart) Then LstINext = elm.TimeModified.GetValue
                Next

                Me.Text = "Getting Subtotal Items"
                If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorRemainingCount > 0) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
                    req.ClearRequests()
                    itemq = req.AppendItemSubtotalQueryRq
                    itemq.iterator.SetValue(ENiterator.itContinue)
                    itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
                    itemq.ORListQuery.ListFilter.MaxReturned.SetValue(MAX_ITEMS)
                    itemq.IncludeRetElementList.Add("Name")
                    itemq.IncludeRetElementList.Add("TimeModified")
                    itemq.OwnerIDList.Add("0")
                    If (ReloadItems = False) Then
                        itemq.ORListQuery.ListFilter.FromModifiedDate.SetValue(LastItem, False)
                    End If
                    itemq = Nothing
                    res = Sess.DoRequests(req)
                    more = True
                Else
                    more = False
                End If
            End If
        Loop While more
        If (QBD.QBFileInfo(0).XmlMajor > 4) AndAlso (res.ResponseList.GetAt(0).iteratorID.Length > 0) Then
            req.ClearRequests()
            itemq = req.AppendItemSubtotalQueryRq
            itemq.iterator.SetValue(ENiterator.itStop)
            itemq.iteratorID.SetValue(res.ResponseList.GetAt(0).iteratorID)
            itemq = Nothing
            res = Sess.DoRequests(req)
        End If

    End Sub

#End Region

#Region "Get CustomFields"

    ''' <summary>
    ''' Rebuilds CustomFields as dense slots from Index 0: MPN first when qbXML is 7 or higher, then
    ''' the barcode slot when barcodes are enabled, then each owner-0 item data extension in the
    ''' order QuickBooks returns them. Any renamed, added or removed slot sets ReloadItems, because
    ''' item rows store values by slot position and must be refilled.
    ''' </summary>
    Public Overrides Sub GetCustomFieldNames(ByRef QBD As QBData)
        Show()
        Me.Text = "Getting Custom Field Names"
        ' This request is built at qbXML 2.0 whatever the file's version; only the country comes
        ' from QBFileInfo(0).
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, 2, 0)
        Dim rows() As QBData.CustomFieldsRow
        Dim bMPN As Boolean = QBD.QBFileInfo(0).XmlMajor >= 7
        ' Next free slot; each reserved or matched field takes the current value and increments
        ' it. With qbXML 12, barcodes on and item fields Color and Size, the slots are 0 MPN, 1
        ' Barcode, 2 Color and 3 Size.
        Dim index As Integer = 0
        Dim i As Integer = 0
        Dim res As IMsgSetResponse
        Dim list As IDataExtDefRetList

        'This is gross but it is the easiest way to ensure that Mpn is at index 0 and the is QBD index cached
        If bMPN Then
            rows = CType(QBD.CustomFields.Select("Index = " & index), QBData.CustomFieldsRow())
            If (rows.GetLength(0) > 0) Then
                If (rows(0).Name <> MPN_NAME) Then
                    rows(0).Name = MPN_NAME
                    ReloadItems = True
                End If
            Else
                QBD.CustomFields.AddCustomFieldsRow(CType(index, Int16), MPN_NAME)
                ReloadItems = True
            End If
            index += 1
        End If
        ' m_HasBarcode comes from GetQBProperties, so LoadProperties must run first, as
        ' PrepGetTxns does; with it off the data extensions start one slot earlier.
        If (m_HasBarcode) Then
            rows = CType(QBD.CustomFields.Select("Index = " & index), QBData.CustomFieldsRow())
            If (rows.GetLength(0) > 0) Then
                If (rows(0).Name <> BARCODE_NAME) Then
                    rows(0).Name = BARCODE_NAME
                    ReloadItems = True
                End If
            Else
                QBD.CustomFields.AddCustomFieldsRow(CType(index, Int16), BARCODE_NAME)
                ReloadItems = True
            End If
            index += 1
        End If
        Dim defq As IDataExtDefQuery = req.AppendDataExtDefQueryRq
        ' Only data extension definitions assigned to items are requested.
        defq.ORDataExtDefQuery.AssignToObjectList.Add(ENAssignToObject.atoItem)
        defq = Nothing
        res = Sess.DoRequests(req)

        ' On a failed query the loop and the trailing delete are skipped, so slots past the
        ' reserved ones keep their old names.
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                TopMost = False
                MsgBox("Error Getting Custom Field Names:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                TopMost = True
            End If
        Else
            list = CType(res.ResponseList.GetAt(0).Detail, IDataExtDefRetList)

            For i = 0 To list.Count - 1
                Dim elm As IDataExtDefRet = list.GetAt(i)
                If (elm.OwnerID IsNot Nothing) Then
                    ' Only owner ID 0 definitions take a slot; definitions of other owners are
                    ' skipped without advancing index, matching the owner ID 0 filter in the item
                    ' queries.
                    If (StrComp(elm.OwnerID.GetValue, "0", CompareMethod.Binary) = 0) Then
                        rows = CType(QBD.CustomFields.Select("Index = " & index), QBData.CustomFieldsRow())
                        If (rows.GetLength(0) > 0) Then
                            ' A slot whose stored name differs, for example after a field is
                            ' renamed or one ahead of it is removed in QuickBooks, is renamed in
                            ' place and forces a full item reload.
                            If (rows(0).Name <> elm.DataExtName.GetValue) Then
                                rows(0).Name = elm.DataExtName.GetValue
                                ReloadItems = True
                            End If
                        Else
                            QBD.CustomFields.AddCustomFieldsRow(CType(index, Int16), elm.DataExtName.GetValue)
                            ReloadItems = True
                        End If
                        index += 1
                    End If
                End If
            Next
            ' Rows at or past the first unused slot are deleted, each forcing a full reload; with
            ' four slots in use, leftover rows at Index 4 or 5 go.
            rows = CType(QBD.CustomFields.Select("Index >= " & index), QBData.CustomFieldsRow())
            For i = 0 To rows.GetLength(0) - 1
                rows(i).Delete()
                ReloadItems = True
            Next
        End If
        Hide()
    End Sub
#End Region

#Region "Open/Close"

    ''' <summary>
    ''' Opens with ENOpenMode.omDontCare, the OpenQB default.
    ''' </summary>
    Public Overloads Overrides Function Open(ByVal File As String, ByVal id As System.Guid, Optional ByVal QMode As Boolean = False) As Boolean
        Return OpenQB(File, id, , QMode)
    End Function

    ''' <summary>
    ''' Connects and begins a session on the named file, repeating while the user answers Yes to a
    ''' retry prompt. Returns True only once a session has begun on the named file, or on the open
    ''' file when file is empty; other outcomes return False.
    ''' </summary>
    Protected Function OpenQB(ByVal file As String, ByVal id As Guid, Optional ByVal mode As ENOpenMode = ENOpenMode.omDontCare, Optional ByVal QMode As Boolean = False) As Boolean
        ' Lock pairs with the Unlock in Close; the success path returns without calling Close, so
        ' the lock stays held until the caller calls Close.
        Lock()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim retry As Boolean = False
        Do
            retry = False
            Show()
            Me.Text = "Connecting To QuickBooks..."
            ' A session or connection left from an earlier attempt is closed first; Close sleeps
            ' 500 ms and another 200 ms follow here before reconnecting.
            If bSessionBegun Or bConnectionOpen Then
                Close()
                Thread.Sleep(200)
            End If
            Try
                ' A new session manager is created on every attempt, since Close sets Sess to
                ' Nothing.
                Sess = New QBSessionManager
                ' Opens a local desktop connection with an empty application ID and the
                ' application name given here.
                Sess.OpenConnection2("", "SmartScan Verification", ENConnectionType.ctLocalQBD)
                bConnectionOpen = True
                Try
                    ' TopMost stays off during BeginSession and is restored once it returns or
                    ' fails.
                    TopMost = False
                    ' The first BeginSession uses an empty path, which attaches to whatever
                    ' company file is open, and is ended straight away before a second session is
                    ' begun on the named file.
                    Sess.BeginSession("", mode)
                    Sess.EndSession()
                    ''Can now verify with the name of the QB file
                    Sess.BeginSession(file, mode)
                    TopMost = True
                    bSessionBegun = True
                Catch e As Exception
                    TopMost = True
                    ' When a named file fails, a session on the currently open file is tried so
                    ' its stored GUID can be compared with the expected id.
                    If file <> "" Then
                        Try
                            TopMost = False
                            'Try just opening any file.
                            Sess.BeginSession("", mode)
                            TopMost = True
                            ' CompanyGuid reads the open file's GUID and, if it has none, writes a
                            ' new one into it, so this comparison can change the file. The lookup
                            ' uses the US country code whatever the file's country.
                            If id.Equals(CompanyGuid("US")) Then
                                'This is the file we are looking for. Come or go depending on how it's ID is configured
                            Else
                                Hide()
                                ' A GUID mismatch prompts for a retry; declining returns False.
                                retry = (MsgBox("QuickBooks is currently open to a different file than selected." & vbCrLf & _
                                                "Either open the correct file in QuickBooks or Select the Set New Company File option on the File menu. " & vbCrLf & vbCrLf & _
                                                "Would you like to try connecting again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Unable to connect to QuickBooks") = MsgBoxResult.Yes)
                                ' bSessionBegun is set before Close so the session begun by the
                                ' fallback is ended too.
                                bSessionBegun = True
                                Close()
                                If retry = False Then
                                    Return False
                                End If
                            End If
                        Catch ex As Exception
                            TopMost = True
                            Throw e
                        End Try
                        ' Whether or not the GUIDs matched, the original exception is rethrown to
                        ' the outer Catch, which shows its own prompt unless QMode is set and
                        ' decides the retry.
                        Throw e
                    Else
                        ' With no file named, a failing BeginSession leads straight to a retry
                        ' prompt; declining returns False, and accepting loops so the next pass
                        ' closes the open connection first.
                        retry = (MsgBox("Unable to connect to new QuickBooks Company file." & vbCrLf & vbCrLf & _
                                        "Make sure that the desired Company file is open in QuickBooks," & vbCrLf & _
                                        "and if this is your first time connecting to the Company file," & vbCrLf & _
                                        "please make sure you are logged in to the Company file" & vbCrLf & _
                                        "as the Admin user, in Single User Mode." & vbCrLf & vbCrLf & _
                                        "Would you like to try connecting to QuickBooks again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Unable to connect to QuickBooks") = MsgBoxResult.Yes)
                        If retry = False Then
                            Return False
                        End If
                    End If
                End Try
                Hide()
                ' Reached after a successful BeginSession on the named file, or after an accepted
                ' retry prompt, in which case the loop runs again.
                If retry = False Then Return True
            Catch e As Exception
                ' QMode suppresses the prompts and error logging here, so a quiet failure returns
                ' False unless an earlier prompt in this pass already asked for a retry.
                If Not QMode Then
                    Hide()
                    If (file = "") Then
                        retry = (MsgBox("Unable to connect to new QuickBooks Company file." & vbCrLf & vbCrLf & _
                                        "Make sure that the desired Company file is open in QuickBooks," & vbCrLf & _
                                        "and if this is your first time connecting to the Company file," & vbCrLf & _
                                        "please make sure you are logged in to the Company file" & vbCrLf & _
                                        "as the Admin user, in Single User Mode." & vbCrLf & vbCrLf & _
                                        "Would you like to try connecting to QuickBooks again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Unable to connect to QuickBooks") = MsgBoxResult.Yes)
                    Else
                        retry = (MsgBox("Current QuickBooks file:" & vbCrLf & vbTab & file & vbCrLf & "must be set to auto-logon." & vbCrLf & vbCrLf & _
                               "Would you like to try connecting to QuickBooks again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Unable to connect to QuickBooks") = MsgBoxResult.Yes)
                    End If
                    ' Only failures reaching this Catch without QMode are logged, through
                    ' Globals.LogError.
                    Globals.LogError(e, False)
                End If
                ' Close ends whatever was begun and releases the lock before the retry decision.
                Close()
                If retry = False Then Return False
            End Try
        Loop While retry
        Return False
    End Function

    ''' <summary>
    ''' Undoes OpenQB in reverse: ends the session, closes the connection, releases the lock and
    ''' drops Sess. Each flag check means a second call skips EndSession and CloseConnection, but
    ''' Unlock, the 500 ms sleep and the cursor reset run on every call.
    ''' </summary>
    Public Overloads Overrides Sub Close()
        If bSessionBegun Then
            Sess.EndSession()
            bSessionBegun = False
        End If
        If bConnectionOpen Then
            Sess.CloseConnection()
            bConnectionOpen = False
        End If
        Unlock()
        If (Me.Visible = True) Then Hide()
        Sess = Nothing
        System.Threading.Thread.Sleep(500)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Only checks that the path exists on disk; QuickBooks is not contacted.
    ''' </summary>
    Public Overrides Function CompanyFilePresent(ByVal File As String) As Boolean
        Return System.IO.File.Exists(File)
    End Function

#End Region

#Region "QB XML Version and Company Data"

    ''' <summary>
    ''' Picks the highest qbXML version the session reports, caps it, and stores country, version
    ''' and company GUID in the given row; a changed company file path forces full item and unit
    ''' reloads. Without a begun session it returns Guid.Empty and leaves the row unchanged.
    ''' </summary>
    Public Overrides Function Test(ByRef file As Verification.QBData.QBFileInfoRow) As Guid
        Show()
        Me.Text = "Testing QuickBooks"
        If bSessionBegun = False Then Exit Function  'Only call if a QB File is open

        ' Kept as a string but compared as Double, so 13.0 beats 8.0 numerically rather than as
        ' text.
        Dim highest As String = "0"
        Dim qbXMLversions() As String = Sess.QBXMLVersionsForSession
        Dim id As Guid
        With file
            For Each xmlver As String In qbXMLversions
                ' A non-numeric entry carries a two-letter country prefix, as in CA3.0, giving
                ' country CA and version 3.0; numeric entries set US. Country is overwritten by
                ' each entry, so it ends as the country of the last entry.
                If Not IsNumeric(xmlver) Then
                    .Country = xmlver.Substring(0, 2)
                    xmlver = xmlver.Substring(2)
                Else
                    .Country = "US"
                End If
                If CType(xmlver, Double) > CType(highest, Double) Then highest = xmlver
            Next
            ' Only the part before the first dot becomes XmlMajor: 12.0 gives 12.
            Dim hXML() As String = Split(highest, ".")
            .XmlMajor = CType(hXML(0), Integer)
            ' US files are capped at 12.0 and other countries at 3.0: a US session reporting 8.0,
            ' 12.0 and 13.0 picks 13.0, then stores 12.0.
            If (.Country = "US") Then
                If (.XmlMajor >= 12) Then
                    .XmlMajor = 12
                    .XmlMinor = 0
                Else
                    ' A version without a dot has no second part; the Catch then sets XmlMinor to
                    ' 0.
                    Try
                        .XmlMinor = CType(hXML(1), Integer)
                    Catch ex As Exception
                        .XmlMinor = 0
                    End Try
                End If
            Else
                If (.XmlMajor >= 3) Then
                    .XmlMajor = 3
                    .XmlMinor = 0
                Else
                    Try
                        .XmlMinor = CType(hXML(1), Integer)
                    Catch ex As Exception
                        .XmlMinor = 0
                    End Try
                End If
            End If


            ' CompanyGuid writes a new GUID into the file when none is stored, so testing a file
            ' for the first time gives it an identity.
            id = CompanyGuid(.Country)
            .QBFileID = id
            ' A first test or a different open file replaces the path and forces full reloads, so
            ' rows from another file are swept out on the next pass.
            If .IsQBFilePathNull OrElse (Sess.GetCurrentCompanyFileName <> .QBFilePath) Then
                .QBFilePath = Sess.GetCurrentCompanyFileName
                ReloadItems = True
                ReloadUOM = True
            End If
        End With
        ' Preferences are refreshed with the new version, so HasSites, HasBarcodeField and the
        ' other flags match the file just tested.
        GetQBProperties(file)
        Hide()
        Return id
    End Function

    ''' <summary>
    ''' Returns the value of the first data extension named Name, or FNF if none matches. Any
    ''' exception, including a Nothing list, also yields FNF.
    ''' </summary>
    Protected Function GetCustomField(ByVal DExtList As IDataExtRetList, ByVal Name As String, Optional ByVal FNF As String = Nothing) As String
        Try
            For i As Integer = 0 To DExtList.Count - 1
                Dim field As IDataExtRet = DExtList.GetAt(i)
                If field.DataExtName.GetValue = Name Then Return field.DataExtValue.GetValue
                field = Nothing
            Next
        Catch ex As Exception
        End Try
        Return FNF
    End Function

    ''' <summary>
    ''' Reads a cached custom field from ItemList using the same Index + 2 column mapping as the
    ''' item loaders. A missing item, an unknown field name or a failed conversion ends in FNF.
    ''' </summary>
    Protected Function GetCustomFieldFromItemList(ByRef QBD As QBData, ByVal ItemName As String, ByVal FieldName As String, Optional ByVal FNF As String = Nothing) As String
        Try
            Return CType(CType(QBD.ItemList.Select("Name = '" & ItemName.Replace("'", "''") & "'")(0), QBData.ItemListRow)(CType(QBD.CustomFields.Select("Name = '" & FieldName.Replace("'", "''") & "'")(0), QBData.CustomFieldsRow).Index + 2), String)
        Catch ex As Exception
            Return FNF
        End Try
    End Function

    ''' <summary>
    ''' Prefers the value in the live data extension list and falls back to the cached ItemList
    ''' value, then to FNF. The fallback is computed before the list is searched, even when the list
    ''' has a match.
    ''' </summary>
    Protected Function GetItemCustomField(ByVal DExtList As IDataExtRetList, ByRef QBD As QBData, ByVal ItemName As String, ByVal FieldName As String, Optional ByVal FNF As String = Nothing) As String
        Return GetCustomField(DExtList, FieldName, GetCustomFieldFromItemList(QBD, ItemName, FieldName, FNF))
    End Function

    ''' <summary>
    ''' The preference fields below are reset by GetQBProperties on each call and set only from a
    ''' successful preferences query.
    ''' </summary>
    Protected m_sites As Boolean = False
    Protected m_bins As Boolean = False
    Protected m_seriallotmode As ENIsTrackingSerialOrLotNumber = 0
    Protected m_multicurrency As Boolean = False
    ''' <summary>
    ''' Decides whether the loaders request BarCodeValue and whether GetCustomFieldNames reserves a
    ''' barcode slot.
    ''' </summary>
    Protected m_HasBarcode As Boolean
    Public Overrides ReadOnly Property HasSites() As Boolean
        Get
            Return m_sites
        End Get
    End Property

    Public Overrides ReadOnly Property HasBins() As Boolean
        Get
            Return m_bins
        End Get
    End Property

    ''' <summary>
    ''' Resets every preference field, then reads preferences from qbXML 8 on. Each flag needs its
    ''' own minimum version: multicurrency from 8, sites above 9, serial or lot tracking above 10,
    ''' barcode above 11, and bins only when sites are on above 11.
    ''' </summary>
    Protected Sub GetQBProperties(ByRef fileinfo As Verification.QBData.QBFileInfoRow)
        m_multicurrency = False
        m_sites = False
        m_bins = False
        m_seriallotmode = 0
        m_HasBarcode = False

        ' Files below qbXML 8 keep every flag at its reset value and no request is sent.
        If fileinfo.XmlMajor < 8 Then Exit Sub

        Show()
        Me.Text = "Getting Company Preferences"

        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(fileinfo.Country, CType(fileinfo.XmlMajor, Int16), CType(fileinfo.XmlMinor, Int16))
        Dim pq As IPreferencesQuery = req.AppendPreferencesQueryRq
        pq.IncludeRetElementList.Add("MultiCurrencyPreferences")
        ' Element names are only requested on versions that define them, matching the version
        ' checks when reading.
        If (fileinfo.XmlMajor > 9) Then
            pq.IncludeRetElementList.Add("MultiLocationInventoryPreferences")
        End If
        If (fileinfo.XmlMajor > 10) Then
            pq.IncludeRetElementList.Add("ItemsAndInventoryPreferences")
        End If
        pq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        ' A failed preferences query shows a message and leaves every flag reset, so HasSites and
        ' HasBarcodeField read False afterwards.
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            TopMost = False
            MsgBox("Could Not Get Preferences", MsgBoxStyle.Critical, ProgramName)
            TopMost = True
            Exit Sub
        End If

        Dim prefs As IPreferencesRet = CType(res.ResponseList.GetAt(0).Detail, IPreferencesRet)
        If (prefs.MultiCurrencyPreferences IsNot Nothing) Then
            If (prefs.MultiCurrencyPreferences.IsMultiCurrencyOn IsNot Nothing) Then
                m_multicurrency = prefs.MultiCurrencyPreferences.IsMultiCurrencyOn.GetValue
            End If
        End If
        If (fileinfo.XmlMajor > 9) Then
            If (prefs.MultiLocationInventoryPreferences IsNot Nothing) Then
                If (prefs.MultiLocationInventoryPreferences.IsMultiLocationInventoryEnabled IsNot Nothing) Then
                    m_sites = prefs.MultiLocationInventoryPreferences.IsMultiLocationInventoryEnabled.GetValue
                End If
            End If
        End If
        If (fileinfo.XmlMajor > 10) Then
            If (prefs.ItemsAndInventoryPreferences IsNot Nothing) Then
                If (prefs.ItemsAndInventoryPreferences.IsTrackingSerialOrLotNumber IsNot Nothing) Then
                    ' The tracking mode is stored as returned; IsSerialLotMatch compares it with
                    ' the serial or lot value.
                    m_seriallotmode = prefs.ItemsAndInventoryPreferences.IsTrackingSerialOrLotNumber.GetValue
                End If
            End If
        End If
        If (fileinfo.XmlMajor > 11) Then
            If (prefs.ItemsAndInventoryPreferences IsNot Nothing) Then
                If (prefs.ItemsAndInventoryPreferences.IsBarcodeEnabled IsNot Nothing) Then
                    m_HasBarcode = prefs.ItemsAndInventoryPreferences.IsBarcodeEnabled.GetValue
                End If
            End If
        End If

        If m_sites AndAlso (fileinfo.XmlMajor > 11) Then
            ' GetHasBins reuses this request object, clearing its preferences query.
            m_bins = GetHasBins(req)
        End If

    End Sub


    'This is a very hokey way to find out whether bins are used
    'There is no reference on the qb side
    'If they have a bin number then they are using Bins
    'However, worst case seems to be a quick check of one of the sites
    Protected Function GetHasBins(ByVal req As IMsgSetRequest) As Boolean
        ' The caller's request is cleared and reused so its country and version carry over. True
        ' is returned at the first site with a parent site reference; a failed query or a list
        ' without one gives False.
        req.ClearRequests()

        Dim q As IInventorySiteQuery = req.AppendInventorySiteQueryRq
        Dim inc As IBSTRList = q.IncludeRetElementList
        inc.Add("ParentRef")
        inc = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        If (res.ResponseList.GetAt(0).StatusCode = 0) Then  'Status OK?
            Dim list As IInventorySiteRetList = CType(res.ResponseList.GetAt(0).Detail, IInventorySiteRetList)
            For i As Integer = 0 To list.Count - 1
                Dim elm As IInventorySiteRet = list.GetAt(i)
                If (elm.ParentSiteRef IsNot Nothing) Then Return True
                elm = Nothing
            Next
        End If

        Return False
    End Function

    Public ReadOnly Property SerialLotMode() As ENIsTrackingSerialOrLotNumber
        Get
            Return m_seriallotmode
        End Get
    End Property

    ''' <summary>
    ''' Serial asks for serial-number tracking and lot for lot-number tracking; any other
    ''' SerialLotType returns False.
    ''' </summary>
    Public Function IsSerialLotMatch(ByVal sltype As SerialLotType) As Boolean
        Select Case sltype
            Case SerialLotType.sltSerial
                Return m_seriallotmode = ENIsTrackingSerialOrLotNumber.istsnSerialNumber
            Case SerialLotType.sltLot
                Return m_seriallotmode = ENIsTrackingSerialOrLotNumber.istsnLotNumber
            Case Else
                Return False
        End Select

    End Function

    Public Overrides ReadOnly Property UsesMultiCurrency() As Boolean
        Get
            Return m_multicurrency
        End Get
    End Property

    ''' <summary>
    ''' Starts from the base class list and appends each non-empty currency name from QuickBooks.
    ''' The query runs whether or not multicurrency is on, and a failed query returns the base list
    ''' unchanged.
    ''' </summary>
    Public Overrides Function GetCurrencyList(ByVal QBD As QBData) As System.Collections.Generic.List(Of String)
        Dim list As List(Of String) = MyBase.GetCurrencyList(QBD)

        Show()
        Me.Text = "Getting Currencies"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim curq As ICurrencyQuery = req.AppendCurrencyQueryRq
        curq.IncludeRetElementList.Add("Name")
        curq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        ' Status 1 adds nothing and shows nothing; other failures show the message first.
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            If (res.ResponseList.GetAt(0).StatusCode <> 1) Then  'Records found?
                TopMost = False
                MsgBox("Error Getting Currencies:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
                TopMost = True
            End If
        Else
            Dim curlist As ICurrencyRetList = CType(res.ResponseList.GetAt(0).Detail, ICurrencyRetList)
            Dim cur As String
            For i As Integer = 0 To curlist.Count - 1
                Dim elm As ICurrencyRet = curlist.GetAt(i)
                If (elm.Name IsNot Nothing) Then
                    cur = elm.Name.GetValue
                    If Not (String.IsNullOrEmpty(cur)) Then
                        Me.Text = ("Getting Currency" & vbCrLf & cur)
                        list.Add(cur)
                    End If
                End If
                elm = Nothing
            Next
        End If

        Hide()

        Return list
    End Function

    Public Overrides ReadOnly Property HasBarcodeField() As Boolean
        Get
            Return m_HasBarcode
        End Get
    End Property

#End Region

#Region "CompanyInfo"

    ''' <summary>
    ''' Writes up to seven consecutive columns starting at Addr1Line1 or Addr2Line1, in the order
    ''' Addr1 to Addr4, City, State, PostalCode, so the table must keep those columns adjacent in
    ''' that order. A field that is Nothing leaves its column as it was: an address with only City
    ''' Boston writes just the column four after the start.
    ''' </summary>
    Protected Sub SetAddress(ByVal One As Boolean, ByVal Row As QBData.TransactionRow, ByVal addr As IAddress, ByVal Country As String)
        Dim idx As Integer
        If One Then
            idx = Row.Table.Columns.IndexOf("Addr1Line1")
        Else
            idx = Row.Table.Columns.IndexOf("Addr2Line1")
        End If
        If (addr IsNot Nothing) Then
            If (addr.Addr1 IsNot Nothing) Then Row(idx) = addr.Addr1.GetValue
            If (addr.Addr2 IsNot Nothing) Then Row(idx + 1) = addr.Addr2.GetValue
            If (addr.Addr3 IsNot Nothing) Then Row(idx + 2) = addr.Addr3.GetValue
            If (addr.Addr4 IsNot Nothing) Then Row(idx + 3) = addr.Addr4.GetValue
            If (addr.City IsNot Nothing) Then Row(idx + 4) = addr.City.GetValue
            If (addr.State IsNot Nothing) Then Row(idx + 5) = addr.State.GetValue
            If (addr.PostalCode IsNot Nothing) Then Row(idx + 6) = addr.PostalCode.GetValue
        End If
    End Sub

    ''' <summary>
    ''' Fills row 0 of rd.ReportHeader with company name, a four-line address and up to four
    ''' labelled contact fields; an element that is Nothing gives an empty label and value. A failed
    ''' query shows a message and leaves the row untouched.
    ''' </summary>
    Public Overrides Sub GetCompanyInfo(ByRef fileinfo As Verification.QBData.QBFileInfoRow, ByRef rd As Verification.ReportData)
        Show()
        Me.Text = "Getting Company Info"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(fileinfo.Country, CType(fileinfo.XmlMajor, Int16), CType(fileinfo.XmlMinor, Int16))
        Dim cq As ICompanyQuery = req.AppendCompanyQueryRq
        ' Element names are only listed above qbXML 4; older files return the full company record.
        If (fileinfo.XmlMajor > 4) Then
            cq.IncludeRetElementList.Add("CompanyName")
            cq.IncludeRetElementList.Add("Address")
            cq.IncludeRetElementList.Add("Phone")
            cq.IncludeRetElementList.Add("Fax")
            cq.IncludeRetElementList.Add("Email")
            cq.IncludeRetElementList.Add("CompanyWebSite")
        End If
        cq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            TopMost = False
            MsgBox("Could Not Get Company Info", MsgBoxStyle.Critical, "Company Info")
            TopMost = True
            Exit Sub
        End If
        Dim info As ICompanyRet = CType(res.ResponseList.GetAt(0).Detail, ICompanyRet)

        ' rd.ReportHeader must already have a row; this method fills it and never adds one.
        With CType(rd.ReportHeader.Rows(0), Verification.ReportData.ReportHeaderRow)
            If (info.CompanyName Is Nothing) Then
                .Company = ""
            Else
                .Company = info.CompanyName.GetValue
            End If
            If (info.Address Is Nothing) Then
                .AddrLabel = "" : .Addr1 = "" : .Addr2 = "" : .Addr3 = "" : .Addr4 = ""
            Else
                .AddrLabel = "Address:"
                'This is were addresses should be column base
                If (info.Address.Addr1 Is Nothing) Then
                    .Addr1 = ""
                Else
                    .Addr1 = info.Address.Addr1.GetValue
                End If
                If (info.Address.Addr2 Is Nothing) Then
                    .Addr2 = ""
                Else
                    .Addr2 = info.Address.Addr2.GetValue
                End If
                If (info.Address.Addr3 Is Nothing) Then
                    .Addr3 = ""
                Else
                    .Addr3 = info.Address.Addr3.GetValue
                End If
                ' Addr4 is built from city, region and postal code: City Springfield, State IL and
                ' PostalCode 62701 give Springfield, IL 62701, and without a city the region
                ' starts the line.
                If (info.Address.City Is Nothing) Then
                    .Addr4 = ""
                Else
                    .Addr4 = info.Address.City.GetValue
                End If
                If (fileinfo.Country = "US") Then
                    If (info.Address.State IsNot Nothing) Then
                        If (.Addr4 <> "") Then .Addr4 &= ", "
                        .Addr4 &= info.Address.State.GetValue
                    End If
                ElseIf (fileinfo.Country = "CA") Then
                    ' CObj switches to late binding to reach Province on Canadian addresses and
                    ' County on UK ones, which the address interface used here does not declare; a
                    ' member that is not there throws at run time.
                    If (CObj(info.Address).Province IsNot Nothing) Then
                        If (.Addr4 <> "") Then .Addr4 &= ", "
                        .Addr4 &= CObj(info.Address).Province.GetValue
                    End If
                ElseIf (fileinfo.Country = "UK") Then
                    If (CObj(info.Address).County IsNot Nothing) Then
                        If (.Addr4 <> "") Then .Addr4 &= ", "
                        .Addr4 &= CObj(info.Address).County.GetValue
                    End If
                End If
                ' The postal code is joined with a space rather than a comma.
                If (info.Address.PostalCode IsNot Nothing) Then
                    If (.Addr4 <> "") Then .Addr4 &= " "
                    .Addr4 &= info.Address.PostalCode.GetValue
                End If
            End If
            ' This is where additions should start
            If (info.Phone Is Nothing) Then
                .Label1 = "" : .Field1 = ""
            Else
                .Label1 = "Phone:"
                .Field1 = info.Phone.GetValue
            End If
            If (info.Fax Is Nothing) Then
                .Label2 = "" : .Field2 = ""
            Else
                .Label2 = "Fax:"
                .Field2 = info.Fax.GetValue
            End If
            If (info.Email Is Nothing) Then
                .Label3 = "" : .Field3 = ""
            Else
                .Label3 = "Email:"
                .Field3 = info.Email.GetValue
            End If
            If (info.CompanyWebSite Is Nothing) Then
                .Label4 = "" : .Field4 = ""
            Else
                .Label4 = "WebPage:"
                .Field4 = info.CompanyWebSite.GetValue
            End If

            ' The fifth label and field are always cleared.
            .Label5 = "" : .Field5 = ""
        End With
    End Sub

    ''' <summary>
    ''' Adds an active, not-done To Do with out as its notes and a reminder at the current time.
    ''' Returns True on status 0; any other status, including 1, shows the message and returns
    ''' False.
    ''' </summary>
    Protected Overrides Function SendToDo(ByVal out As String, ByRef QBD As QBData) As Boolean
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim addq As IToDoAdd = req.AppendToDoAddRq
        addq.IsActive.SetValue(True)
        addq.IsDone.SetValue(False)
        addq.Notes.SetValue(out)
        addq.ReminderDate.SetValue(Now)
        addq = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            TopMost = False
            MsgBox("Error Sending ToDo Item:" & vbCrLf & res.ResponseList.GetAt(0).StatusMessage, MsgBoxStyle.Critical, ProgramName)
            TopMost = True
            Return False
        End If
        Return True
    End Function

#End Region

#Region "MISC"

    ''' <summary>
    ''' Saves the request's qbXML under the name Request, so files land in a Requests folder.
    ''' </summary>
    Protected Sub ExportXml(ByVal req As IMsgSetRequest, Optional ByVal name As String = "Request")
        ExportXml(name, req.ToXMLString)
    End Sub

    ''' <summary>
    ''' Saves a response set the same way under the name Response.
    ''' </summary>
    Protected Sub ExportXml(ByVal res As IMsgSetResponse, Optional ByVal name As String = "Response")
        ExportXml(name, res.ToXMLString)
    End Sub

    ''' <summary>
    ''' Writes Xml into a folder under AppPath named Name plus s, creating it first, in a file named
    ''' Name, an underscore and the time as yyMMdd_HHmmss with .xml. The stream opens in append
    ''' mode, and write or close failures are rethrown.
    ''' </summary>
    Protected Sub ExportXml(ByVal Name As String, ByVal Xml As String)
        Dim outfile As StreamWriter = Nothing

        Try
            Dim path As String = AppPath & "\" & Name & "s\"
            If (Not System.IO.Directory.Exists(path)) Then System.IO.Directory.CreateDirectory(path)
            outfile = New StreamWriter(path & Name & "_" & Now.ToString("yyMMdd_HHmmss") & ".xml", True)
            outfile.Write(Xml)
        Catch ex As Exception
            Throw ex
        End Try
        Try
            outfile.Close()
        Catch ex As Exception
            Throw ex
        End Try
        ' The one-second pause makes the next export get a different seconds stamp, so it opens a
        ' new file instead of appending to this one.
        System.Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Lists this assembly's version and the QBFC assembly's version, each on its own line after
    ''' its label and spacer, then appends the base class's version text.
    ''' </summary>
    Public Overrides Function GetVersions(Optional ByVal spacer As String = "") As String
        Dim Builder As New StringBuilder
        Builder.Append("Accounting Core:")
        Builder.Append(spacer)
        Builder.Append(System.Reflection.Assembly.GetAssembly(GetType(QBBaseClass)).GetName.Version.ToString)
        Builder.Append(vbCrLf)
        Builder.Append("QBFC: ")
        Builder.Append(spacer)
        Builder.Append(System.Reflection.Assembly.GetAssembly(GetType(QBSessionManager)).GetName.Version.ToString)
        Builder.Append(vbCrLf)
        Builder.Append(MyBase.GetVersions(spacer))
        Return Builder.ToString
    End Function

    Public Overrides ReadOnly Property AccountingSystem() As String
        Get
            Return "QuickBooks"
        End Get
    End Property

    ''' <summary>
    ''' Asks the user to prepare QuickBooks, connects to whatever file is open and runs Test to fill
    ''' the file info and GUID. Cancel returns Guid.Empty; if Open fails, id keeps its default
    ''' Guid.Empty and only Close runs.
    ''' </summary>
    Public Overrides Function NewCompany(ByRef QBD As QBData) As System.Guid
        If MsgBox("Please make sure the company file is open in QuickBooks in single user mode as Admin so that the program can connect for the first time.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Return Guid.Empty
        End If
        Dim id As Guid
        If Open("", Guid.Empty, False) Then
            id = Test(QBD)
            ' Only files reporting qbXML above 3 have their QBFileInfo changes accepted; older
            ' ones show the supported version and return Guid.Empty.
            If QBD.QBFileInfo(0).XmlMajor > 3 Then
                QBD.AcceptChanges()
            Else
                Hide()
                Dim Message As String = "The version of QuickBooks is too old to support verification" & vbCrLf & "Latest connection supported by QuickBooks is "
                MsgBox(Message & QBD.QBFileInfo(0).XmlMajor.ToString & "." & QBD.QBFileInfo(0).XmlMinor.ToString)
                Return Guid.Empty
            End If
            ' A new company forces full item and unit reloads on the next pass.
            ReloadItems = True
            ReloadUOM = True
        End If
        Close()
        Return id
    End Function

    ''' <summary>
    ''' Keeps the last backslash-separated part up to its first dot: C:\Data\North Store.QBW gives
    ''' North Store, and North.Store.QBW gives North.
    ''' </summary>
    Public Overrides Function CompanyFileName(ByVal path As String) As String
        Dim elms() As String = path.Split("\"c)
        Dim file As String = elms(elms.Length - 1)
        Return file.Split("."c)(0)
    End Function

    ''' <summary>
    ''' Asks QuickBooks to display the transaction with txnid; type is cast straight to
    ''' ENTxnDisplayModType, and the response is not checked.
    ''' </summary>
    Public Overrides Sub OpenDocument(ByRef file As Verification.QBData.QBFileInfoRow, ByVal txnid As String, ByVal type As Integer)
        Me.Show()
        Me.Text = "Opening Window In Quickbooks"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(file.Country, file.XmlMajor, file.XmlMinor)
        Dim m As ITxnDisplayMod = req.AppendTxnDisplayModRq
        m.TxnDisplayModType.SetValue(CType(type, ENTxnDisplayModType))
        m.TxnID.SetValue(txnid)
        m = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Only the qbXML 3 minimum is checked, independent of any open session.
    ''' </summary>
    Public Overrides ReadOnly Property CanOpenDocument(ByVal file As Verification.QBData.QBFileInfoRow) As Boolean
        Get
            Return (file.XmlMajor >= 3)
        End Get
    End Property

    ''' <summary>
    ''' Mirrors inventory sites into QBD.Sites by ListID with their parent site, then orders them.
    ''' Below qbXML 10 it returns after Show, leaving Sites alone; parent references are only read
    ''' above 11.
    ''' </summary>
    Public Overrides Sub GetSites(ByRef QBD As QBData)
        Show()
        If (QBD.QBFileInfo(0).XmlMajor < 10) Then
            Exit Sub
        End If

        Text = "Getting Inventory Sites"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(QBD.QBFileInfo(0).Country, CType(QBD.QBFileInfo(0).XmlMajor, Int16), CType(QBD.QBFileInfo(0).XmlMinor, Int16))
        Dim siteq As IInventorySiteQuery = req.AppendInventorySiteQueryRq
        With siteq.IncludeRetElementList
            .Add("ListID")
            .Add("Name")
            If (QBD.QBFileInfo(0).XmlMajor > 11) Then
                .Add("ParentRef")
            End If
        End With
        siteq = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        ' Status 3250 exits without a message and other failures show one; either way Sites keeps
        ' its rows, since flagging happens after this check.
        If (res.ResponseList.GetAt(0).StatusCode <> 0) Then  'Status OK?
            If (res.ResponseList.GetAt(0).StatusCode <> 3250) Then
                TopMost = False
                MsgBox("Could Not Get Inventory Sites", MsgBoxStyle.Critical, ProgramName)
                TopMost = True
            End If
            Exit Sub
        End If
        Dim ListID, Name, ParentSite As String
        Dim sites As IInventorySiteRetList = CType(res.ResponseList.GetAt(0).Detail, IInventorySiteRetList)
        ' Flagging happens only once the query succeeded; every returned site then goes through
        ' AddUpdate, and DeleteFlaged and OrderSites run after all of them.
        QBD.Sites.FlagItems()
        For i As Integer = 0 To sites.Count - 1
            With sites.GetAt(i)
                ListID = .ListID.GetValue
                If (.Name Is Nothing) Then
                    Name = String.Empty
                Else
                    Name = .Name.GetValue
                End If
                ' Below qbXML 12 every site gets an empty parent, matching the element list that
                ' only asks for ParentRef above 11.
                If (QBD.QBFileInfo(0).XmlMajor > 11) Then
                    If (.ParentSiteRef IsNot Nothing) AndAlso (.ParentSiteRef.ListID IsNot Nothing) Then
                        ParentSite = .ParentSiteRef.ListID.GetValue
                    Else
                        ParentSite = String.Empty
                    End If
                Else
                    ParentSite = String.Empty
                End If
            End With
            QBD.Sites.AddUpdate(ListID, Name, ParentSite)
        Next
        QBD.Sites.DeleteFlaged()
        QBD.Sites.OrderSites()
    End Sub

    ''' <summary>
    ''' Owner ID for this program's private data extensions; RetrieveGUID filters on it and SetGUID
    ''' writes under it, so changing it hides every GUID already stored.
    ''' </summary>
    Private Const SmartScanGUID As String = "{2741111B-DA4B-499c-9DB2-CEDBC4D0C281}"
    ''' <summary>
    ''' Returns the company GUID stored in the open file, creating one when none is stored. The
    ''' value returned after creation is reread from the file, so if the write fails the result is
    ''' Guid.Empty.
    ''' </summary>
    Protected ReadOnly Property CompanyGuid(ByVal country As String) As Guid
        Get
            Dim id As Guid = RetrieveGUID(country)
            If (Guid.Empty.Equals(id)) Then
                id = Guid.NewGuid
                SetGUID(country, id)
                id = RetrieveGUID(country)
            End If
            Return id
        End Get
    End Property

    ''' <summary>
    ''' Queries the company record at qbXML 3.0 for data extensions of the fixed owner and returns
    ''' the value named GUID, or Guid.Empty. If several entries carry that name the last one wins,
    ''' and a value that is not a GUID string throws from New Guid.
    ''' </summary>
    Private Function RetrieveGUID(ByVal country As String) As Guid
        Me.Text = "Getting Current Company Identification"
        Dim name As String = "GUID"
        Dim id As Guid = System.Guid.Empty

        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(country, 3, 0)
        Dim cq As ICompanyQuery = req.AppendCompanyQueryRq
        cq.OwnerIDList.Add(SmartScanGUID)
        cq = Nothing
        Dim res As IMsgSetResponse = Sess.DoRequests(req)
        If (res.ResponseList.GetAt(0).StatusCode = 0) Then  'Status OK?
            Dim info As ICompanyRet = CType(res.ResponseList.GetAt(0).Detail, ICompanyRet)
            If (info.DataExtRetList IsNot Nothing) Then
                For i As Integer = 0 To info.DataExtRetList.Count - 1
                    Dim elm As IDataExtRet = info.DataExtRetList.GetAt(i)
                    If (elm.DataExtName IsNot Nothing) AndAlso (elm.DataExtValue IsNot Nothing) Then
                        If (elm.DataExtName.GetValue = name) Then
                            id = New Guid(elm.DataExtValue.GetValue)
                        End If
                    End If
                    elm = Nothing
                Next
            End If
            info = Nothing
        End If
        Return id
    End Function

    ''' <summary>
    ''' Sends four requests in one set with OnError set to continue: modify then add the definition,
    ''' then modify then add the value. Whichever of each pair does not fit the file's current state
    ''' fails without stopping the rest; the response is not examined.
    ''' </summary>
    Private Sub SetGUID(ByVal country As String, ByVal id As Guid)
        Me.Text = "Setting Current Company Identification"
        Dim name As String = "GUID"
        Dim req As IMsgSetRequest = Sess.CreateMsgSetRequest(country, 3, 0)
        req.Attributes.OnError = ENRqOnError.roeContinue
        Dim modq As IDataExtDefMod = req.AppendDataExtDefModRq
        modq.OwnerID.SetValue(SmartScanGUID)
        modq.DataExtName.SetValue(name)
        modq.AssignToObjectList.Add(ENAssignToObject.atoCompany)
        modq = Nothing
        Dim addq As IDataExtDefAdd = req.AppendDataExtDefAddRq
        addq.OwnerID.SetValue(SmartScanGUID)
        addq.DataExtName.SetValue(name)
        addq.DataExtType.SetValue(ENDataExtType.dtSTR255TYPE)
        addq.AssignToObjectList.Add(ENAssignToObject.atoCompany)
        addq = Nothing
        Dim mod2q As IDataExtMod = req.AppendDataExtModRq
        mod2q.OwnerID.SetValue(SmartScanGUID)
        mod2q.DataExtName.SetValue(name)
        mod2q.DataExtValue.SetValue(id.ToString)
        mod2q.ORListTxn.OtherDataExtType.SetValue(ENOtherDataExtType.odeCompany)
        mod2q = Nothing
        Dim add2q As IDataExtAdd = req.AppendDataExtAddRq
        add2q.OwnerID.SetValue(SmartScanGUID)
        add2q.DataExtName.SetValue(name)
        add2q.DataExtValue.SetValue(id.ToString)
        add2q.ORListTxnWithMacro.OtherDataExtType.SetValue(ENOtherDataExtType.odeCompany)
        add2q = Nothing

        Dim res As IMsgSetResponse = Sess.DoRequests(req)
    End Sub

    Public Overrides Function RedoCompanyGUID(ByVal fileinfo As Verification.QBData.QBFileInfoRow) As System.Guid
        ' The returned id is whatever the file holds after the write, re-read through
        ' RetrieveGUID, not necessarily the value generated here. Without a connection nothing is
        ' written and Guid.Empty is returned, as Test does.
        Dim id As Guid = Guid.NewGuid
        ' Open leaves the session and lock in place for SetGUID and RetrieveGUID; Close releases
        ' them afterwards.
        If Not Open(fileinfo.QBFilePath, fileinfo.QBFileID, False) Then Return Guid.Empty
        SetGUID(fileinfo.Country, id)
        fileinfo.QBFileID = RetrieveGUID(fileinfo.Country)
        id = fileinfo.QBFileID
        Close()
        Return id
    End Function

    ''' <summary>
    ''' Appends a timestamped line naming func and the exception message to QBErrorLog.txt under
    ''' AppPath; a failed write is reported in a message box.
    ''' </summary>
    Protected Sub LogError(ByVal ex As Exception, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\QBErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & vbCrLf, True)
        Catch nex As Exception
            MsgBox(nex.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub
    ''' <summary>
    ''' Same log file and format, with a plain message instead of an exception.
    ''' </summary>
    Protected Sub LogError(ByVal mess As String, ByVal func As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\QBErrorLog.txt", Now.ToString & " " & func & ": " & mess & vbCrLf, True)
        Catch nex As Exception
            MsgBox(nex.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites fname.xml under AppPath with the current time and the request text.
    ''' </summary>
    Protected Sub LogReq(ByVal req As String, ByVal fname As String)
        Try
            My.Computer.FileSystem.WriteAllText(AppPath & "\" & fname & ".xml", Now.ToString & vbCrLf & req, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Logging Error")
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' One pending quantity change for an item, optionally tied to a serial or lot number, a site
    ''' and bin, and a parent group. ItemFixed and GroupFixed hold the names with quotes doubled for
    ''' DataTable filters.
    ''' </summary>
    Public Class UpdateLine
        Public ItemName As String
        Public ItemFixed As String
        Private m_site As String
        Private m_bin As String
        Private m_Qty As Double
        Public Group As String
        Public GroupFixed As String
        Public m_type As String
        Public m_SLN As String
        Public m_sltype As SerialLotType

        ''' <summary>
        ''' Splits an update row into one line per UpdateLI child, each carrying its serial or lot
        ''' number, plus one untracked line for any leftover quantity. All quantities are multiplied
        ''' by row.Conversion: Qty 10 with children of 3 and 2 gives lines of 3, 2 and an untracked
        ''' 5.
        ''' </summary>
        Public Shared Function CreateUpdates(ByVal row As QBData.UpdateRow, ByVal qbd As QBData, Optional ByVal vgroup As String = "") As UpdateLine()
            Dim team As New List(Of UpdateLine)
            Dim qty As Double = row.Qty * row.Conversion
            Dim srows() As QBData.UpdateLIRow = qbd.UpdateLI.GetRows(row.ID)
            Dim srow As QBData.UpdateLIRow
            For Each srow In srows
                team.Insert(team.Count, New UpdateLine(row._Item, srow.Qty * row.Conversion, row.ItemType, row.Site, row.Bin, srow.SLType, srow.Value, vgroup))
                qty -= srow.Qty * row.Conversion
            Next
            ' The leftover passes through FixFloat before the test, and a zero or negative
            ' leftover, as when the children add to 10 or more, adds no untracked line.
            qty = FixFloat(qty)
            If (qty > 0) Then
                team.Insert(team.Count, New UpdateLine(row._Item, qty, row.ItemType, row.Site, row.Bin, SerialLotType.sltNone, String.Empty, vgroup))
            End If
            Return team.ToArray
        End Function

        ''' <summary>
        ''' vname and vgroup must not be Nothing, since both have their quotes doubled; pass an
        ''' empty string for no group.
        ''' </summary>
        Public Sub New(ByVal vname As String, ByVal vqty As Double, ByVal vtyp As String, ByVal vsite As String, ByVal vbin As String, ByVal vsltype As SerialLotType, ByVal vsln As String, ByVal vgroup As String)
            ItemName = vname
            ItemFixed = vname.Replace("'", "''")
            ' Assigning through the Qty property runs the value through FixFloat.
            Qty = vqty
            m_type = vtyp
            m_site = vsite
            m_bin = vbin
            m_SLN = vsln
            m_sltype = vsltype
            Group = vgroup
            GroupFixed = vgroup.Replace("'", "''")
        End Sub

        ''' <summary>
        ''' Builds a component line for a group: the component gets its own name and type but takes
        ''' quantity, site, bin and serial or lot data from the group line, whose item becomes the
        ''' Group.
        ''' </summary>
        Public Sub New(ByVal GroupLine As UpdateLine, ByVal item As String, ByVal type As String)
            ItemName = item
            ItemFixed = ItemName.Replace("'", "''")
            Group = GroupLine.ItemName
            GroupFixed = GroupLine.ItemFixed
            Qty = GroupLine.Qty
            m_site = GroupLine.m_site
            m_bin = GroupLine.m_bin
            m_type = type
            m_sltype = GroupLine.m_sltype
            m_SLN = GroupLine.m_SLN
        End Sub

        ''' <summary>
        ''' Every assignment, including the constructors', passes through Verification.FixFloat;
        ''' reads return the stored value.
        ''' </summary>
        Public Property Qty() As Double
            Get
                Return m_Qty
            End Get
            Set(ByVal value As Double)
                m_Qty = Verification.FixFloat(value)
            End Set
        End Property

        Public Property Site() As String
            Get
                Return m_site
            End Get
            Set(ByVal value As String)
                m_site = value
            End Set
        End Property

        Public Property Bin() As String
            Get
                Return m_bin
            End Get
            Set(ByVal value As String)
                m_bin = value
            End Set
        End Property

        Public ReadOnly Property Type() As String
            Get
                Return m_type
            End Get
        End Property

        ''' <summary>
        ''' Only the exact type names Inventory and Assembly count as inventory; Group, Service and
        ''' the rest do not.
        ''' </summary>
        Public ReadOnly Property IsInventory() As Boolean
            Get
                If (m_type = "Inventory") OrElse (m_type = "Assembly") Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        Public ReadOnly Property SLN() As String
            Get
                Return m_SLN
            End Get
        End Property

        Public ReadOnly Property SLType() As SerialLotType
            Get
                Return m_sltype
            End Get
        End Property

        ''' <summary>
        ''' True when the line carries a serial or lot number.
        ''' </summary>
        Public ReadOnly Property HasSLN() As Boolean
            Get
                Return (Not String.IsNullOrEmpty(m_SLN))
            End Get
        End Property

        ''' <summary>
        ''' Only serial lines can join a list, and only while the list, a comma and space, and this
        ''' number fit in 4095 characters: a 4090-character list takes a 3-character number exactly
        ''' and refuses a 4-character one. Lot lines never combine.
        ''' </summary>
        Public ReadOnly Property CanCombine(ByVal serlist As String) As Boolean
            Get
                If (m_sltype = SerialLotType.sltSerial) AndAlso ((serlist.Length + 2 + m_SLN.Length) <= 4095) Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        ''' <summary>
        ''' Appends this line's number to prefix after a comma and space, adding the quantity in
        ''' parentheses when it is not 1: prefix A1, number B2 and Qty 2.5 give A1, B2(2.5); Qty 1
        ''' gives A1, B2, and an empty prefix gives just B2(2.5).
        ''' </summary>
        Public Function SLDesc(ByVal prefix As String) As String
            Dim Builder As New StringBuilder(prefix)
            If (Not String.IsNullOrEmpty(prefix)) Then Builder.Append(", ")
            Builder.Append(m_SLN)
            If m_Qty <> 1 Then
                Builder.Append("(")
                Builder.Append(Format(Qty, "0.##"))
                Builder.Append(")")
            End If
            Return Builder.ToString
        End Function

        ''' <summary>
        ''' Same format with an explicit quantity, passed through FixFloat before the comparison
        ''' with 1, as a Qty assignment would be.
        ''' </summary>
        Public Function SLDesc(ByVal prefix As String, ByVal q As Double) As String
            Dim Builder As New StringBuilder(prefix)
            q = FixFloat(q)
            If (Not String.IsNullOrEmpty(prefix)) Then Builder.Append(", ")
            Builder.Append(m_SLN)
            If q <> 1 Then
                Builder.Append("(")
                Builder.Append(Format(q, "0.##"))
                Builder.Append(")")
            End If
            Return Builder.ToString
        End Function
    End Class

    ''' <summary>
    ''' Accumulates serial or lot values as a comma-separated list with a summed quantity. The
    ''' constructor takes a whole-number quantity and stores it as Double.
    ''' </summary>
    Public Class SLGroup
        Private m_v As String
        Private m_qty As Double

        Public Sub New(ByVal value As String, ByVal vqty As Integer)
            m_v = value
            m_qty = vqty
        End Sub

        ''' <summary>
        ''' Merges g into this group only for serial type and while the joined text stays within
        ''' 4095 characters: S1 with quantity 1 plus S2 with quantity 1 becomes S1, S2 with quantity
        ''' 2. Otherwise both groups are unchanged and False tells the caller to keep them apart.
        ''' </summary>
        Public Function Add(ByVal g As SLGroup, ByVal type As SerialLotType) As Boolean
            If type = SerialLotType.sltSerial AndAlso ((m_v.Length + 2 + g.m_v.Length) <= 4095) Then
                m_v = m_v & ", " & g.m_v
                m_qty = m_qty + g.m_qty
                Return True
            Else
                Return False
            End If

        End Function

        Public ReadOnly Property values() As String
            Get
                Return m_v
            End Get
        End Property

        Public ReadOnly Property Qty() As Double
            Get
                Return m_qty
            End Get
        End Property

    End Class


End Class
