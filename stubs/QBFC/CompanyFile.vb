' Stand-in for QuickBooks (the host program behind QBFC 12, which is not rebuilt): a company file in
' XML, written by the user or a test, answers the requests of a session. Lists and transactions are
' elements under the root:
'   <QuickBooksCompany Country="US" QBXMLVersion="13.0">
'     Company (with Address, DataExt), Preferences, Currencies/Currency, DataExtDefs/DataExtDef,
'     UnitOfMeasureSets/UnitOfMeasureSet (BaseUnit, RelatedUnit), InventorySites/InventorySite,
'     Items/ItemInventory|ItemNonInventory|ItemService|ItemOtherCharge|ItemInventoryAssembly|
'       ItemFixedAsset|ItemGroup|ItemDiscount|ItemSalesTax|ItemSubtotal (DataExt),
'     SalesOrders/SalesOrder (BillAddress, ShipAddress, Line, LineGroup/Line, DataExt), ToDos/ToDo
' Fields are attributes named as in qbXML; a reference is the referred name in the attribute named
' without "Ref" (Customer="Acme", Item="Tools:Hammer", InventorySite="Main"). Left out: ListID is the
' Name, TxnID the RefNumber, TimeModified the file's write time, IsActive true, a DataExt's OwnerID 0.
' ToDo adds and data-extension writes are saved into the file.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Xml.Linq

Friend Class CompanyFile
    Private Shared ReadOnly AllVersions() As String = {"1.0", "1.1", "2.0", "2.1", "3.0", "4.0", "4.1", "5.0", "6.0", "7.0", "8.0", "9.0", "10.0", "11.0", "12.0", "13.0"}
    Private Const NotFound As String = "A query request did not find a matching object in QuickBooks"

    Friend ReadOnly FilePath As String
    Private ReadOnly m_doc As XDocument
    Private ReadOnly m_time As Date
    Private m_dirty As Boolean

    Public Sub New(ByVal file As String)
        FilePath = Path.GetFullPath(file)
        m_doc = XDocument.Load(FilePath)
        m_time = IO.File.GetLastWriteTime(FilePath)
    End Sub

    Private ReadOnly Property Root() As XElement
        Get
            Return m_doc.Root
        End Get
    End Property

    Friend ReadOnly Property Country() As String
        Get
            Return If(CStr(Root.Attribute("Country")), "US")
        End Get
    End Property

    ''' <summary>The qbXML versions this file's QuickBooks speaks, up to QBXMLVersion (13.0 when not written); outside the US prefixed by the country.</summary>
    Friend Function Versions() As String()
        Dim top As Double = Double.Parse(If(CStr(Root.Attribute("QBXMLVersion")), "13.0"), CultureInfo.InvariantCulture)
        Dim prefix As String = If(Country = "US", String.Empty, Country)
        Return (From v In AllVersions Where Double.Parse(v, CultureInfo.InvariantCulture) <= top Select prefix & v).ToArray
    End Function

    Friend Shared Function IsTrue(ByVal s As String) As Boolean
        If s Is Nothing Then Return False
        s = s.Trim.ToLowerInvariant
        Return s = "true" OrElse s = "1" OrElse s = "yes"
    End Function

    Friend Shared Function ParseDate(ByVal s As String) As Date
        Return Date.Parse(s, CultureInfo.InvariantCulture)
    End Function

    Friend Function TimeModified(ByVal el As XElement) As Date
        Dim s As String = CStr(el.Attribute("TimeModified"))
        Return If(s Is Nothing, m_time, ParseDate(s))
    End Function

    ''' <summary>The ListID of the element a reference names: sites, unit sets and items are looked up, other names are their own ID.</summary>
    Friend Function ListIDOf(ByVal refName As String, ByVal name As String) As String
        Dim list As String = Nothing
        Select Case refName
            Case "UnitOfMeasureSet" : list = "UnitOfMeasureSets"
            Case "ParentSite", "InventorySite", "InventorySiteLocation" : list = "InventorySites"
            Case "Item", "ItemGroup" : list = "Items"
        End Select
        If list IsNot Nothing Then
            For Each e As XElement In ListOf(list).Elements
                If String.Equals(CStr(e.Attribute("Name")), name, StringComparison.OrdinalIgnoreCase) Then Return If(CStr(e.Attribute("ListID")), name)
            Next
        End If
        Return name
    End Function

    ''' <summary>The list element under the root; when the file has none, an empty one, added to the file for a write.</summary>
    Private Function ListOf(ByVal name As String, Optional ByVal add As Boolean = False) As XElement
        Dim e As XElement = Root.Element(name)
        If e Is Nothing Then
            e = New XElement(name)
            If add Then Root.Add(e)
        End If
        Return e
    End Function

    Friend Sub SaveChanges()
        If m_dirty Then
            m_doc.Save(FilePath)
            m_dirty = False
        End If
    End Sub

#Region "Answers"

    ''' <summary>Answers one request. Iterators hold, by iterator ID, the rest of a query's results.</summary>
    Friend Function Answer(ByVal rq As Rq, ByVal iterators As Dictionary(Of String, List(Of Ret))) As Response
        Dim r As New Response(rq.Kind)
        Select Case rq.Kind
            Case "CompanyQuery"
                Return One(r, If(Root.Element("Company"), New XElement("Company")), Owners(rq))
            Case "PreferencesQuery"
                Return One(r, Preferences, Nothing)
            Case "InventorySiteQuery"
                If Not IsTrue(CStr(Preferences.Attribute("IsMultiLocationInventoryEnabled"))) Then
                    Return r.Status(3250, "Warn", "This feature is not enabled or not available in this version of QuickBooks.")
                End If
                Return Query(r, rq, Listed(rq, "InventorySites", "InventorySite"), Nothing, False, iterators)
            Case "UnitOfMeasureSetQuery"
                Return Query(r, rq, Listed(rq, "UnitOfMeasureSets", "UnitOfMeasureSet"), Nothing, False, iterators)
            Case "CurrencyQuery"
                Return Query(r, rq, Listed(rq, "Currencies", "Currency"), Nothing, False, iterators)
            Case "DataExtDefQuery"
                Dim assign As List(Of String) = rq.Texts("AssignToObject")
                Dim defs = From d In ListOf("DataExtDefs").Elements("DataExtDef")
                           Where assign.Count = 0 OrElse AssignedTo(d).Intersect(assign, StringComparer.OrdinalIgnoreCase).Any
                Return Query(r, rq, defs, Nothing, False, iterators)
            Case "SalesOrderQuery"
                Return Query(r, rq, SalesOrders(rq), Owners(rq), CBool(If(rq.Value("IncludeLineItems"), False)), iterators)
            Case "DataExtDefAdd", "DataExtDefMod"
                Return WriteDef(r, rq)
            Case "DataExtAdd", "DataExtMod"
                Return WriteDataExt(r, rq)
            Case "ToDoAdd"
                Return AddToDo(r, rq)
            Case "TxnDisplayMod"
                ' There is no QuickBooks window to open: the transaction must exist, nothing else happens.
                Dim id As String = CStr(rq.Value("TxnID"))
                Dim isOrder As Boolean = ENTxnDisplayModType.tdmtSalesOrder.Equals(rq.Value("TxnDisplayModType"))
                If isOrder AndAlso ListOf("SalesOrders").Elements("SalesOrder").Any(Function(e) TxnIDOf(e) = id) Then Return r
                Return r.Status(3120, "Error", "Object """ & id & """ specified in the request cannot be found.")
            Case Else
                ' The item queries: ItemInventoryQuery reads the ItemInventory elements under Items, and so on.
                Return Query(r, rq, Listed(rq, "Items", rq.Kind.Substring(0, rq.Kind.Length - "Query".Length)), Owners(rq), False, iterators)
        End Select
    End Function

    Private ReadOnly Property Preferences() As XElement
        Get
            Return If(Root.Element("Preferences"), New XElement("Preferences"))
        End Get
    End Property

    ''' <summary>The owner IDs whose data extensions a query returns; Nothing when it names none.</summary>
    Private Shared Function Owners(ByVal rq As Rq) As List(Of String)
        Dim list As List(Of String) = rq.Texts("OwnerID")
        Return If(list.Count = 0, Nothing, list)
    End Function

    Private Shared Function AssignedTo(ByVal def As XElement) As String()
        Return If(CStr(def.Attribute("AssignTo")), "Item").Split({" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Function One(ByVal r As Response, ByVal el As XElement, ByVal owners As List(Of String)) As Response
        r.Result = New Ret(Me, el, owners, False)
        r.Elements.Add(el)
        Return r
    End Function

    ''' <summary>A list's active elements (the QuickBooks default), modified on or after FromModifiedDate when set.</summary>
    Private Function Listed(ByVal rq As Rq, ByVal list As String, ByVal kind As String) As IEnumerable(Of XElement)
        Dim from As QBValue = rq.Find("FromModifiedDate")
        Return From e In ListOf(list).Elements(kind)
               Where CStr(e.Attribute("IsActive")) Is Nothing OrElse IsTrue(CStr(e.Attribute("IsActive")))
               Where from Is Nothing OrElse If(from.DateOnly, TimeModified(e).Date, TimeModified(e)) >= CDate(from.Value)
    End Function

    ''' <summary>
    ''' Returns the found elements, at most MaxReturned of them; with an iterator, one page of
    ''' MaxReturned per request, the rest kept under the iterator ID until a continue or stop.
    ''' </summary>
    Private Function Query(ByVal r As Response, ByVal rq As Rq, ByVal els As IEnumerable(Of XElement), ByVal owners As List(Of String),
                           ByVal lines As Boolean, ByVal iterators As Dictionary(Of String, List(Of Ret))) As Response
        Dim found As List(Of Ret) = (From e In els Select New Ret(Me, e, owners, lines)).ToList
        Dim max As Object = rq.Value("MaxReturned")
        Dim it As Object = rq.Value("iterator")
        If it IsNot Nothing Then
            If CType(it, ENiterator) = ENiterator.itStart Then
                r.IteratorName = Guid.NewGuid.ToString("B").ToUpperInvariant
            Else
                Dim id As String = CStr(rq.Value("iteratorID"))
                If id Is Nothing OrElse Not iterators.ContainsKey(id) Then
                    Return r.Status(3120, "Error", "The iterator """ & id & """ specified in the request cannot be found.")
                End If
                r.IteratorName = id
                found = iterators(id)
                If CType(it, ENiterator) = ENiterator.itStop Then
                    iterators.Remove(id)
                    Return r
                End If
            End If
            Dim n As Integer = If(max Is Nothing, found.Count, Math.Min(CInt(max), found.Count))
            iterators(r.IteratorName) = found.GetRange(n, found.Count - n)
            r.Remaining = found.Count - n
            found = found.GetRange(0, n)
        ElseIf max IsNot Nothing Then
            found = found.Take(CInt(max)).ToList
        End If
        If found.Count = 0 Then Return r.Status(1, "Info", NotFound)
        Dim list As New RetList
        list.Items.AddRange(found)
        r.Result = list
        r.Elements.AddRange(From f In found Select f.Element)
        Return r
    End Function

#End Region

#Region "Sales orders"

    Private Shared Function TxnIDOf(ByVal e As XElement) As String
        Return If(CStr(e.Attribute("TxnID")), CStr(e.Attribute("RefNumber")))
    End Function

    ''' <summary>Reference numbers compare as numbers when both are whole numbers, else as text (any case).</summary>
    Private Shared Function CompareRef(ByVal a As String, ByVal b As String) As Integer
        Dim x, y As Long
        If Long.TryParse(a, x) AndAlso Long.TryParse(b, y) Then Return x.CompareTo(y)
        Return String.Compare(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The sales orders a query names: by TxnID or RefNumber list, else those whose TxnDate and
    ''' RefNumber fall in the ranges given (both ends included).
    ''' </summary>
    Private Function SalesOrders(ByVal rq As Rq) As IEnumerable(Of XElement)
        Dim orders As IEnumerable(Of XElement) = ListOf("SalesOrders").Elements("SalesOrder")
        Dim ids As List(Of String) = rq.Texts("TxnID")
        Dim refs As List(Of String) = rq.Texts("RefNumber")
        If ids.Count > 0 Then Return orders.Where(Function(e) ids.Contains(TxnIDOf(e)))
        If refs.Count > 0 Then Return orders.Where(Function(e) refs.Exists(Function(n) String.Equals(n, CStr(e.Attribute("RefNumber")), StringComparison.OrdinalIgnoreCase)))

        Dim fromDate As Object = rq.Value("FromTxnDate")
        Dim toDate As Object = rq.Value("ToTxnDate")
        Dim fromRef As String = CStr(rq.Value("FromRefNumber"))
        Dim toRef As String = CStr(rq.Value("ToRefNumber"))
        Return From e In orders
               Let d As Date = ParseDate(CStr(e.Attribute("TxnDate"))).Date, n As String = If(CStr(e.Attribute("RefNumber")), String.Empty)
               Where (fromDate Is Nothing OrElse d >= CDate(fromDate).Date) AndAlso (toDate Is Nothing OrElse d <= CDate(toDate).Date)
               Where (fromRef Is Nothing OrElse CompareRef(n, fromRef) >= 0) AndAlso (toRef Is Nothing OrElse CompareRef(n, toRef) <= 0)
               Select e
    End Function

#End Region

#Region "Writes"

    Private Function FindDef(ByVal owner As String, ByVal name As String) As XElement
        Return ListOf("DataExtDefs").Elements("DataExtDef").FirstOrDefault(
            Function(d) String.Equals(If(CStr(d.Attribute("OwnerID")), "0"), owner, StringComparison.OrdinalIgnoreCase) AndAlso CStr(d.Attribute("Name")) = name)
    End Function

    ''' <summary>DataExtDefAdd adds a definition that is not there yet; DataExtDefMod adds objects to an existing one.</summary>
    Private Function WriteDef(ByVal r As Response, ByVal rq As Rq) As Response
        Dim owner As String = CStr(rq.Value("OwnerID"))
        Dim name As String = CStr(rq.Value("DataExtName"))
        Dim def As XElement = FindDef(owner, name)
        If rq.Kind = "DataExtDefAdd" Then
            If def IsNot Nothing Then Return r.Status(3100, "Error", "The name """ & name & """ of the list element is already in use.")
            def = New XElement("DataExtDef", New XAttribute("OwnerID", owner), New XAttribute("Name", name),
                               New XAttribute("Type", New QBValue(If(rq.Value("DataExtType"), ENDataExtType.dtSTR255TYPE)).GetAsString),
                               New XAttribute("AssignTo", String.Join(" ", rq.Texts("AssignToObject"))))
            ListOf("DataExtDefs", True).Add(def)
        Else
            If def Is Nothing Then Return r.Status(3120, "Error", "Object """ & name & """ specified in the request cannot be found.")
            def.SetAttributeValue("AssignTo", String.Join(" ", AssignedTo(def).Union(rq.Texts("AssignToObject"), StringComparer.OrdinalIgnoreCase)))
        End If
        m_dirty = True
        Return One(r, def, Nothing)
    End Function

    ''' <summary>
    ''' DataExtAdd sets a company data extension that has no value yet, DataExtMod one that has; its
    ''' definition must exist.
    ''' </summary>
    Private Function WriteDataExt(ByVal r As Response, ByVal rq As Rq) As Response
        Dim owner As String = CStr(rq.Value("OwnerID"))
        Dim name As String = CStr(rq.Value("DataExtName"))
        If FindDef(owner, name) Is Nothing Then Return r.Status(3120, "Error", "Object """ & name & """ specified in the request cannot be found.")
        Dim company As XElement = Root.Element("Company")
        If company Is Nothing Then
            company = New XElement("Company")
            Root.AddFirst(company)
        End If
        Dim ext As XElement = company.Elements("DataExt").FirstOrDefault(
            Function(d) String.Equals(If(CStr(d.Attribute("OwnerID")), "0"), owner, StringComparison.OrdinalIgnoreCase) AndAlso CStr(d.Attribute("Name")) = name)
        If rq.Kind = "DataExtAdd" Then
            If ext IsNot Nothing Then Return r.Status(3100, "Error", "The data extension """ & name & """ already has a value.")
            ext = New XElement("DataExt", New XAttribute("OwnerID", owner), New XAttribute("Name", name))
            company.Add(ext)
        ElseIf ext Is Nothing Then
            Return r.Status(3120, "Error", "Object """ & name & """ specified in the request cannot be found.")
        End If
        ext.SetAttributeValue("Value", CStr(rq.Value("DataExtValue")))
        m_dirty = True
        Return One(r, ext, New List(Of String)({owner}))
    End Function

    Private Function AddToDo(ByVal r As Response, ByVal rq As Rq) As Response
        Dim todos As XElement = ListOf("ToDos", True)
        Dim now As Date = Date.Now
        Dim id As String = (&H80000000L + todos.Elements.Count + 1).ToString("X8") & "-" & CLng((now.ToUniversalTime - New Date(1970, 1, 1)).TotalSeconds)
        Dim todo As New XElement("ToDo", New XAttribute("ListID", id), New XAttribute("TimeCreated", now.ToString("s")),
                                 New XAttribute("Notes", If(CStr(rq.Value("Notes")), String.Empty)),
                                 New XAttribute("IsActive", New QBValue(If(rq.Value("IsActive"), True)).GetAsString),
                                 New XAttribute("IsDone", New QBValue(If(rq.Value("IsDone"), False)).GetAsString))
        If rq.Value("ReminderDate") IsNot Nothing Then todo.SetAttributeValue("ReminderDate", rq.Find("ReminderDate").GetAsString)
        todos.Add(todo)
        m_dirty = True
        r.Elements.Add(todo)
        Return r
    End Function

#End Region
End Class
