Imports System.Data.Common
Imports System.IO
Imports System.Threading
Imports SalesOrderVerification
Imports Verification
Imports Xunit

<CollectionDefinition("Sales order program", DisableParallelization:=True)>
Public Class SalesOrderProgramCollection
End Class

''' <summary>
''' The desktop sales-order verification program: its start, and its QuickBooks back end reading
''' sales orders from the example company file through the QuickBooks stand-in.
''' </summary>
<Collection("Sales order program")>
Public Class SalesOrderStartTests

    Private Shared ReadOnly Example As String = Path.Combine(RepoRoot(), "SalesOrderVerification", "example", "Company.xml")

    ''' <summary>Starts the program by its own entry point on a thread of its own and returns its main window.</summary>
    Private Shared Function Start(ByVal t As Thread, ByVal answer As DialogResult) As Form
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Dim until As Date = Now.AddSeconds(60)
        Do While t.IsAlive AndAlso Now < until
            Thread.Sleep(200)
            Try
                For Each f As Form In Application.OpenForms
                    ' the first start asks for the company file to be opened in QuickBooks
                    If f.Modal AndAlso f.Visible AndAlso answer <> DialogResult.None Then
                        f.Invoke(Sub() f.DialogResult = answer)
                        answer = DialogResult.None
                    ElseIf f.GetType.FullName = "Verification.MainForm" AndAlso f.Visible AndAlso answer = DialogResult.None Then
                        Return f
                    End If
                Next
            Catch ex As InvalidOperationException
            End Try
        Loop
        Return Nothing
    End Function

    ''' <summary>
    ''' An unregistered copy in its demo period: the first start opens the main window and asks for
    ''' the company file, which is then known at the next start.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheMainWindowOnTheCompanyFileChosenAtTheFirstStart()
        Dim program As Reflection.Assembly = GetType(SalesOrderBase).Assembly
        Dim folder As String = Path.GetDirectoryName(program.Location)
        For Each f As String In New String() {"Verification.mdb", "QBFileInfo.xml"}
            If File.Exists(Path.Combine(folder, f)) Then File.Delete(Path.Combine(folder, f))
        Next
        Dim company As String = Path.Combine(NewFolder(), "Company.xml")
        File.Copy(Example, company)
        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", company)
        ' no log-on (My.Settings are kept between runs, and another test turns it on)
        Settings()("LoginOn") = False
        Dim err As Exception = Nothing
        For Each answer As DialogResult In New DialogResult() {DialogResult.OK, DialogResult.None}
            Dim t As New Thread(Sub()
                                    Try
                                        program.EntryPoint.Invoke(Nothing, Nothing)
                                    Catch ex As Exception
                                        err = ex
                                    End Try
                                End Sub)
            Dim main As Form = Start(t, answer)
            Assert.Null(err)
            Assert.NotNull(main)
            Assert.IsType(Of SalesOrderBase)(Globals.base)
            Assert.Equal(folder, Globals.AppPath)
            ' the caption names the company file once the window has read it
            Dim title As String = Nothing
            Dim until As Date = Now.AddSeconds(20)
            Do
                main.Invoke(Sub() title = main.Text)
                If title.Contains("Company") OrElse Now > until Then Exit Do
                Thread.Sleep(100)
            Loop
            main.Invoke(Sub() main.Close())
            Assert.True(t.Join(20000))
            Assert.Null(err)
            Assert.Contains("Company", title)
        Next
        Assert.Contains(company, File.ReadAllText(Path.Combine(folder, "QBFileInfo.xml")))
        ' the main window's start made the tables its adapters and the scan data use
        Globals.DbConn.Open()
        Try
            For Each table As String In New String() {"ItemList", "CustomFields", "UOM", "Sites", "Update", "UpdateLI", "LineDetailData", "ScanData", "Users"}
                Dim c As DbCommand = Globals.DbConn.CreateCommand()
                c.CommandText = "SELECT COUNT(*) FROM [" & table & "]"
                c.ExecuteScalar()
            Next
        Finally
            Globals.DbConn.Close()
        End Try
    End Sub

    ''' <summary>The back end on a copy of the example company file, with an empty store.</summary>
    Private Shared Function OpenCompany(ByVal qbd As QBData) As SalesOrderBase
        Dim folder As String = NewFolder()
        Dim company As String = Path.Combine(folder, "Company.xml")
        File.Copy(Example, company)
        Environment.SetEnvironmentVariable("QB_COMPANY_FILE", company)
        Globals.AppPath = folder
        Globals.DbConn = CType(Activator.CreateInstance(GetType(Globals).GetField("DbConn").FieldType, "Data Source=" & Path.Combine(folder, "Verification.mdb")), DbConnection)
        Dim so As New SalesOrderBase
        Globals.base = so
        ' the main window makes the store's tables, as at the first start
        CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.MainForm"), True), Form).Dispose()
        Assert.True(so.Open("", Guid.Empty))
        Assert.NotEqual(Guid.Empty, so.Test(qbd))
        Return so
    End Function

    <Fact>
    Public Sub GetTxnsReadsTheOrdersAndTheirItemLines()
        Dim qbd As New QBData
        Dim so As SalesOrderBase = OpenCompany(qbd)
        Try
            so.GetTxns(#12/1/2026#, #12/2/2026#, qbd)
        Finally
            so.Close()
        End Try

        Dim order As QBData.TransactionRow = Assert.Single(qbd.Transaction)
        Assert.Equal("1001", order.RefN)
        Assert.Equal("Acme Builders", order.Name)
        Assert.Equal(#12/4/2026#, order.DDate) ' its ship date, not its order date (12/1)
        Assert.Equal("1 Main St", order.Addr1Line2)
        Assert.Equal("Brewer", order.Addr2City)
        Assert.Equal("PO-77", order.PON)
        Assert.Equal(CByte(Globals.Status.Open), order.Status)

        ' the tax line is left out; the unit and the invoiced quantity count
        Assert.Equal(2, qbd.TxnLine.Count)
        Dim hammer As QBData.TxnLineRow = qbd.TxnLine.FindRow(order.TxnID, "Hardware:Hammer", "Main Warehouse", "")
        Assert.Equal("012345000017", hammer.Barcode)
        Assert.Equal("Hammer", hammer.SName)
        Assert.Equal("Inventory", hammer.Type)
        Assert.Equal(4.0, hammer.RemQty)
        Dim nails As QBData.TxnLineRow = qbd.TxnLine.FindRow(order.TxnID, "Hardware:Nails 2in", "Main Warehouse", "")
        Assert.Equal("Box", nails.Unit)
        Assert.Equal(12.0, nails.Conversion)
        Assert.Equal(1.0, nails.PrevQty)
        Assert.Equal(1.0, nails.RemQty)
        ' the main window's detail grid shows the line totals
        Assert.Equal(2, qbd.TxnLineTotal.Select("TxnID = '" & order.TxnID & "'").Length)
    End Sub

    <Fact>
    Public Sub GetTxnsByReferenceNumbersTakesTheRangeOnly()
        Dim qbd As New QBData
        Dim so As SalesOrderBase = OpenCompany(qbd)
        Try
            so.GetTxns("1002", "1002", qbd)
            Dim order As QBData.TransactionRow = Assert.Single(qbd.Transaction)
            Assert.Equal("1002", order.RefN)
            Assert.Equal(#12/3/2026#, order.DDate) ' no ship date: the order date
            ' the group counts as one item (the Properties' default); the nails, in each and in boxes
            ' of 12, make one line in each
            Assert.Equal(5, qbd.TxnLine.Count)
            Assert.Equal("Group", qbd.TxnLine.FindRow(order.TxnID, "Paint Kit", "", "").Type)
            Dim nails As QBData.TxnLineRow = qbd.TxnLine.FindRow(order.TxnID, "Hardware:Nails 2in", "Van 1", "")
            Assert.Equal(18.0, nails.LineQty)
            Assert.Equal(1.0, nails.Conversion)

            so.GetTxns("2000", "2999", qbd)
            Assert.Empty(qbd.Transaction)
            Assert.Empty(qbd.TxnLine)
        Finally
            so.Close()
        End Try
    End Sub

End Class
