''' <summary>
''' Compares the CheckedOut rows in DeviceData with the transaction files under AppPath\Remote, its
''' terminal subfolders and its TEMP subfolder, and lists each mismatch so it can be repaired. The
''' constructor stores both data sets, the file pattern and the remote-fetch flag, and then calls
''' LoadList. Each list row holds five columns in this order: TxnID, the RemoteErrorType value, the
''' file path, RefN and a description. FileTxnID and FileRefN read the IDs back from file names
''' using the '*' position in the pattern. Repair uses the type and path columns of the selected
''' rows to reassign DeviceID, delete or move a file, or check the transaction in through
''' CheckInTxn, and the list is then rebuilt.
''' </summary>
Public Class FrmRemoteErrors
    Dim m_ds As DeviceData
    Dim qbd As QBData
    Dim m_pat As String
    Dim m_pstart As Integer
    Dim m_plen As Integer
    ''' <summary>
    ''' When True, LoadList treats checked-out rows with DeviceID 'Remote' as expected. When False,
    ''' those rows are reported and each terminal row must have its file inside its own terminal
    ''' folder.
    ''' </summary>
    Dim m_remfetch As Boolean

    ''' <summary>
    ''' Each value names one kind of mismatch and selects what Repair does. The value is stored as
    ''' the second list column and read back with CInt, so the order of the members must stay as it
    ''' is.
    ''' </summary>
    Public Enum RemoteErrorType
        CheckedOutFetchMode
        CheckedOutFetchModeFileNotFound
        FileNotFound
        NotCheckedOut
        FailedToProccess
        NotCheckedOutToTerm
        TermNotRecorded
        FileNotAtTerm
    End Enum

    Public Sub New(ByVal dbds As DeviceData, ByVal dsqbdata As QBData, ByVal filepattern As String, ByVal remfetch As Boolean)
        MyBase.New()

        m_ds = dbds
        qbd = dsqbdata

        m_pat = filepattern
        ' m_pstart is the index of the '*' character, and m_plen is the pattern length minus one.
        ' For a pattern of length 6 with its '*' at index 2, they are 2 and 5.
        m_pstart = filepattern.IndexOf("*"c)
        m_plen = filepattern.Length - 1

        m_remfetch = remfetch

        InitializeComponent()

        LVCHREFN.Text = base.TxnShort & " #"

        LoadList()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list. The first pass finds files with no CheckedOut row. The second pass,
    ''' which differs by m_remfetch, finds CheckedOut rows whose file is missing or in the wrong
    ''' folder. BeginUpdate and EndUpdate hold back redrawing while the items are added.
    ''' </summary>
    Private Sub LoadList()
        LV.BeginUpdate()
        LV.Items.Clear()

        Dim dir As String
        Dim tmp As String
        Dim files() As String


        For Each tmp In IO.Directory.GetFiles(Globals.AppPath & "\Remote", m_pat)
            ' If a file name can't be parsed, FileTxnID returns an empty string, and that empty ID
            ' is what gets looked up here.
            If m_ds.CheckedOut.FindByTxnID(FileTxnID(tmp)) Is Nothing Then
                LV.Items.Add(New ListViewItem(New String() {FileTxnID(tmp), RemoteErrorType.NotCheckedOut, tmp, FileRefN(tmp), "File ""Remote\" & IO.Path.GetFileName(tmp) & """ is Not Checked Out"}))
            End If
        Next
        For Each dir In IO.Directory.GetDirectories(Globals.AppPath & "\Remote")
            ' The folder name is uppercased, so TEMP matches in any letter case. TEMP is the only
            ' folder where a file that is checked out is still reported.
            If IO.Path.GetFileName(dir).ToUpper <> "TEMP" Then
                For Each tmp In IO.Directory.GetFiles(dir, m_pat)
                    If m_ds.CheckedOut.FindByTxnID(FileTxnID(tmp)) Is Nothing Then
                        LV.Items.Add(New ListViewItem(New String() {FileTxnID(tmp), RemoteErrorType.NotCheckedOut, tmp, FileRefN(tmp), "File ""Remote\" & IO.Path.GetFileName(dir) & "\" & IO.Path.GetFileName(tmp) & """ is Not Checked Out"}))
                    End If
                Next
            Else
                For Each tmp In IO.Directory.GetFiles(dir, m_pat)
                    If m_ds.CheckedOut.FindByTxnID(FileTxnID(tmp)) Is Nothing Then
                        LV.Items.Add(New ListViewItem(New String() {FileTxnID(tmp), RemoteErrorType.NotCheckedOut, tmp, FileRefN(tmp), "File ""Remote\" & IO.Path.GetFileName(tmp) & """ is Not Checked Out"}))
                    Else
                        ' The transaction is checked out but its file stayed in TEMP. Repair
                        ' deletes the file, as it does for NotCheckedOut.
                        LV.Items.Add(New ListViewItem(New String() {FileTxnID(tmp), RemoteErrorType.FailedToProccess, tmp, FileRefN(tmp), "File ""Remote\" & IO.Path.GetFileName(tmp) & """ Failed to Process"}))
                    End If
                Next
            End If
        Next

        Dim Citr As DeviceData.CheckedOutRow
        Dim txnf As DeviceData.CheckedOutRow
        Dim cit As DeviceData.CheckedOutRow
        Dim tp As String


        If m_remfetch Then
            For Each cit In m_ds.CheckedOut.Select("DeviceID <> 'Remote'")
                tmp = AppPath & "\Remote\" & cit.DeviceID
                If IO.Directory.Exists(tmp) Then
                    ' The '*' becomes TxnID followed by '*'. For a pattern "Tx*.qbx" and TxnID
                    ' "123", the search pattern is "Tx123*.qbx", which matches "Tx123_R5.qbx".
                    ' Only the first file found is listed.
                    files = IO.Directory.GetFiles(tmp, m_pat.Replace("*", cit.TxnID & "*"))
                    If files.Length > 0 Then
                        LV.Items.Add(New ListViewItem(New String() {cit.TxnID, RemoteErrorType.CheckedOutFetchMode, files(0), cit.RefN, _
                                "Sent to Terminal In Remote Fetching Mode"}))
                    Else
                        files = IO.Directory.GetFiles(Globals.AppPath & "\Remote", m_pat.Replace("*", cit.TxnID & "*"))
                        If files.Length > 0 Then
                            LV.Items.Add(New ListViewItem(New String() {cit.TxnID, RemoteErrorType.CheckedOutFetchMode, files(0), cit.RefN, _
                                    "Sent to Terminal In Remote Fetching Mode"}))
                        Else
                            ' Both fetch-mode types are repaired the same way: DeviceID is set
                            ' back to "Remote", whether or not a file exists.
                            LV.Items.Add(New ListViewItem(New String() {cit.TxnID, RemoteErrorType.CheckedOutFetchModeFileNotFound, "", cit.RefN, _
                                    "Checked Out Transaction File Not Found"}))
                        End If
                    End If
                Else
                    ' There is no folder for this row's DeviceID at all.
                    LV.Items.Add(New ListViewItem(New String() {cit.TxnID, RemoteErrorType.FileNotFound, "", cit.RefN, _
                        "Transaction File Not Found"}))
                End If
            Next

            ' FindFile searches the Remote root and every subfolder, TEMP included.
            For Each txnf In m_ds.CheckedOut.Select("DeviceID = 'Remote'")
                If Not FindFile(txnf.TxnID) Then
                    LV.Items.Add(New ListViewItem(New String() {txnf.TxnID, RemoteErrorType.FileNotFound, "", txnf.RefN, _
                        "Checked Out Transaction File Not Found"}))
                End If
            Next


        Else
            ' Outside fetch mode, a row whose DeviceID is 'Remote' is expected to be at a
            ' terminal. A file left in the Remote root marks it NotCheckedOutToTerm, and Repair
            ' then deletes the file and checks the transaction in.
            For Each Citr In m_ds.CheckedOut.Select("DeviceID = 'Remote'")
                tp = m_pat.Replace("*", Citr.TxnID & "*")
                files = IO.Directory.GetFiles(Globals.AppPath & "\Remote", tp)

                If files.Length > 0 Then
                    LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.NotCheckedOutToTerm, files(0), Citr.RefN, _
                        "Transaction Not Checked Out to A Terminal"}))
                Else

                    For Each tmp In IO.Directory.GetDirectories(Globals.AppPath & "\Remote")
                        files = IO.Directory.GetFiles(tmp, tp)
                        If files.Length > 0 Then
                            ' In TEMP this entry uses NotCheckedOutToTerm, so Repair deletes the
                            ' file and checks the transaction in. In a terminal folder it uses
                            ' TermNotRecorded, so Repair records that terminal. GoTo then skips
                            ' the FileNotFound entry for this row.
                            If IO.Path.GetFileName(tmp).ToUpper = "TEMP" Then
                                LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.NotCheckedOutToTerm, files(0), Citr.RefN, _
                                    "Checked Out to A Terminal Not Recorded"}))
                            Else
                                LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.TermNotRecorded, files(0), Citr.RefN, _
                                    "Checked Out to A Terminal Not Recorded"}))
                            End If
                            GoTo sk
                        End If
                    Next

                    '>>Lost Transaction?????????
                    LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.FileNotFound, "", Citr.RefN, _
                        "Transaction File Not Found"}))
                End If
sk:         Next

            ' A terminal row is only reported if its file is missing from its own folder. A file
            ' found there adds no entry.
            For Each Citr In m_ds.CheckedOut.Select("DeviceID <> 'Remote'")
                tmp = AppPath & "\Remote\" & Citr.DeviceID
                If IO.Directory.Exists(tmp) Then
                    files = IO.Directory.GetFiles(tmp, m_pat.Replace("*", Citr.TxnID & "*"))
                    If files.Length = 0 Then
                        files = IO.Directory.GetFiles(Globals.AppPath & "\Remote", m_pat.Replace("*", Citr.TxnID & "*"))
                        If files.Length > 0 Then
                            ' The path column holds the source and destination paths separated by
                            ' a tab. Repair splits them to move the file from the Remote root into
                            ' the terminal folder.
                            LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.FileNotAtTerm, files(0) & ControlChars.Tab & tmp & "\" & IO.Path.GetFileName(files(0)), Citr.RefN, _
                                "File Not Sent to Terminal"}))
                        Else
                            LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.FileNotFound, "", Citr.RefN, _
                                "Transaction File Not Found"}))
                        End If
                    End If
                Else
                    LV.Items.Add(New ListViewItem(New String() {Citr.TxnID, RemoteErrorType.FileNotFound, "", Citr.RefN, _
                        "Transaction File Not Found"}))
                End If

            Next

        End If
        LV.EndUpdate()


    End Sub

    ''' <summary>
    ''' Returns True as soon as one file matching the TxnID-based pattern exists in the Remote root
    ''' or in any of its immediate subfolders.
    ''' </summary>
    Private Function FindFile(ByVal txnid As String) As Boolean
        Dim dir As String

        Dim tp As String = m_pat.Replace("*", txnid & "*")

        If IO.Directory.GetFiles(Globals.AppPath & "\Remote", tp).Length > 0 Then Return True

        For Each dir In IO.Directory.GetDirectories(Globals.AppPath & "\Remote")
            If IO.Directory.GetFiles(dir, tp).Length > 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Takes the part of the name matched by '*' and returns the text before the first underscore.
    ''' For pattern "Tx*.qbx" (m_pstart 2, m_plen 6) and the file "Tx123_R5.qbx" (length 12),
    ''' Substring(2, 6) gives "123_R5", and the result is "123". If the name is too short, the
    ''' result is an empty string.
    ''' </summary>
    Private Function FileTxnID(ByVal file As String) As String
        Try
            file = IO.Path.GetFileName(file)
            file = file.Substring(m_pstart, file.Length - m_plen)
            FileTxnID = file.Split("_"c)(0)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Same slice as FileTxnID, but returns the text after the first underscore, which is "R5" in
    ''' that example. A name with no underscore throws on index 1 and gives an empty string.
    ''' </summary>
    Private Function FileRefN(ByVal file As String) As String
        Try
            file = IO.Path.GetFileName(file)
            file = file.Substring(m_pstart, file.Length - m_plen)
            FileRefN = file.Split("_"c)(1)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Repairs every selected item first and reloads the list once at the end, so the items being
    ''' iterated stay in place during the loop.
    ''' </summary>
    Private Sub BtRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRepair.Click
        For Each li As ListViewItem In LV.SelectedItems
            Repair(li)
        Next
        LoadList()

    End Sub

    ''' <summary>
    ''' Any exception in a case ends the repair of that item without a message. The other selected
    ''' items are still processed, and the reload shows whatever is left.
    ''' </summary>
    Private Sub Repair(ByVal lvi As ListViewItem)
        Dim tmp() As String
        Try
            Select Case CInt(lvi.SubItems(1).Text)
                Case RemoteErrorType.CheckedOutFetchMode, RemoteErrorType.CheckedOutFetchModeFileNotFound
                    m_ds.CheckedOut.FindByTxnID(lvi.SubItems(0).Text).DeviceID = "Remote"
                Case RemoteErrorType.NotCheckedOut, RemoteErrorType.FailedToProccess
                    IO.File.Delete(lvi.SubItems(2).Text)
                Case RemoteErrorType.NotCheckedOutToTerm
                    ' The file is deleted before CheckInTxn runs, so the file is removed even if
                    ' the check-in step throws.
                    IO.File.Delete(lvi.SubItems(2).Text)
                    CheckInTxn(lvi.SubItems(0).Text)
                Case RemoteErrorType.FileNotFound
                    CheckInTxn(lvi.SubItems(0).Text)
                Case RemoteErrorType.TermNotRecorded
                    ' DeviceID becomes the uppercased name of the folder that holds the file, so
                    ' "...\Remote\t01\x.qbx" gives "T01".
                    m_ds.CheckedOut.FindByTxnID(lvi.SubItems(0).Text).DeviceID = IO.Path.GetFileName(IO.Path.GetDirectoryName(lvi.SubItems(2).Text)).ToUpper
                Case RemoteErrorType.FileNotAtTerm
                    tmp = lvi.SubItems(2).Text.Split(ControlChars.Tab)
                    'TMP(0) remote\file
                    'TMP(1) termid\file
                    IO.File.Move(tmp(0), tmp(1))


            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks the matching QBData transaction as CheckedIn and saves that status through
    ''' base.SetTxnStatus and AcceptChanges. It then deletes the CheckedOut row and all of its
    ''' CheckedOutLines rows from m_ds.
    ''' </summary>
    Private Sub CheckInTxn(ByVal txnid As String)
        Dim Citr As DeviceData.CheckedOutRow = Nothing
        Dim Txn As QBData.TransactionRow = Nothing

        Citr = m_ds.CheckedOut.FindByTxnID(txnid)
        Try
            ' Indexing (0) throws when no transaction matches. The catch leaves Txn as Nothing, so
            ' only the DeviceData rows are removed.
            Txn = CType(qbd.Transaction.Select("TxnID = '" & txnid & "'")(0), QBData.TransactionRow)
        Catch ex As Exception
        End Try

        If Not Txn Is Nothing Then
            Txn.Status = QBData.TxnStatus.CheckedIn
            base.SetTxnStatus(Txn, qbd)
            qbd.AcceptChanges()
        End If
        Citr.Delete()

        For Each df As DataRow In m_ds.CheckedOutLines.Select("TxnID = '" & txnid & "'")
            df.Delete()
        Next
    End Sub


    ''' <summary>
    ''' Only acts once all five columns exist. It hides TxnID, type and path by setting their widths
    ''' to zero, and lets the description fill the rest of the width. For example, a width of 400
    ''' with a 17-pixel scrollbar and an 80-pixel RefN column gives 400 - 17 - 5 - 80 = 298.
    ''' </summary>
    Private Sub LV_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.Resize
        If LV.Columns.Count = 5 Then
            Dim i As Integer = min0(LV.Width - SystemInformation.VerticalScrollBarWidth - 5 - LVCHREFN.Width)
            If i <> LVCHErrorDesc.Width Then LVCHErrorDesc.Width = i
            If LVCHTxnID.Width <> 0 Then LVCHTxnID.Width = 0
            If LVCHErrorNum.Width <> 0 Then LVCHErrorNum.Width = 0
            If LVCHPath.Width <> 0 Then LVCHPath.Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Clamps negative widths to zero so a very narrow list never sets a negative column width.
    ''' </summary>
    Private Function min0(ByVal i As Integer) As Integer
        If i > 0 Then Return i
        Return 0
    End Function

    ''' <summary>
    ''' Reapplies the layout on every mouse move over the list, so a column width changed by
    ''' dragging a header is set back.
    ''' </summary>
    Private Sub LV_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LV.MouseMove
        LV_Resize(sender, e)
    End Sub
End Class
