Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports Verification
Imports Xunit

''' <summary>
''' The main window's local store (Verification, the OleDb adapters of MainForm on the SQLite stand-in): the start
''' brings the schema up to date and loads the tables, dropping old line details; saved update messages
''' take their database IDs and their line items follow.
''' </summary>
Public Class OleDbTests

    ' This assembly sees System.Data.OleDb twice (the framework's and Verification's stand-in), so it names no
    ' OleDb type: the connection is made from the type of Globals.DbConn and used as a DbConnection.
    Private Shared Function NewConnection(ByVal file As String) As DbConnection
        Dim t As Type = GetType(Globals).GetField("DbConn").FieldType
        Return CType(Activator.CreateInstance(t, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file), DbConnection)
    End Function

    ''' <summary>A WithEvents member of the form (a property in Visual Basic).</summary>
    Private Shared Function Field(ByVal form As Object, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form, Nothing)
    End Function

    ''' <summary>The main window as the start opens it, on a database file in a fresh folder.</summary>
    Private Shared Function NewMainForm(ByVal folder As String) As Form
        Globals.AppPath = folder
        If Globals.DbConn Is Nothing OrElse Not Globals.DbConn.DataSource.StartsWith(folder) Then
            Globals.DbConn = NewConnection(Path.Combine(folder, "Verification.mdb"))
        End If
        If Globals.base Is Nothing Then Globals.base = New QBAccountBase.QBBaseClass()
        Dim t As Type = GetType(Globals).Assembly.GetType("Verification.MainForm")
        Return CType(Activator.CreateInstance(t, True), Form)
    End Function

    <Fact>
    Public Sub StartLoadsTheStoreAndDropsOldLineDetails()
        Dim folder As String = TestFiles.NewFolder()
        NewMainForm(folder).Dispose() ' the first start makes the schema
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("SaveFreq") = CByte(4) ' days
        cfg("SavePeriod") = 30
        Dim old As Date = Now.AddYears(-5), recent As Date = Now.AddMinutes(-5)
        Scalar("INSERT INTO ItemList (Name, Type, HasSerial, HasLot, UOM) VALUES (?, ?, ?, ?, ?)", "Widget", "Inventory", True, False, "")
        Scalar("INSERT INTO LineDetailData (Item, Qty, TStamp, TxnID, [Value], Site, Bin) VALUES (?, ?, ?, ?, ?, ?, ?)", "Widget", 1.0, old, "T1", "SN-OLD", "", "")
        Scalar("INSERT INTO LineDetailData (Item, Qty, TStamp, TxnID, [Value], Site, Bin) VALUES (?, ?, ?, ?, ?, ?, ?)", "Widget", 1.0, recent, "T1", "SN-NEW", "", "")

        Using form As Form = NewMainForm(folder)
            Dim ds As QBData = CType(Field(form, "DsQbData"), QBData)
            Dim item As QBData.ItemListRow = ds.ItemList.FindByName("Widget")
            Assert.True(item.HasSerial)
            Assert.False(item.HasLot)
            ' lines stamped before the last 30 days are deleted before the tables are read
            Assert.Equal(1, ds.LineDetailData.Count)
            Assert.Equal("SN-NEW", ds.LineDetailData(0).Value)
            Assert.Equal(recent.ToString("s"), ds.LineDetailData(0).TStamp.ToString("s"))
        End Using
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM LineDetailData")))
        cfg("SaveFreq") = CByte(0) ' the defaults again: a window that closes keeps its settings
        cfg("SavePeriod") = 1
    End Sub

    <Fact>
    Public Sub SavedUpdateMessagesTakeTheirDatabaseIdsAndKeepTheirLineItems()
        Dim folder As String = TestFiles.NewFolder()
        Using form As Form = NewMainForm(folder)
            Dim ds As QBData = CType(Field(form, "DsQbData"), QBData)
            Scalar("INSERT INTO [Update] (Entity, Item, Qty, TxnID) VALUES (?, ?, ?, ?)", "earlier", "Gadget", 1.0, "T0")
            Dim first As QBData.UpdateRow = ds.Update.AddUpdateRow(False, "Cust", "Widget", 2, "R1", Now, "T1", "me", "ea", 1, "", "", "", "Inventory", "", "", "")
            Dim second As QBData.UpdateRow = ds.Update.AddUpdateRow(False, "Cust", "Widget", 1, "R1", Now, "T1", "me", "ea", 1, "", "", "", "Inventory", "", "", "")
            ds.UpdateLI.AddUpdateLIRow(first.ID, "SN1", 1, SerialLotType.Serial)
            ds.UpdateLI.AddUpdateLIRow(second.ID, "SN2", 1, SerialLotType.Serial)

            ' as MainForm saves: Update first (RowUpdated gives each row its autonumber), then UpdateLI
            Globals.DbConn.Open()
            CType(Field(form, "DAUpdates"), DbDataAdapter).Update(ds.Update)
            ds.UpdateLI.ClearUp()
            CType(Field(form, "DAUpdateLI"), DbDataAdapter).Update(ds.UpdateLI)
            Globals.DbConn.Close()

            Assert.Equal(2, first.ID)
            Assert.Equal(3, second.ID)
            Assert.Equal("SN2", Scalar("SELECT [Value] FROM UpdateLI WHERE ID = ?", 3))
            Assert.Equal("Widget", Scalar("SELECT Item FROM [Update] WHERE ID = ?", 2))
        End Using
    End Sub
End Class
