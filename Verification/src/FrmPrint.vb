''' <summary>
''' Shows a print dialog for one report that either sends it to a printer or exports it to a file.
''' The constructor fills the file path from base.GetPrintFile and restores the last print-or-file
''' choice. Each edit to the path re-detects the export format from its extension and folder, and
''' UpdateOk enables OK only in file mode when a format is known. BtOk_Click saves the choice and
''' then exports or prints. If the user declines an overwrite, the noclose flag cancels the next
''' close once so the dialog stays open.
''' </summary>
Friend Class FrmPrint

    Private m_report As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private filetype As CrystalDecisions.Shared.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.NoFormat

    Public Sub New(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        MyBase.New()
        m_report = report
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The filter order must match the FilterIndex values in TxtPrintFile_TextChanged: rtf is
        ' 1, doc is 2 and xls is 3.
        SaveFileBox.Filter = "Rich Text Format (*.rtf)|*.rtf|Ms Word (*.doc)|*.doc|Ms Excel (*.xls)|*.xls"
        Text = "Printing " + m_report.SummaryInfo.ReportTitle
        'Add any initialization after the InitializeComponent() call
        TxtPrintFile.Text = base.GetPrintFile(m_report.SummaryInfo.ReportTitle)
        ' Putting the caret at the end keeps the file name in view when the path is longer than
        ' the box.
        TxtPrintFile.SelectionStart = TxtPrintFile.TextLength
        ' Setting Checked raises ChFile_CheckedChanged only when the value actually changes.
        ChFile.Checked = My.Settings.LastPrintIsFile
        base.SetupHelp(HelpProvider, Me)
    End Sub 'New

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Close()
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' The choice is stored before either branch runs, so it sticks even if the export or print
        ' fails.
        My.Settings.LastPrintIsFile = ChFile.Checked
        If ChFile.Checked Then
            ' The path is handed to base.SetPrintFile before the overwrite prompt, so it is stored
            ' even if the user then cancels.
            base.SetPrintFile(TxtPrintFile.Text.Trim())
            Try
                If System.IO.File.Exists(TxtPrintFile.Text.Trim()) Then
                    If MsgBox("This File Already Exists" + ChrW(13) + ChrW(10) + "Overwrite This File?", MsgBoxStyle.OkCancel, "Printing") = MsgBoxResult.Cancel Then
                        ' The dialog stays open so the user can pick another name, and noclose
                        ' cancels the next close attempt.
                        noclose = True
                        Exit Sub
                    End If
                End If
                m_report.ExportToDisk(filetype, TxtPrintFile.Text.Trim())
            Catch newException As Exception
                ' After this message the form still closes, and the export is not retried.
                MsgBox("Could Not Save File: " + ChrW(13) + ChrW(10) + newException.Message, _
                   MsgBoxStyle.Critical, "Printing")
            End Try
        Else
            ' Both stay 0 when Print All is chosen or neither field parses. A missing end page
            ' prints only the start page.
            Dim topage As Integer
            Dim frompage As Integer
            If RBPages.Checked Then
                Try
                    topage = CType(TxtTo.Text, Integer)
                Catch newException As Exception
                End Try
                Try
                    frompage = CType(TxtFrom.Text, Integer)
                Catch newException As Exception
                End Try
                ' For example, From "3" and To left empty give frompage 3 and topage 3.
                If topage = 0 Then topage = frompage
            End If
            Try
                m_report.PrintToPrinter(Convert.ToInt32(NUDQty.Value), ChCollate.Checked, frompage, topage)
            Catch newException As Exception
                MsgBox("Print Failed", MsgBoxStyle.Critical, "Printing")
            End Try
        End If
        Me.Close()
    End Sub

    Private Sub ChFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChFile.CheckedChanged
        GrFile.Visible = ChFile.Checked
        GrCopies.Visible = Not ChFile.Checked
        GrRange.Visible = Not ChFile.Checked
        UpdateOk()
    End Sub

    Private Sub NUDQty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDQty.ValueChanged
        ' Collation only matters with more than one copy, so it is disabled at exactly 1.
        ChCollate.Enabled = (NUDQty.Value <> 1)
    End Sub

    Private Sub RBPages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPrintAll.CheckedChanged, RBPages.CheckedChanged
        TxtFrom.Enabled = RBPages.Checked
        TxtTo.Enabled = RBPages.Checked
    End Sub

    Private Sub TxtFrom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTo.KeyPress, TxtFrom.KeyPress
        Select Case e.KeyChar
            ' Only the digits 0 to 9 and Backspace (8) get through, and all other keys are
            ' swallowed. Pasted text and numbers too large for Integer still reach the Try blocks
            ' in BtOk_Click.
            Case ChrW(48) To ChrW(57)
            Case ChrW(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub UpdateOk()
        If ChFile.Checked Then
            ' A missing or unsupported extension leaves filetype at NoFormat, which disables OK in
            ' file mode.
            BtOk.Enabled = (filetype <> CrystalDecisions.Shared.ExportFormatType.NoFormat)
        Else
            BtOk.Enabled = True
        End If
    End Sub

    Private Sub TxtPrintFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrintFile.TextChanged
        Dim ext As String = String.Empty
        Dim dir As String = TxtPrintFile.Text.Trim()
        Try
            ' GetExtension can throw on a badly formed path, and ext then stays empty.
            ext = System.IO.Path.GetExtension(dir)
        Catch newException As Exception
        End Try
        Try
            dir = System.IO.Path.GetDirectoryName(dir)
        Catch newException As Exception
            dir = String.Empty
        End Try
        ' A bare file name gives an empty directory, which fails this test. For example,
        ' "sales.xls" gets NoFormat, while "C:\Reports\sales.xls" gets Excel when C:\Reports
        ' exists.
        If System.IO.Directory.Exists(dir) Then
            Select Case UCase(ext)
                Case ".DOC"
                    filetype = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                    LblFileType.Text = "MS Word Format"
                    SaveFileBox.FilterIndex = 2
                Case ".XLS"
                    filetype = CrystalDecisions.Shared.ExportFormatType.Excel
                    LblFileType.Text = "MS Excel Format"
                    SaveFileBox.FilterIndex = 3
                Case ".RTF"
                    filetype = CrystalDecisions.Shared.ExportFormatType.RichText
                    LblFileType.Text = "Rich Text Format"
                    SaveFileBox.FilterIndex = 1
                ' PDF is treated like any unsupported extension.
                Case ".PDF"
                    filetype = CrystalDecisions.Shared.ExportFormatType.NoFormat
                    LblFileType.Text = ""
                Case Else
                    filetype = CrystalDecisions.Shared.ExportFormatType.NoFormat
                    LblFileType.Text = ""
            End Select
        Else
            filetype = CrystalDecisions.Shared.ExportFormatType.NoFormat
            LblFileType.Text = ""
        End If
        UpdateOk()
    End Sub

    Private Sub BtChangeFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChangeFile.Click
        ' Only the bare name is seeded, so the FilterIndex set earlier supplies the extension.
        SaveFileBox.FileName = System.IO.Path.GetFileNameWithoutExtension(TxtPrintFile.Text.Trim())
        If SaveFileBox.ShowDialog() = DialogResult.OK Then
            ' Assigning Text raises TxtPrintFile_TextChanged, which re-detects the format.
            TxtPrintFile.Text = SaveFileBox.FileName
            TxtPrintFile.SelectionStart = TxtPrintFile.TextLength
        End If
    End Sub

    ''' <summary>
    ''' A one-shot flag: set when an overwrite is declined and consumed by OnClosing.
    ''' </summary>
    Private noclose As Boolean

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = noclose
        ' Resetting the flag here lets the following close, such as Cancel, succeed.
        noclose = False
    End Sub

End Class
