Imports System.Data.Common
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports SalesOrderVerification
Imports Verification
Imports Xunit

''' <summary>
''' The desktop verification program's reports: the item list chosen by the number of custom fields
''' over the listed transactions, the packing slip of a scanned sales order, and the header they
''' carry.
''' </summary>
<Collection("Sales order program")>
Public Class ReportTests

    ''' <summary>The report as the Crystal stand-in exports it (Excel: tab-separated lines).</summary>
    Private Shared Function Exported(ByVal rpt As ReportDocument) As String()
        Dim f As String = Path.Combine(NewFolder(), "report.xls")
        rpt.ExportToDisk(ExportFormatType.Excel, f)
        Return File.ReadAllLines(f)
    End Function

    Private Shared Sub AddOrder(ByVal qbd As QBData, ByVal id As String, ByVal item As String)
        Dim t As QBData.TransactionRow = qbd.Transaction.NewTransactionRow
        t.TxnID = id
        t.RefN = "R" & id
        qbd.Transaction.AddTransactionRow(t)
        qbd.TxnLineTotal.AddTxnLineTotalRow(id, item, "", "Inventory", "", "", Status.Open, False, "", "", False, 2, 0, 1, 1, False, False, "", 1, item, "", "")
        If qbd.ItemList.FindByName(item) Is Nothing Then qbd.ItemList.AddItemListRow(item, "Inventory", "Top", "Blue", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", False, False, False, "")
    End Sub

    <Fact>
    Public Sub GetReportPicksTheItemListByCustomFieldCountOverTheListedTransactions()
        Globals.AppPath = NewFolder()
        Dim b As New QBAccountBase.QBBaseClass
        Dim qbd As New QBData
        AddOrder(qbd, "T1", "Rope")
        AddOrder(qbd, "T2", "Buoy")
        qbd.Selector2.AddSelector2Row("T1")

        Assert.IsType(Of ItemList0)(b.GetReport(qbd, "Item List"))

        qbd.CustomFields.AddCustomFieldsRow(1, "Color")
        qbd.CustomFields.AddCustomFieldsRow(0, "Shelf")
        Dim rpt As ReportDocument = b.GetReport(qbd, "Item List")
        Assert.IsType(Of ItemList2)(rpt)
        Dim lines As String() = Exported(rpt)
        Assert.Equal("Item List", lines(0))
        ' the captions in the custom fields' order, and the grey-bar setting
        Assert.Equal("CF1: Shelf", lines(1))
        Assert.Equal("CF2: Color", lines(2))
        Assert.StartsWith("Grey: ", lines(3))
        ' only the transactions listed (Selector2), their lines and items
        Assert.Contains(lines, Function(l) l.StartsWith("T1" & vbTab & "Rope" & vbTab))
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("T2" & vbTab))
        Assert.Contains(lines, Function(l) l.StartsWith("Rope" & vbTab & "Inventory" & vbTab & "Top" & vbTab & "Blue"))
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("Buoy" & vbTab))
        Assert.Contains("ReportHeader", lines)

        ' more custom fields than the widest layout holds: the widest (17)
        For i As Integer = 2 To 18
            qbd.CustomFields.AddCustomFieldsRow(CShort(i), "F" & i)
        Next
        Assert.IsType(Of ItemList17)(b.GetReport(qbd, "Item List"))
    End Sub

    ''' <summary>
    ''' A sales order of the example company file is scanned and its scans saved as Done saves them;
    ''' fetched again and chosen, its packing slip carries the scanned quantities.
    ''' </summary>
    <Fact>
    Public Sub PackingSlipOfAScannedOrderCarriesTheScannedQuantities()
        Dim folder As String = NewFolder()
        Dim company As String = Path.Combine(folder, "Company.xml")
        File.Copy(Path.Combine(RepoRoot(), "SalesOrderVerification", "example", "Company.xml"), company)
        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", company)
        Globals.AppPath = folder
        Globals.DbConn = CType(Activator.CreateInstance(GetType(Globals).GetField("DbConn").FieldType, "Data Source=" & Path.Combine(folder, "Verification.mdb")), DbConnection)
        ' the database as the main window makes it at its start
        Dim main As Type = GetType(Globals).Assembly.GetType("Verification.MainForm")
        Globals.DbConn.Open()
        main.GetMethod("UpdateDBTables", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(main), Nothing)
        Globals.DbConn.Close()
        Dim so As New SalesOrderBase
        Globals.base = so
        Dim fetch = Function() As QBData
                        Dim d As New QBData
                        Assert.True(so.Open("", Guid.Empty))
                        so.Test(d)
                        so.GetTxns(#12/1/2026#, #12/1/2026#, d)
                        so.Close()
                        Return d
                    End Function

        Dim qbd As QBData = fetch()
        Dim order As QBData.TransactionRow = Assert.Single(qbd.Transaction)
        qbd.TxnLine.FindRow(order.TxnID, "Hardware:Hammer", "Main Warehouse", "").ScanQty = 3
        so.SaveScanData(order.TxnID, qbd.TxnLine, qbd)

        qbd = fetch()
        so.LoadPackingSlip(qbd, qbd.Transaction(0), 0)
        Dim lines As String() = Exported(so.GetReport(qbd, "Packing Slip"))
        Assert.Equal("Packing Slip", lines(0))
        Assert.Contains("PackSlipHeadrpt_Entity: " & so.Entity, lines)
        ' the order's header, and its lines: item, ordered, invoiced, description, scanned, unit
        Assert.Contains(lines, Function(l) l.StartsWith("1001" & vbTab & "Acme Builders" & vbTab))
        Assert.Contains("Hardware:Hammer" & vbTab & "4" & vbTab & "0" & vbTab & "Claw hammer" & vbTab & "3" & vbTab & "Each", lines)
        Assert.Contains(lines, Function(l) l.StartsWith("Hardware:Nails 2in" & vbTab & "2" & vbTab & "1" & vbTab))
        ' lines short of their order are on back order
        Assert.Contains("BackOrder: True", lines)
    End Sub

    ''' <summary>The report header dialog keeps what is typed into it when Save is pressed.</summary>
    <Fact>
    Public Sub HeaderTypedIntoTheDialogIsSavedToTheSettings()
        Globals.AppPath = NewFolder()
        Globals.base = New SalesOrderBase
        Using dialog As Form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.FrmReportHeader"), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {Nothing}, Nothing), Form)
            dialog.Show()
            Dim company As TextBox = CType(dialog.Controls.Find("TextBox1", True)(0), TextBox)
            company.Text = "Harbor Supply " & Now.Ticks
            ' leaving the box for the Save button hands its text to the bound row
            company.DataBindings(0).WriteValue()
            dialog.GetType.GetMethod("BtSave_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog, New Object() {Nothing, EventArgs.Empty})
            Assert.Equal(company.Text, CStr(Settings()("HDCompany")))
        End Using
    End Sub

End Class
