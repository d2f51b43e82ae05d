Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports Verification
Imports Xunit

''' <summary>
''' The Properties dialog (Verification's FrmProperties) as the main window opens it: what it saves (the
''' settings and the Users table) loads again after a restart, and the main window takes its column
''' choices; the users page changes the user it names; the serial scan test shows a scan read in pieces
''' whole, and fails as its own error path does when the port can't be opened.
''' </summary>
<Collection("Sales order program")>
Public Class PropertiesTests

    ''' <summary>Runs on the modal loop of a dialog: does the steps once a form that fits is open.</summary>
    Private Shared Sub WhenOpen(ByVal fits As Func(Of Form, Boolean), ByVal steps As Action(Of Form))
        ' A Windows Forms timer ticks through the message loop, so it also fires inside the modal
        ' loop of a dialog the caller opens after this call. It polls every 200 ms until a visible
        ' open form passes the test. The timer is stopped and disposed before the steps run, so it
        ' cannot tick again while the steps run their own loop or close forms.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible AndAlso fits(f) Then
                                       t.Stop()
                                       t.Dispose()
                                       steps(f)
                                       ' Stops the enumeration of Application.OpenForms because
                                       ' the steps may have closed forms and changed that
                                       ' collection.
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Works for designer controls because Visual Basic exposes WithEvents fields as properties. If
    ''' no property has that name, GetProperty returns Nothing and the call throws instead of
    ''' returning Nothing.
    ''' </summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o, Nothing)
    End Function

    ''' <summary>
    ''' Calls a non-public handler directly with a Nothing sender. Unlike PerformClick, it skips the
    ''' control's Enabled and Visible state.
    ''' </summary>
    Private Shared Sub Click(ByVal o As Object, ByVal handler As String)
        o.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The main window on a database in a fresh folder (its start makes the tables).</summary>
    Private Shared Function NewMainForm() As Form
        ' The connection is built from whatever type the DbConn field declares, using its
        ' one-string constructor. The Data Source names a file in the fresh folder, so each call
        ' starts from a new database.
        Dim folder As String = NewFolder()
        Globals.AppPath = folder
        Globals.DbConn = CType(Activator.CreateInstance(GetType(Globals).GetField("DbConn").FieldType, "Data Source=" & Path.Combine(folder, "Verification.mdb")), DbConnection)
        Globals.base = New QBAccountBase.QBBaseClass()
        ' Passing True lets Activator use a non-public constructor.
        Return CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.MainForm"), True), Form)
    End Function

    ''' <summary>A company file of an early qbXML version, which the dialog reads nothing from.</summary>
    Private Shared Function WithCompany(ByVal qbd As QBData) As QBData
        Dim r As QBData.QBFileInfoRow = qbd.QBFileInfo.NewQBFileInfoRow()
        r.XmlMajor = 2
        qbd.QBFileInfo.AddQBFileInfoRow(r)
        ' Accepting the row marks it unchanged, so the company row does not count as a pending
        ' change.
        qbd.QBFileInfo.AcceptChanges()
        Return qbd
    End Function

    ''' <summary>The dialog as MuProperties makes it, loaded (shown) on an empty data set.</summary>
    Private Shared Function OpenProperties() As Form
        ' DsQb is set before Show because Show is what raises the form's Load.
        Dim f As Form = CType(Activator.CreateInstance(GetType(Globals).Assembly.GetType("Verification.FrmProperties"), True), Form)
        f.GetType().GetProperty("DsQb").SetValue(f, WithCompany(New QBData), Nothing)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub WhatTheDialogSavesLoadsAgainAfterARestart()
        ' Building the main window once creates the tables in the fresh database. It also leaves
        ' Globals pointing there for the dialogs that follow.
        NewMainForm().Dispose()
        ' Next's upper bound is exclusive, so n runs from 1 to 249 and Color.FromArgb(n, 0, 0)
        ' stays within a byte. For example, n = 7 gives "COM7", parity 2 and site "80000007-1". A
        ' random n keeps a value saved by an earlier run from passing.
        Dim n As Integer = New Random().Next(1, 250)
        Dim serial, shipVia, login As Boolean
        Using f As Form = OpenProperties()
            Dim ds As PropertiesData = CType(Member(f, "DsPropertiesData"), PropertiesData)
            ' Each flag is the opposite of what was loaded, so reading it back after the restart
            ' separates a saved value from the starting one.
            serial = Not ds.LineItems(0).Serial
            shipVia = Not ds.Filter(0).ShipVia
            login = Not ds.UserSet(0).Login
            ds.LineItems(0).Serial = serial
            ds.UpdateTab(0).MemoText = "Scanned " & n
            ds.Scanner(0).Port = "COM" & n
            ds.Scanner(0).Parity = n Mod 5
            ds.ItemFilter(0).ItemSer = True
            ds.Color(0).OverBack = Color.FromArgb(n, 0, 0).ToArgb
            ds.Filter(0).ShipVia = shipVia
            ds.SiteFilter.AddSiteFilterRow("8000000" & n & "-1")
            ds.DataCF(0).SavePer = n
            ds.UserSet(0).Login = login
            ds.Users.AddUsersRow("Jane", 0, True, False, False, True, False, False, False, False)
            Click(f, "BtSave_Click")
            ' Saved set and no pending changes mean the save handler accepted every edit in the
            ' data set.
            Assert.True(CBool(Member(f, "Saved")))
            Assert.False(ds.HasChanges)
        End Using

        ' Reload drops the in-memory settings and reads the saved ones. The dialog below is a new
        ' instance that loads from them and from the database.
        Settings().Reload() ' a restart reads the saved user settings
        Using f As Form = OpenProperties()
            Dim ds As PropertiesData = CType(Member(f, "DsPropertiesData"), PropertiesData)
            Assert.Equal(serial, ds.LineItems(0).Serial)
            Assert.Equal("Scanned " & n, ds.UpdateTab(0).MemoText)
            Assert.Equal("COM" & n, ds.Scanner(0).Port)
            Assert.Equal(n Mod 5, ds.Scanner(0).Parity)
            ' the saved item types, not the unchecked boxes the dialog starts with
            Assert.True(ds.ItemFilter(0).ItemSer)
            Assert.Equal(Color.FromArgb(n, 0, 0).ToArgb, ds.Color(0).OverBack)
            Assert.Equal(shipVia, ds.Filter(0).ShipVia)
            Assert.False(ds.SiteFilter.IsShown("8000000" & n & "-1"))
            Assert.Equal(n, ds.DataCF(0).SavePer)
            Assert.Equal(login, ds.UserSet(0).Login)
            ' Single also proves the fresh Users table held no other row.
            Dim jane As PropertiesData.UsersRow = Assert.Single(ds.Users)
            Assert.Equal("Jane", jane.Name)
            Assert.True(jane.ListSet)
            Assert.True(jane.UpdateSet)
            Assert.False(jane.DetailSet)
        End Using
    End Sub

    <Fact>
    Public Sub LineColoursAtTheirDefaultAndChangedAreKeptAfterSavesAndRestarts()
        Dim cfg As Configuration.ApplicationSettingsBase = Settings()
        cfg("CFore") = Color.Navy
        cfg.PropertyValues("CBack").SerializedValue = Nothing ' never saved: the default
        ' Two rounds catch a value that survives one save but is lost when the reloaded value is
        ' saved again.
        For i As Integer = 1 To 2 ' closing saves, the next start reads them
            cfg.Save()
            cfg.Reload()
        Next
        Assert.Equal(Color.PaleGreen, cfg("CBack"))
        Assert.Equal(Color.Navy, cfg("CFore"))
    End Sub

    <Fact>
    Public Sub AColumnHiddenAndMovedInTheDialogIsHiddenAndMovedOnTheGrid()
        Settings()("ListCols") = Nothing ' the columns as the designer lays them out
        Using main As Form = NewMainForm()
            WithCompany(CType(Member(main, "DsQbData"), QBData))
            Dim grid As DataGridView = CType(Member(main, "GridList"), DataGridView)
            Dim shown As New List(Of DataGridViewColumn)
            ' Only visible columns, in display order, match the list the dialog shows. Index 0 and
            ' 2 below are then the first and third of these.
            For Each c As DataGridViewColumn In grid.Columns
                If c.Visible Then shown.Add(c)
            Next
            shown.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            Dim first As DataGridViewColumn = shown(0), second As DataGridViewColumn = shown(1), third As DataGridViewColumn = shown(2)
            Dim secondAt As Integer = second.DisplayIndex

            ' The Properties handler shows the dialog modally, so the steps must be queued before
            ' the click and run inside that loop.
            WhenOpen(Function(f) f.Name = "FrmProperties", Sub(f)
                                          Dim lb As ListBox = CType(Member(f, "LBListShown"), ListBox)
                                          lb.SelectedIndex = 0 ' the first column, one place down
                                          CType(Member(f, "BtListDown"), Button).PerformClick()
                                          lb.SelectedIndex = 2 ' the third column, hidden
                                          CType(Member(f, "BtListRemove"), Button).PerformClick()
                                          ' PerformClick only acts when the button can be
                                          ' selected, which holds here because the dialog is
                                          ' shown.
                                          CType(Member(f, "BtSave"), Button).PerformClick()
                                          f.Close()
                                      End Sub)
            Click(main, "MuProperties_Click")

            Assert.False(third.Visible)
            Assert.True(first.Visible)
            ' Worked case: with display indexes 0, 1 and 2, moving the first column down gives it
            ' index 1 and the second column 0. Hiding the third column leaves both unchanged.
            Assert.Equal(secondAt, first.DisplayIndex)
            Assert.True(second.DisplayIndex < first.DisplayIndex)
        End Using
    End Sub

    <Theory>
    <InlineData("Bob", False)>
    <InlineData("Admin", True)>
    Public Sub AUserOpensThePagesOfHisPermissionsAndAdminOpensAll(ByVal user As String, ByVal all As Boolean)
        Using main As Form = NewMainForm()
            WithCompany(CType(Member(main, "DsQbData"), QBData))
            ' as the log-on takes them from the Users row: list and scanner only
            main.GetType().GetField("m_Permitions", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, New Boolean() {True, False, False, False, True, False, False, False})
            main.GetType().GetProperty("User", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, user, Nothing)
            Dim pages As New List(Of Boolean)
            WhenOpen(Function(f) f.Name = "FrmProperties", Sub(f)
                                                               For Each p As TabPage In CType(Member(f, "Tabs"), TabControl).TabPages
                                                                   pages.Add(p.Enabled)
                                                               Next
                                                               f.Close()
                                                           End Sub)
            Click(main, "MuProperties_Click")

            ' The tab control must hold exactly eight pages, one for each permission flag.
            Assert.Equal(8, pages.Count)
            For i As Integer = 0 To 7
                Assert.Equal(all OrElse i = 0 OrElse i = 4, pages(i))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheUsersPageChangesTheUserNamedAfterARemovalAndKeepsTheDisplayCountInAByte()
        NewMainForm().Dispose()
        Using f As Form = OpenProperties()
            Dim ds As PropertiesData = CType(Member(f, "DsPropertiesData"), PropertiesData)
            ' The three users all have password 7. Accepting the rows makes them unchanged, as
            ' rows read from the database would be.
            For Each u As String In New String() {"Amy", "Bob", "Cy"}
                ds.Users.AddUsersRow(u, 7, True, False, False, False, False, False, False, False)
            Next
            ds.Users.AcceptChanges() ' as loaded from the database
            Dim name As TextBox = CType(Member(f, "TxtUserName"), TextBox)
            name.Text = "Amy"
            ' Removing Amy shifts the rows after her. Clearing and removing must still find Cy by
            ' the typed name: Bob keeps password 7 and stays, and only Cy loses hers and then
            ' goes.
            Click(f, "BtUserRemove_Click")
            name.Text = "Cy"
            Click(f, "BtUserClearPassword_Click")
            Assert.Equal(0, ds.Users.FindByName("Cy").Password)
            Assert.Equal(7, ds.Users.FindByName("Bob").Password)
            Click(f, "BtUserRemove_Click")
            Assert.NotNull(ds.Users.FindByName("Bob"))
            Assert.Null(ds.Users.FindByName("Cy"))

            Dim display As TextBox = CType(Member(f, "TxtUserDisplay"), TextBox)
            display.Text = "12"
            ' 300 is above a byte's 255, so the box rejects it and keeps "12".
            display.Text = "300"
            Assert.Equal("12", display.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ASerialScanSplitOverSeveralReadsIsShownWhole()
        NewMainForm().Dispose()
        Using f As Form = OpenProperties()
            ' Choosing serial with CRLF makes a line break end a scan. ComIn gets "ITE" and then
            ' "M1" plus the break, and the history shows "ITEM1" once. Trim strips the break.
            CType(Member(f, "RbScannerSerial"), RadioButton).Checked = True
            CType(Member(f, "ChCRLF"), CheckBox).Checked = True
            Dim read As MethodInfo = f.GetType().GetMethod("ComIn", BindingFlags.Instance Or BindingFlags.NonPublic)
            read.Invoke(f, New Object() {"ITE"})
            read.Invoke(f, New Object() {"M1" & vbNewLine})
            Assert.Equal("ITEM1", CType(Member(f, "TxtScanTextHistory"), TextBox).Text.Trim)
        End Using
    End Sub

    <Fact>
    Public Sub ASerialScanTestOnAPortThatCantBeOpenedSaysSoAndStops()
        NewMainForm().Dispose()
        Using f As Form = OpenProperties()
            Dim ds As PropertiesData = CType(Member(f, "DsPropertiesData"), PropertiesData)
            ' The scanner page is selected first because a button on a hidden tab page cannot be
            ' selected, and PerformClick would then do nothing.
            CType(Member(f, "Tabs"), TabControl).SelectedTab = CType(Member(f, "TabPageScanner"), TabPage)
            CType(Member(f, "RbScannerSerial"), RadioButton).Checked = True
            ds.Scanner(0).Port = "" ' no port chosen (this machine has none)
            Dim message As String = Nothing
            ' Any other visible form is taken as the error box. Its controls' texts are joined
            ' into one message. Aggregate needs at least one control.
            WhenOpen(Function(box) box IsNot f, Sub(box)
                                                   message = box.Controls.OfType(Of Control).Select(Function(c) c.Text).Aggregate(Function(a, b) a & b)
                                                   box.Close()
                                               End Sub)
            Dim test As Button = CType(Member(f, "BtScanTest"), Button)
            test.PerformClick()
            Assert.NotNull(message)
            ' The caption back at "Test" and ScanTest False show that the failed open ended the
            ' test run.
            Assert.Equal("Test", test.Text)
            Assert.False(CBool(Member(f, "ScanTest")))
        End Using
    End Sub

End Class
