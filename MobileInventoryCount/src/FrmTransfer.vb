' Packs the count files for the desktop and loads the data files the desktop left for the
' handheld. Creating files moves every ICNT*.TXT from DataDir into Exports\temp, then renames temp
' to a folder named after the current time. A timer, switched on and off through RefreshMe, keeps
' two text boxes listing the export folders and the import .txt files. Done imports each
' recognised file into its Data list, deletes every import file and returns to the main form. Init
' deletes old sent export folders and starts the refresh; CleanUp stops it.
Imports System.Text

Public Class FrmTransfer
    Private outdir As String
    Private indir As String
    Public Sub New()
        InitializeComponent()
        ' Both folders are made here so that the listing, moving and pruning code can assume they
        ' exist.
        outdir = AppDir & "\Exports"
        If Not IO.Directory.Exists(outdir) Then IO.Directory.CreateDirectory(outdir)
        indir = AppDir & "\Imports"
        If Not IO.Directory.Exists(indir) Then IO.Directory.CreateDirectory(indir)

    End Sub

    Private Sub MainPan_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainPan.Resize
        ' InPan gets the top half and ExPan the bottom half; with a height of 201, h is 100, so
        ' InPan spans 0–100 and ExPan 100–200.
        Dim h As Integer = MainPan.Height >> 1
        ExPan.Height = h
        ExPan.Top = h
        InPan.Top = 0
        InPan.Height = h

        ' Both boxes take what is left of a half below TxtOut's top offset, clamped to 0 when the
        ' panel is too short.
        h -= TxtOut.Top
        If h < 0 Then h = 0
        TxtOut.Height = h
        TxtIn.Height = h
    End Sub

    Private Sub MuCreateFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuCreateFiles.Click
        ' The status bar hides BtDone, and turning RefreshMe off stops the timer, so the lists are
        ' not rebuilt while files are moving.
        StatusVisible = True
        RefreshMe = False
        Cursor.Current = Cursors.WaitCursor
        'Copy the current data files to the temp directory
        Try
            ' Errors are ignored; if temp cannot be made, every move below fails and the count
            ' files stay in DataDir.
            IO.Directory.CreateDirectory(outdir & "\temp")
        Catch ex As Exception

        End Try

        For Each file As String In IO.Directory.GetFiles(DataDir, "ICNT*.TXT")
            ' A file that cannot be moved stays in DataDir, which keeps the menu enabled
            ' afterwards.
            Try
                IO.File.Move(file, outdir & "\temp\" & IO.Path.GetFileName(file))
            Catch ex As Exception

            End Try
        Next

        Dim dir As String
        ' The name has one-second resolution; if that folder already exists the loop spins until
        ' the clock reaches a new second.
        Do
            dir = outdir & "\" & Now.ToString("yyyyMMddHHmmss")
        Loop While IO.Directory.Exists(dir)
        Try
            IO.Directory.Move(outdir & "\temp", dir)
        Catch ex As Exception
            Try
                ' Directory.Delete without recursion removes only an empty temp folder; if files
                ' are in it they stay, and the next run renames them together with the new ones.
                IO.Directory.Delete(outdir & "\temp")
            Catch ex2 As Exception

            End Try
        End Try
        Cursor.Current = Cursors.Default
        ' The menu stays enabled only while count files remain in DataDir.
        MuCreateFiles.Enabled = (IO.Directory.GetFiles(DataDir, "ICNT*.TXT").Length > 0)
        RefreshMe = True
        StatusVisible = False
        ReFocus()
    End Sub
    Private m_refresh As Boolean = False
    ''' <summary>
    ''' Each change runs one tick at once, and that tick sets Timer.Enabled to the new value: True
    ''' starts the periodic refresh, False refreshes once more and stops it.
    ''' </summary>
    Private Property RefreshMe() As Boolean
        Get
            Return m_refresh
        End Get
        Set(ByVal Value As Boolean)
            If m_refresh <> Value Then
                m_refresh = Value
                Timer_Tick(Me, System.EventArgs.Empty)
            End If
        End Set
    End Property

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The timer is off during the refresh so that ticks cannot pile up.
        Timer.Enabled = False
        UpdateExports()
        UpdateImports()
        Timer.Enabled = m_refresh
    End Sub
    Private Sub UpdateExports()
        Dim x As New StringBuilder
        For Each dir As String In IO.Directory.GetDirectories(outdir)
            x.Append(IO.Path.GetFileName(dir))
            ' A trailing "#" marks an export folder that holds sent.txt.
            If IO.File.Exists(dir & "\sent.txt") Then x.Append("#")
            x.Append(vbNewLine)
        Next
        With TxtOut
            ' The text is replaced only when it changes, and the old selection is clamped to the
            ' new length: start 30 and length 10 on a 35-character text become start 30 and length
            ' 5.
            If x.ToString <> .Text Then
                Dim pos As Integer = IIf(.SelectionStart <= x.Length, .SelectionStart, x.Length)
                Dim len As Integer = IIf(pos + .SelectionLength <= x.Length, .SelectionLength, x.Length - pos)
                .Text = x.ToString
                .Select(pos, len)
                .ScrollToCaret()
            End If
        End With

    End Sub
    Private Sub UpdateImports()
        Dim x As New StringBuilder
        ' Lists the imports the way UpdateExports lists the exports, without any mark.
        For Each file As String In IO.Directory.GetFiles(indir, "*.txt")
            x.Append(IO.Path.GetFileName(file))
            x.Append(vbNewLine)
        Next
        With TxtIn
            If x.ToString <> .Text Then
                Dim pos As Integer = IIf(.SelectionStart <= x.Length, .SelectionStart, x.Length)
                Dim len As Integer = IIf(pos + .SelectionLength <= x.Length, .SelectionLength, x.Length - pos)
                .Text = x.ToString
                .Select(pos, len)
                .ScrollToCaret()
            End If
        End With
    End Sub

    Private Sub BtDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtDone.Click
        RefreshMe = False
        Cursor.Current = Cursors.WaitCursor
        ' Recognised files have already been moved away by ImportFile, and a missing file makes
        ' File.Delete do nothing, so only unrecognised files are actually deleted here, without
        ' being imported.
        For Each file As String In IO.Directory.GetFiles(indir, "*.txt")
            ImportFile(file)
            IO.File.Delete(file)
            UpdateExports()
            UpdateImports()
        Next
        Cursor.Current = Cursors.Default
        ReFocus()
        Close(FormsType.Main)

    End Sub
    Private Sub ImportFile(ByVal f As String)
        StatusVisible = True
        ' The file name without its extension, in upper case, picks the list, so "prod.txt" fills
        ' ItemList; any other name matches no case and is left alone.
        Select Case IO.Path.GetFileNameWithoutExtension(f).ToUpper
            Case "PROD"
                ' The file replaces the list's own file first, and Fill gets the Boolean from
                ' MoveFile along with the progress callback.
                Data.ItemList.Fill(MoveFile(f, Data.ItemList.file), AddressOf UpdateStatus)
            Case "USER"
                Data.Users.Fill(MoveFile(f, Data.Users.file), AddressOf UpdateStatus)
            Case "ALTBAR"
                Data.AltBarcode.Fill(MoveFile(f, Data.AltBarcode.file), AddressOf UpdateStatus)
            Case "TYPE"
                Data.Types.Fill(MoveFile(f, Data.Types.file), AddressOf UpdateStatus)
            Case "SETTINGS"
                Data.Settings.Fill(MoveFile(f, Data.Settings.file), AddressOf UpdateStatus)
        End Select
        StatusVisible = False
    End Sub

    ''' <summary>
    ''' Returns True only when an older destination file had to be deleted, because File.Move fails
    ''' if the destination exists; otherwise it returns the default False.
    ''' </summary>
    Private Function MoveFile(ByVal f As String, ByVal des As String) As Boolean
        If IO.File.Exists(des) Then
            IO.File.Delete(des)
            MoveFile = True
        End If
        IO.File.Move(f, des)
    End Function
    Public Overrides Sub Init()
        MyBase.Init()
        Dim keptexports As Integer
        Dim tranDirs As New List(Of String)
        For Each dir As String In IO.Directory.GetDirectories(outdir)
            ' Only sent folders whose names convert with CLng are collected, so other folders are
            ' never pruned. The numbers are stored back as strings, and the fourteen-digit names
            ' sort in time order.
            If IO.File.Exists(dir & "\sent.txt") Then Try : tranDirs.Add(CLng(IO.Path.GetFileName(dir))) : Catch ex As Exception : End Try
        Next
        tranDirs.Sort()
        Try
            ' A missing or unreadable BackupTrans setting falls back to 5.
            keptexports = CInt(GetRegKey("BackupTrans", 5))
        Catch ex As Exception
            keptexports = 5
        End Try
        ' The newest keptexports sent exports are kept. Example: 7 sent with a setting of 5 deletes
        ' the 2 oldest.
        If tranDirs.Count > keptexports Then
            ' The newest names are dropped from the list, leaving the older ones to be deleted.
            tranDirs.RemoveRange(tranDirs.Count - keptexports, keptexports)
            tranDirs.ForEach(AddressOf DeleteDir)

        End If
        tranDirs.Clear()
        tranDirs = Nothing

        MuCreateFiles.Enabled = (IO.Directory.GetFiles(DataDir, "ICNT*.TXT").Length > 0)
        RefreshMe = True
    End Sub
    Private Sub DeleteDir(ByVal s As String)
        ' The delete is recursive, so the folder's files go with it.
        IO.Directory.Delete(outdir & "\" & s, True)
    End Sub
    Protected Overrides Sub CleanUp()
        MyBase.CleanUp()
        RefreshMe = False
    End Sub

    Private Property StatusVisible() As Boolean
        Get
            Return lblStatus.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' The label and progress bar are reset when shown, and BtDone is hidden for as long as
            ' the status is visible.
            If Value Then
                lblStatus.Text = ""
                lblStatus.Visible = True
                PBStatus.Value = 0
                PBStatus.Visible = True
                BtDone.Visible = False
            Else
                lblStatus.Visible = False
                PBStatus.Visible = False
                BtDone.Visible = True
            End If
        End Set
    End Property

    Private Sub UpdateStatus(ByVal m As String, ByVal current As Integer, ByVal max As Integer)
        If lblStatus.Text <> m Then
            lblStatus.Text = m
            lblStatus.Refresh()
        End If
        ' The maximum is set before the value; a value outside the range makes the ProgressBar
        ' throw, and that error is ignored.
        If PBStatus.Maximum <> max Then PBStatus.Maximum = max
        Try
            PBStatus.Value = current
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Left, or Up at the start, moves to TxtOut; Right, or Down at the end, moves to BtDone;
    ''' otherwise the caret is kept in view.
    ''' </summary>
    Private Sub TxtIn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIn.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                e.Handled = True
                TxtOut.Focus()
            Case Keys.Up
                If TxtIn.SelectionStart = 0 Then
                    e.Handled = True
                    TxtOut.Focus()
                Else
                    TxtIn.ScrollToCaret()
                End If
            Case Keys.Right
                e.Handled = True
                BtDone.MoveTo(e)
            Case Keys.Down
                If TxtIn.SelectionStart + TxtIn.SelectionLength = TxtIn.TextLength Then
                    e.Handled = True
                    BtDone.MoveTo(e)
                Else
                    TxtIn.ScrollToCaret()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors TxtIn's keys: Right, or Down at the start, moves to TxtIn; Left, or Up at the end,
    ''' moves to BtDone.
    ''' </summary>
    Private Sub TxtOut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOut.KeyDown
        Select Case e.KeyCode
            Case Keys.Right
                e.Handled = True
                TxtIn.Focus()
            Case Keys.Down
                If TxtOut.SelectionStart = 0 Then
                    e.Handled = True
                    TxtIn.Focus()
                Else
                    TxtOut.ScrollToCaret()
                End If
            Case Keys.Left
                e.Handled = True
                BtDone.MoveTo(e)
            Case Keys.Up
                If TxtOut.SelectionStart + TxtOut.SelectionLength = TxtOut.TextLength Then
                    e.Handled = True
                    BtDone.MoveTo(e)
                Else
                    TxtOut.ScrollToCaret()
                End If
        End Select
    End Sub

    Private Sub BtDone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtDone.MyKeyDown
        Select Case e.KeyCode
            ' Together with the text boxes' handlers, this makes the arrow keys cycle through the
            ' three controls.
            Case Keys.Left, Keys.Up
                TxtIn.Focus()
            Case Keys.Right, Keys.Down
                TxtOut.Focus()
        End Select
    End Sub
    Private Sub FrmTransfer_HotKeyPressed(ByVal key As Integer) Handles Me.HotKeyPressed
        ' The hot key does nothing while no count files are waiting.
        If MuCreateFiles.Enabled Then MuCreateFiles_Click(Me, System.EventArgs.Empty)
    End Sub

End Class
