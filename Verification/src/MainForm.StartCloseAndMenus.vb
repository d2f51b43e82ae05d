Imports System.Data.OleDb
Imports System.IO

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Start and close"

    ''' <summary>The company file's information (QBFileInfo), kept beside the program between runs.</summary>
    Private ReadOnly Property QBFileInfoFile() As String
        Get
            ' The file sits in the program's folder (AppPath), so each install keeps one company
            ' record, which MainForm_Load reads and MuNewCompany_Click writes.
            Return Path.Combine(AppPath, "QBFileInfo.xml")
        End Get
    End Property

    ''' <summary>
    ''' Restores the company file chosen before, the sites and bin, and the user; starts listening
    ''' to the frame program this one may run in.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A missing or unreadable file does not stop start-up. The error is logged and QBFileInfo
        ' stays empty, which MainForm_Shown then treats as no company chosen yet.
        Try
            If IO.File.Exists(QBFileInfoFile) Then
                DsQbData.QBFileInfo.ReadXml(QBFileInfoFile)
                ' AcceptChanges marks the loaded rows as unchanged, so reading them does not leave
                ' them as pending additions.
                DsQbData.QBFileInfo.AcceptChanges()
            End If
        Catch ex As Exception
            LogError(ex, "MainForm_Load")
        End Try
        ' The handler is called directly because ReadXml has already filled the table. It reads
        ' DVQBFileInfo itself and ignores its arguments, so passing Nothing is fine.
        DVQBFileInfo_ListChanged(DVQBFileInfo, Nothing)
        ' Sites are loaded before LogOn, so the site list is already filled when the log-in box
        ' appears.
        LoadSites()
        [base].ListenToFrame()
        ' LogOn comes last. It may keep asking for a name until it gets a known user or an empty
        ' answer.
        LogOn()
    End Sub

    ''' <summary>Without a company file, the first thing to do is to choose one.</summary>
    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown runs after Load, so the company chooser opens over the visible window. If it is
        ' cancelled, the count stays 0 and the fetch buttons stay disabled.
        If DsQbData.QBFileInfo.Count = 0 Then MuNewCompany_Click(MuNewCompany, EventArgs.Empty)
        GridList.Focus()
    End Sub

    ''' <summary>Keeps the list and error filters for the next start, and lets the scanner's port go.</summary>
    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Each check box is copied into its setting, and all of them are written by the single
        ' Save below. A setting left out of this list would not keep its value between runs.
        My.Settings.ShowCheckOut = ChCheckedOut.Checked
        My.Settings.ShowClosed = ChShowClosed.Checked
        My.Settings.ShowFilled = ChShowFilled.Checked
        My.Settings.ShowOpen = ChShowOpen.Checked
        My.Settings.ShowShipDate = ChShowShipDate.Checked
        My.Settings.ShowOver = ChShowOver.Checked
        My.Settings.ShowShort = ChShowShort.Checked
        My.Settings.HideClearedErrors = ChDetailShowOnlyCleared.Checked
        My.Settings.HideSLClearErrors = ChLIShowOnlyCleared.Checked
        My.Settings.RepShowCurrent = ChReportShowCurrent.Checked
        My.Settings.Save()
        ' Closing releases the scanner port. m_searchp is disposed and set to Nothing so that
        ' nothing uses it afterwards.
        ScannerOn(ComScannerDetail) = False
        If m_searchp IsNot Nothing Then
            m_searchp.Dispose()
            m_searchp = Nothing
        End If
    End Sub

#End Region

#Region "Company file"

    ''' <summary>The caption names the company file, and transactions can be fetched once there is one.</summary>
    Private Sub DVQBFileInfo_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DVQBFileInfo.ListChanged
        ' A company needs both a row and a non-null QBFilePath. Because AndAlso short-circuits, a
        ' row whose path is DBNull never reaches the QBFilePath getter.
        Dim has As Boolean = DVQBFileInfo.Count > 0 AndAlso Not CType(DVQBFileInfo(0).Row, QBData.QBFileInfoRow).IsQBFilePathNull
        If has Then
            File = [base].CompanyFileName(CType(DVQBFileInfo(0).Row, QBData.QBFileInfoRow).QBFilePath)
        Else
            File = ""
        End If
        BtGetTxns.Enabled = has
        ' The menu item also needs the list tab to be selected, while the button depends only on
        ' there being a company.
        MuGetTxns.Enabled = has AndAlso Tabs.SelectedTab Is TabPageList
    End Sub

    Private Sub MuNewCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuNewCompany.Click
        ' Guid.Empty means nothing was chosen, and then no setting or file is changed.
        Dim id As Guid = [base].NewCompany(DsQbData)
        If id = Guid.Empty Then Exit Sub
        My.Settings.LastCompanyID = id
        My.Settings.Save()
        ' WriteSchema stores the table's schema with its rows, so ReadXml at the next start gets
        ' the same columns back.
        DsQbData.QBFileInfo.WriteXml(QBFileInfoFile, XmlWriteMode.WriteSchema)
        DVQBFileInfo_ListChanged(DVQBFileInfo, Nothing)
    End Sub

#End Region

#Region "Labels shown only with text"

    Private Sub LblClass_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblClass.TextChanged
        ' A caption label shows only while its value label has text. The two date labels below
        ' follow the same rule.
        LblClassLab.Visible = LblClass.Text <> ""
    End Sub

    Private Sub LblFromDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblFromDate.TextChanged
        LblFromDateLab.Visible = LblFromDate.Text <> ""
    End Sub

    Private Sub LblToDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblToDate.TextChanged
        LblToDateLab.Visible = LblToDate.Text <> ""
    End Sub

#End Region

#Region "Users"

    Private Sub MuLogOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuLogOff.Click
        ' Logging off is just logging on again, because LogOn first clears User and the
        ' permissions.
        LogOn()
    End Sub

    ''' <summary>
    ''' With users and log-in on, asks who is working until a user of the Users table answers, and
    ''' takes that user's permissions (the Properties pages: list, detail, line items, updates,
    ''' scanner, filters, data, users); otherwise there is no user and everything is permitted.
    ''' Cancelling leaves no user and no permissions.
    ''' </summary>
    Private Sub LogOn()
        User = ""
        ' There are eight flags, 0 to 7, in the order of the Properties pages. MuProperties_Click
        ' copies them onto the dialog's tabs.
        ReDim m_Permitions(7)
        If Not ([base].HasUsers AndAlso My.Settings.LoginOn) Then
            For i As Integer = 0 To 7
                m_Permitions(i) = True
            Next
            Exit Sub
        End If
        Do
            Dim name As String = InputBox("User Name:", [base].ProgramName & " Log On").Trim
            ' An empty or cancelled answer leaves User empty and every permission False, since the
            ' ReDim above reset them.
            If name = "" Then Exit Sub
            Dim found As Boolean = False
            ' The name is passed as a positional OleDb parameter for the ? placeholder, not pasted
            ' into the SQL text.
            Using cmd As OleDbCommand = DBCommand("SELECT Name, ListSet, DetailSet, LISet, UpdateSet, ScannerSet, FilterSet, DataSet, UserSet FROM Users WHERE Name = ?")
                Dim p As New OleDbParameter
                p.Value = name
                cmd.Parameters.Add(p)
                ' The connection is open only for this query, and Finally closes it even if the
                ' reader throws.
                DbConn.Open()
                Try
                    Using r As IDataReader = cmd.ExecuteReader()
                        If r.Read() Then
                            found = True
                            ' The name is taken back from the row, so User is spelled as the table
                            ' stores it.
                            name = r.GetString(0)
                            For i As Integer = 0 To 7
                                ' Reader columns 1 to 8 become permissions 0 to 7, and a null
                                ' column counts as False. For example, ScannerSet is column 5, so
                                ' it sets m_Permitions(4).
                                m_Permitions(i) = Not r.IsDBNull(i + 1) AndAlso CBool(r(i + 1))
                            Next
                        End If
                    End Using
                Finally
                    DbConn.Close()
                End Try
            End Using
            If found Then
                User = name
                Exit Sub
            End If
            ' An unknown name is reported and the loop asks again. Only a match or an empty answer
            ' ends it.
            MsgBox("Unknown User: " & name, MsgBoxStyle.Exclamation, [base].ProgramName)
        Loop
    End Sub

#End Region

#Region "Menus"

    Private Sub MuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuExit.Click
        Me.Close()
    End Sub

    Private Sub MuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuAbout.Click
        Using f As New FrmAbout
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub MuViewItemList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuViewItemList.Click
        Using f As New FrmItemList
            f.ItemList = DsQbData.ItemList
            ' An empty filter selects every custom-field row, sorted by Index, and the result is
            ' cast to the typed row array.
            f.CFNames = DirectCast(DsQbData.CustomFields.Select("", "Index"), QBData.CustomFieldsRow())
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Const SupportEmail As String = "support@vendorsite.example"
    Private Const SupportSite As String = "http://www.vendorsite.example/"

    Private Sub MuContactInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuContactInfo.Click
        If MsgBox("E-mail: " & SupportEmail & vbCrLf & "Web: " & SupportSite & vbCrLf & vbCrLf & "Send an e-mail now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Contact Info") = MsgBoxResult.Yes Then
            SendSupportEmail()
        End If
    End Sub

    Private Sub MuSendEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuSendEmail.Click
        SendSupportEmail()
    End Sub

    ''' <summary>A support question to the maker, naming the program and its version.</summary>
    Private Sub SendSupportEmail()
        Dim eMail As New IxrorelRegisterLib2005.Email
        eMail.To = SupportEmail
        eMail.Subject = [base].ProgramName & " Support Question"
        eMail.Body = [base].ProgramName & " Version: " & Globals.Version & vbNewLine & _
            "*******************************************************" & vbNewLine & vbNewLine & "Type Message Here"
        Try
            ' A failed send is shown in a message box and is not logged.
            eMail.Send()
        Catch ex As Exception
            MsgBox("Could Not Send Message", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>What the register library says of this copy: registered, or the demo days left.</summary>
    Private Sub MuRegInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuRegInfo.Click
        Dim reg As New IxrorelRegisterLib2005.ComRegister(My.Application.Info.ProductName, 15, CByte(My.Application.Info.Version.Major), False)
        Dim msg As String
        If reg.IsRegistered Then
            msg = "Registered" & vbCrLf & "Copy: " & CopyNumber
        Else
            Dim days As Integer = reg.GetDemoDayLeft
            ' Zero still counts as a day left, so only a negative count is reported as the end of
            ' the demo.
            If days >= 0 Then
                msg = "Unregistered Demo: " & days & " Days Left"
            Else
                msg = "Unregistered: the demo period has ended"
            End If
        End If
        MsgBox([base].ProgramName & " Version " & Globals.Version & vbCrLf & msg, MsgBoxStyle.Information, "Registration Info")
    End Sub

#End Region

End Class
