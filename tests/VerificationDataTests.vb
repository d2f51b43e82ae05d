Imports Verification
Imports Xunit

''' <summary>
''' The desktop verification program's data layer (Verification's QBData): the rules the screens and the
''' QuickBooks back end rest on.
''' </summary>
Public Class VerificationDataTests

    ''' <summary>
    ''' Checks that TxnID is the table's key, that RefN is required, and that each address's seven
    ''' columns sit side by side in a fixed order.
    ''' </summary>
    <Fact>
    Public Sub TransactionsAreKeyedByTxnIDWithAddressColumnsInOrder()
        Dim qbd As New QBData
        Dim t As QBData.TransactionDataTable = qbd.Transaction
        Dim r As QBData.TransactionRow = t.NewTransactionRow
        r.TxnID = "80-1"
        r.RefN = "1001"
        t.AddTransactionRow(r)
        ' FindByTxnID returns the very row that was added, and Nothing for a key never added.
        Assert.Same(r, t.FindByTxnID("80-1"))
        Assert.Null(t.FindByTxnID("80-2"))

        Dim twin As QBData.TransactionRow = t.NewTransactionRow
        twin.TxnID = "80-1"
        twin.RefN = "1002"
        ' The RefN differs but the TxnID repeats, so the unique key rejects the row with
        ' ConstraintException.
        Assert.Throws(Of ConstraintException)(Sub() t.AddTransactionRow(twin))
        Dim norefn As QBData.TransactionRow = t.NewTransactionRow
        norefn.TxnID = "80-3"
        ' RefN is never set on this row, so adding it fails with NoNullAllowedException.
        Assert.Throws(Of NoNullAllowedException)(Sub() t.AddTransactionRow(norefn))

        ' The QuickBooks back end writes an address by its offset from the first line.
        For Each a As String In New String() {"Addr1", "Addr2"}
            ' Each part's column is found by its offset from Line1: if Addr1Line1 sat at ordinal
            ' 10, Addr1Zip would have to sit at 16.
            Dim first As Integer = t.Columns(a & "Line1").Ordinal
            Dim parts As String() = {"Line1", "Line2", "Line3", "Line4", "City", "State", "Zip"}
            For i As Integer = 0 To parts.Length - 1
                Assert.Equal(a & parts(i), t.Columns(first + i).ColumnName)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ShortNameIsThePartAfterTheLastColon()
        ' GetSName keeps only the text after the last colon: a name with no colon comes back
        ' whole, and a trailing colon leaves an empty string.
        Assert.Equal("Widget", QBData.GetSName("Hardware:Fasteners:Widget"))
        Assert.Equal("Widget", QBData.GetSName("Widget"))
        Assert.Equal("", QBData.GetSName("Hardware:"))
    End Sub

    <Fact>
    Public Sub LineDetailQuantityChangesRaiseLIQtyChanged()
        Dim qbd As New QBData
        Dim raised As Integer = 0
        AddHandler qbd.LIQtyChanged, Sub(s, e) raised += 1

        Dim d As QBData.LineDetailDataRow = qbd.LineDetailData.AddLineDetailDataRow("Widget", 1, Now, "80-1", "SN1", "1001", "Acme", "", False, "", "", 0, "", "")
        ' Counts are compared with the previous count rather than fixed numbers, so the test holds
        ' however often one step raises the event.
        Assert.True(raised >= 1)
        Dim added As Integer = raised
        d.Qty = 3
        Assert.True(raised > added)
        ' Committing first turns the row Unchanged, so Delete marks it Deleted instead of dropping
        ' a still-added row.
        qbd.AcceptChanges()
        Dim changed As Integer = raised
        d.Delete()
        Assert.True(raised > changed)
    End Sub

    <Fact>
    Public Sub SitesAddUpdateMarksOnlyNewAndRenamedSitesForSaving()
        Dim qbd As New QBData
        Dim sites As QBData.SitesDataTable = qbd.Sites
        sites.AddSitesRow("S1", "Main", False, "", 1)
        sites.AddSitesRow("S2", "Dock", False, "", 2)
        sites.AddSitesRow("S3", "Old", False, "", 3)
        ' All three rows start Unchanged, so the row states checked below come only from the
        ' refresh.
        qbd.AcceptChanges()
        Dim old As QBData.SitesRow = sites.FindByListID("S3")

        ' As GetSites does: flag all, add or update those QuickBooks returns, delete the rest.
        sites.FlagItems()
        ' S1 returns with the same name and must end Unchanged, so neither flagging nor unflagging
        ' may leave it marked for saving.
        sites.AddUpdate("S1", "Main", "")
        sites.AddUpdate("S2", "Dock 2", "")
        ' S4 was not in the table, so AddUpdate adds it as a new row.
        sites.AddUpdate("S4", "Yard", "")
        ' S3 was not returned and is still flagged, so it is deleted; old is held from before the
        ' refresh so its state can be checked.
        sites.DeleteFlaged()

        Assert.Equal(DataRowState.Unchanged, sites.FindByListID("S1").RowState)
        Assert.Equal(DataRowState.Modified, sites.FindByListID("S2").RowState)
        Assert.Equal("Dock 2", sites.FindByListID("S2").Name)
        Assert.False(sites.FindByListID("S2").Flag)
        Assert.Equal(DataRowState.Added, sites.FindByListID("S4").RowState)
        Assert.Equal(DataRowState.Deleted, old.RowState)
        ' SiteName maps a ListID to its name and SiteId maps a name back to its ListID, including
        ' the row just added.
        Assert.Equal("Main", sites.SiteName("S1"))
        Assert.Equal("S4", sites.SiteId("Yard"))
    End Sub

    <Fact>
    Public Sub ItemReloadFlagsAndUnflagsTheDiscountItems()
        Dim qbd As New QBData
        Dim promo As QBData.DiscountItemsRow = qbd.DiscountItems.AddDiscountItemsRow("Promo", False)
        qbd.DiscountItems.FlagItems()
        Assert.True(promo.Flag)
        qbd.DiscountItems.UnFlagItems()
        Assert.False(promo.Flag)
    End Sub

    <Fact>
    Public Sub UpdateTxnItemsCarriesAnItemsSerialLotFlagsToItsLines()
        Dim qbd As New QBData
        ' Bolt is there so the test can show that only lines for the changed item are touched.
        Dim item As QBData.ItemListRow = qbd.ItemList.AddItemListRow("Widget", "Inventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False, "")
        qbd.ItemList.AddItemListRow("Bolt", "Inventory", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False, "")
        Dim line As QBData.TxnLineRow = qbd.TxnLine.AddTxnLineRow("80-1", "Widget", "", "Inventory", "", "", Status.Open, False, "", "", True, 5, 0, 0, 5, False, False, "ea", 1, "Widget", "", "", "", "")
        Dim other As QBData.TxnLineRow = qbd.TxnLine.AddTxnLineRow("80-1", "Bolt", "", "Inventory", "", "", Status.Open, False, "", "", True, 5, 0, 0, 5, False, False, "ea", 1, "Bolt", "", "", "", "")
        Dim total As QBData.TxnLineTotalRow = qbd.TxnLineTotal.AddTxnLineTotalRow("80-1", "Widget", "", "Inventory", "", "", Status.Open, False, "", "", True, 5, 0, 0, 5, False, False, "ea", 1, "Widget", "", "")
        qbd.AcceptChanges()

        item.HasSerial = True
        ' Widget's HasSerial is copied to its TxnLine and TxnLineTotal rows, while the Bolt line
        ' keeps False.
        qbd.ItemList.UpdateTxnItems()

        Assert.True(line.HasSerial)
        Assert.True(total.HasSerial)
        Assert.False(other.HasSerial)
    End Sub

End Class
