Imports System.IO
Imports Mobile_Verification
Imports Xunit

''' <summary>
''' The handheld verification program (Mobile_Verification.Base) as the sales-order program (MobileSalesOrderVerification)
''' runs it, with transaction files in the format the desktop (Verification) writes and reads. The cloud test
''' sets S3_ROOT, so it runs in the collection of the tests that do.
''' </summary>
<Collection("S3_ROOT")>
Public Class MobileVerificationTests

    ''' <summary>The sales-order program in a folder of its own; AppPath comes as a file: URI, as off the handheld.</summary>
    Private Class SalesOrder
        Inherits Mobile_Sales_Order_Verification.SalesOrderBase
        ''' <summary>
        ''' The folder this program instance runs in; every path the test checks (ImportDir,
        ''' ExportDir, Folder) is expected to lie under it.
        ''' </summary>
        Private ReadOnly m_dir As String

        ''' <summary>
        ''' With no folder given, a fresh one is made, so tests share no files. Passing an existing
        ''' folder lets a second instance read what the first one saved, as the setup test does.
        ''' </summary>
        Public Sub New(Optional ByVal dir As String = Nothing)
            m_dir = If(dir, TestFiles.NewFolder)
        End Sub

        Public Overrides ReadOnly Property AppPath() As String
            Get
                ' The folder is returned in the file: URI form the handheld reports rather than as
                ' a bare path, so the base class is run on that form.
                Return "file:" & m_dir
            End Get
        End Property
    End Class

    ''' <summary>A sales order as the desktop's SendTxn writes it: quantity barcodes "Q*", serial numbers tracked.</summary>
    Private Const SentTxn As String = "HD" & vbTab & "80-123" & vbTab & "1001" & vbTab & "Acme Corp" & vbTab & "12/15/2026" & vbTab & "Open" & vbTab & "1" & vbTab & "Q*" & vbCrLf & _
        "DT" & vbTab & "Widget" & vbTab & "0123456789012" & vbTab & "Blue widget" & vbTab & "A1" & vbTab & "3" & vbTab & "0" & vbTab & "False" & vbTab & "False" & vbTab & "ea" & vbTab & "S1" & vbTab & "1" & vbTab & "3" & vbTab & vbCrLf & _
        "DT" & vbTab & "Scale" & vbTab & "0456" & vbTab & "Scale" & vbTab & "" & vbTab & "1" & vbTab & "0" & vbTab & "True" & vbTab & "False" & vbTab & "ea" & vbTab & "" & vbTab & "1" & vbTab & "1" & vbTab & vbCrLf

    ''' <summary>The records of a returned file, as the desktop's RecordScans splits them.</summary>
    Private Shared Function DesktopRecords(ByVal text As String) As String()()
        ' Dropping LF and then splitting on CR turns each CRLF-ended line into one record. A
        ' trailing CRLF leaves a final empty record. For example, "HD" & vbTab & "X" & vbCrLf
        ' gives {{"HD","X"},{""}}.
        Return Array.ConvertAll(text.Replace(vbLf, "").Split(ChrW(13)), Function(l) l.Split(ControlChars.Tab))
    End Function

    <Fact>
    Public Sub ActiveSyncOrderScannedToFullGoesBackFilled()
        Dim app As New SalesOrder
        ' The file name repeats the order number and the 1001 from the HD record of SentTxn.
        File.WriteAllText(Path.Combine(app.ImportDir, "S80-123_1001.txt"), SentTxn)
        File.WriteAllText(Path.Combine(app.ImportDir, "SITES.txt"), "S1" & vbTab & "Main" & vbCrLf)
        Dim transfer As New Transfer(app)

        ' One transaction comes in. The order file is taken out of ImportDir while SITES.txt stays
        ' there, as the next assert shows.
        Assert.Equal(1, transfer.Receive())
        Assert.Equal(New String() {"SITES.txt"}, Array.ConvertAll(Directory.GetFiles(app.ImportDir), AddressOf Path.GetFileName))
        Assert.Equal(app.Version, File.ReadAllText(Path.Combine(app.Folder, "Version.txt")))
        Dim t As Txn = app.GetTxns.Item(0)
        Assert.Equal("Open", t.Status(app.Completed))

        Dim qty As Integer
        ' One scan, then the Q2 quantity barcode adding 2, makes 3, the quantity ordered in the
        ' Widget's DT record.
        t.Scan("0123456789012", 1)
        Assert.True(t.TryQty("Q2", qty))
        t.Scan("0123456789012", qty)
        ' The Scale record carries True where the Widget's has False, and its line asks for a
        ' serial number as its detail.
        Dim scale As TxnLine = t.Scan("0456", 1)
        Assert.Equal("Serial #", scale.Detail(t.LIMode))
        scale.AddDetail("SN-77", 1)
        t.Save(app.Completed)
        transfer.Ready(app.GetTxns)

        ' The status file holds the order number and its status, separated by a tab.
        Assert.Equal("80-123" & vbTab & "Filled", File.ReadAllText(Path.Combine(app.ExportDir, "LStat.txt")))
        ' Field 5 of the HD record went out as "Open" and comes back "Filled". Field 6 of each DT
        ' record went out as "0" and comes back as the scanned quantity.
        Dim r()() As String = DesktopRecords(File.ReadAllText(t.File))
        Assert.Equal("Filled", r(0)(5))
        Assert.Equal(New String() {"DT", "Widget", "3"}, New String() {r(1)(0), r(1)(1), r(1)(6)})
        Assert.Equal(New String() {"DT", "Scale", "1"}, New String() {r(2)(0), r(2)(1), r(2)(6)})
        ' The serial number follows its line as an LI record with its quantity.
        Assert.Equal(New String() {"LI", "SN-77", "1"}, r(3))
        transfer.NotReady()
        Assert.False(File.Exists(Path.Combine(app.ExportDir, "LStat.txt")))
    End Sub

    <Fact>
    Public Sub UnknownBarcodeIsRefusedAndTheStatusFollowsTheLines()
        Dim app As New SalesOrder
        File.WriteAllText(Path.Combine(app.ExportDir, "S80-123_1001.txt"), SentTxn)
        Dim t As Txn = app.GetTxns.Item(0)

        ' Unknown and empty barcodes return Nothing and leave the order untouched, so it is still
        ' Open.
        Assert.Null(t.Scan("0999", 1))
        Assert.Null(t.Scan("", 1))
        Dim qty As Integer
        Assert.False(t.TryQty("0999", qty))
        Assert.Equal("Open", t.Status(app.Completed))
        t.Scan("0123456789012", 1)
        ' 1 of 3 widgets scanned is Short. Adding 3 more makes 4 of 3, which is Over even though
        ' the scale is exactly 1 of 1, and that widget line reports state 2.
        Assert.Equal("Short", t.Status(app.Completed))
        t.Scan("0123456789012", 3)
        t.Scan("0456", 1)
        Assert.Equal("Over", t.Status(app.Completed))
        Assert.Equal(2, t.Lines(0).State)
    End Sub

    <Fact>
    Public Sub SetupSheetBarcodesSetTheTransfer()
        Dim app As New SalesOrder
        Assert.Equal(0, app.TranType)
        ' The first two digits choose the setting and the rest is its value. For example, "00"+"1"
        ' gives transfer type 1 and "04"+"2121" gives port 2121.
        For Each code As String In New String() {"001", "01ftp.example.com", "02dev", "03secret", "042121", "05False", "06True"}
            Assert.True(app.SetupScan(code), code)
        Next
        Assert.False(app.SetupScan("009"))
        Assert.False(app.SetupScan("A1"))

        ' A second instance on the same folder loads the setup the first one saved.
        Dim again As New SalesOrder(app.Folder)
        again.LoadSetup()
        Assert.Equal(New Object() {1, "ftp.example.com", "dev", "secret", 2121, False, True}, _
            New Object() {again.TranType, again.Host, again.User, again.Password, again.Port, again.Passive, again.ShowKeys})
        ' The cloud setup sheet sends the type as "002".
        Assert.True(again.SetupScan("002"))
        Assert.Equal(2, again.TranType)
    End Sub

    <Fact>
    Public Sub CloudOrderComesFromPendingAndGoesBackToClosed()
        ' The old value is restored in Finally. The S3_ROOT collection keeps tests that change
        ' this variable from running at the same time.
        Dim old As String = Environment.GetEnvironmentVariable("S3_ROOT")
        Environment.SetEnvironmentVariable("S3_ROOT", TestFiles.NewFolder)
        Try
            Dim app As New SalesOrder
            app.SetupScan("002")
            app.SetupScan("02office1")
            app.SetupScan("03pw")
            app.Serial = "0A1B-02"
            Dim store As New S3.S3Service
            ' Keys are built from the 02 value and the device serial: office1/0A1B-02/pending
            ' holds orders waiting for the device.
            store.AddObjectString(SentTxn, app.S3Bucket, "office1/0A1B-02/pending/S80-123_1001.txt")
            ' The second line of settings.txt lists six colors, and StateColors(3) takes the
            ' fourth number, 4, as checked below.
            store.AddObjectString("<FILES Version=""3""><FILE Name=""settings.txt"">False" & vbTab & vbTab & vbCrLf & "1" & vbTab & "2" & vbTab & "3" & vbTab & "4" & vbTab & "5" & vbTab & "6</FILE></FILES>", app.S3Bucket, "office1/officedata.xml")
            Dim transfer As New Transfer(app)

            ' Receiving empties the pending prefix and writes version.txt beside it.
            Assert.Equal(1, transfer.Receive())
            Assert.Equal(app.Version, store.GetObjectString(app.S3Bucket, "office1/0A1B-02/version.txt"))
            Assert.Equal(Color.FromArgb(4).ToArgb, app.StateColors(3).ToArgb)
            Dim names As New List(Of String)
            store.ForEachObject(app.S3Bucket, "office1/0A1B-02/pending/", Sub(e) names.Add(e.Name))
            Assert.Empty(names)

            Dim t As Txn = app.GetTxns.Item(0)
            t.Scan("0123456789012", 3)
            t.Scan("0456", 1)
            t.Save(app.Completed)
            ' Sending puts the order under closed and deletes the local file.
            transfer.Send(t)

            Assert.False(File.Exists(t.File))
            Dim r()() As String = DesktopRecords(store.GetObjectString(app.S3Bucket, "office1/0A1B-02/closed/S80-123_1001.txt"))
            Assert.Equal("Filled", r(0)(5))
            Assert.Equal("3", r(1)(6))
        Finally
            Environment.SetEnvironmentVariable("S3_ROOT", old)
        End Try
    End Sub
End Class
