' Lets the user edit the report header (company, address, labels, fields and logo), preview it and
' keep it. The constructor fills a single ReportHeader row from user settings and the shared logo,
' then accepts changes so that only later edits count as changes. Save writes that row back to the
' settings and the shared logo, and closing offers to save pending edits. The load button pulls
' company data from the accounting file, and the image buttons replace or clear the logo bytes
' held in the row.
Option Strict On

Friend Class FrmReportHeader
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Can be Nothing; BtLoad_Click reads it without a check, so the load button is disabled in
    ''' that case.
    ''' </summary>
    Private fileinfo As QBData.QBFileInfoRow
#Region " Windows Form Designer generated code "

    Public Sub New(ByVal qbfileinfo As QBData.QBFileInfoRow)
        MyBase.New()

        fileinfo = qbfileinfo
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        BtLoad.Enabled = (qbfileinfo IsNot Nothing)
        Dim QBRep As ReportData.ReportHeaderRow = DsReportData.ReportHeader.NewReportHeaderRow()

        With QBRep
            .Company = My.Settings.HDCompany
            .AddrLabel = My.Settings.HDAddrLab
            .Addr1 = My.Settings.HDAddr1
            .Addr2 = My.Settings.HDAddr2
            .Addr3 = My.Settings.HDAddr3
            .Addr4 = My.Settings.HDAddr4

            .Label1 = My.Settings.HDLab1
            .Label2 = My.Settings.HDLab2
            .Label3 = My.Settings.HDLab3
            .Label4 = My.Settings.HDLab4
            .Label5 = My.Settings.HDLab5

            .Field1 = My.Settings.HDFld1
            .Field2 = My.Settings.HDFld2
            .Field3 = My.Settings.HDFld3
            .Field4 = My.Settings.HDFld4
            .Field5 = My.Settings.HDFld5

            ' The logo is kept as bytes and decoded into the picture box through a memory stream.
            If Globals.base.Logo IsNot Nothing Then
                .Logo = Globals.base.Logo
                Logo.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(.Logo))
                BtClearImg.Enabled = True
            Else
                BtClearImg.Enabled = False
            End If

        End With

        DsReportData.ReportHeader.AddReportHeaderRow(QBRep)
        ' Accepting the freshly built row means HasChanges later reflects only user edits; without
        ' it, every close would ask to save.
        DsReportData.ReportHeader.AcceptChanges()
        ' The "##" marker in the button caption is replaced by the accounting system's name.
        BtLoad.Text = BtLoad.Text.Replace("##", Globals.base.AccountingSystem)
        OpenImageBox.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        Globals.base.SetupHelp(HelpProvider, Me)

    End Sub

#End Region


    Private Sub BtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSave.Click
        ' Pushes any value still being edited in a bound control into the row, so HasChanges sees
        ' it.
        Me.BindingContext(DsReportData.ReportHeader).EndCurrentEdit()
        If DsReportData.HasChanges = True Then
            ' Rows(0) is the only row, the one added in the constructor.
            With CType(DsReportData.ReportHeader.Rows(0), ReportData.ReportHeaderRow)
                My.Settings.HDCompany = .Company
                My.Settings.HDAddrLab = .AddrLabel
                My.Settings.HDAddr1 = .Addr1
                My.Settings.HDAddr2 = .Addr2
                My.Settings.HDAddr3 = .Addr3
                My.Settings.HDAddr4 = .Addr4
                My.Settings.HDLab1 = .Label1
                My.Settings.HDLab2 = .Label2
                My.Settings.HDLab3 = .Label3
                My.Settings.HDLab4 = .Label4
                My.Settings.HDLab5 = .Label5
                My.Settings.HDFld1 = .Field1
                My.Settings.HDFld2 = .Field2
                My.Settings.HDFld3 = .Field3
                My.Settings.HDFld4 = .Field4
                My.Settings.HDFld5 = .Field5
                ' A null logo in the row clears the shared logo, which is how BtClearImg_Click
                ' takes effect.
                If .IsLogoNull Then
                    Globals.base.Logo = Nothing
                Else
                    Globals.base.Logo = .Logo
                End If
            End With
            My.Settings.Save()
            ' Marks the saved state as clean so closing afterwards does not prompt again.
            DsReportData.AcceptChanges()
        End If
    End Sub

    Private Sub BtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Close()
    End Sub

    Private Sub BtLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLoad.Click
        Me.BindingContext(DsReportData.ReportHeader).EndCurrentEdit()
        ' The company data is read into DsReportData only if the file opens, but Close runs either
        ' way.
        If Globals.base.Open(fileinfo.QBFilePath, fileinfo.QBFileID, False) Then
            Globals.base.GetCompanyInfo(fileinfo, DsReportData)
        End If
        Globals.base.Close()
    End Sub

    Private Sub FrmReportHeader_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.BindingContext(DsReportData.ReportHeader).EndCurrentEdit()
        If DsReportData.HasChanges = True Then
            ' Yes saves and closes, Cancel keeps the form open, and No closes without saving.
            Select Case MsgBox("Save Changes?", MsgBoxStyle.YesNoCancel, "Report Header")
                Case MsgBoxResult.Yes
                    ' The CancelEventArgs is passed on as plain EventArgs; the save handler does
                    ' not use its arguments.
                    Me.BtSave_Click(sender, e)
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub BtPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPreview.Click
        Cursor.Current = Cursors.WaitCursor
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim cr As frmPrintPreview
        Try
            rpt = New ReportHeader
            With rpt.PrintOptions
                .PaperOrientation = CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation
                .PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                .PaperSource = CrystalDecisions.Shared.PaperSource.Upper
                .PrinterDuplex = CrystalDecisions.Shared.PrinterDuplex.Default
            End With
            ' The report is fed the header table directly, so it shows the row's current values,
            ' even ones not yet saved.
            rpt.SetDataSource(DsReportData.ReportHeader)
            cr = New frmPrintPreview(rpt)
        Finally
            ' Restoring the cursor in Finally means it resets even if building the report throws.
            Cursor.Current = Cursors.Default
        End Try
        ' The preview is modal, so the report and the preview form are disposed only after the
        ' user closes it.
        cr.ShowDialog(Me)
        rpt.Dispose()
        cr.Dispose()
    End Sub

    Private Sub BtLoadImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLoadImg.Click
        If OpenImageBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim img As Drawing.Image = Nothing
            Try
                ' Any load failure is swallowed and leaves img as Nothing, which the check below
                ' reports.
                img = System.Drawing.Image.FromFile(OpenImageBox.FileName)
            Catch ex As Exception

            End Try
            If img Is Nothing Then
                MsgBox("File Not Invalid Image File", MsgBoxStyle.Critical)
            Else
                Logo.Image = img
                Dim str As New IO.MemoryStream

                ' Whatever the source format, the logo is stored as JPEG bytes; assigning them to
                ' the row marks the dataset as changed.
                img.Save(str, System.Drawing.Imaging.ImageFormat.Jpeg)

                CType(DsReportData.ReportHeader.Rows(0), ReportData.ReportHeaderRow).Logo = str.ToArray
                BtClearImg.Enabled = True
            End If
        End If

    End Sub

    Private Sub BtClearImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClearImg.Click
        Logo.Image = Nothing
        ' Setting the column to null, rather than to an empty array, makes the save path's
        ' IsLogoNull branch clear the shared logo.
        CType(DsReportData.ReportHeader.Rows(0), ReportData.ReportHeaderRow).SetLogoNull()
        BtClearImg.Enabled = False
    End Sub

End Class
