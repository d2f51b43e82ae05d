''' <summary>
''' Print preview of a report: a report viewer filling the window.
''' </summary>
Friend Class frmPrintPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning ReportSource below hands this viewer the caller's report document, so the preview
    ''' shows whatever data and parameter values were set on it beforehand.
    ''' </summary>
    Private WithEvents Viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer

    Public Sub New(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        MyBase.New()
        Viewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Viewer.Dock = DockStyle.Fill
        Controls.Add(Viewer)
        Text = "Print Preview"
        Size = New Size(800, 600)
        StartPosition = FormStartPosition.CenterParent
        Viewer.ReportSource = report
        ' If reading the report's title throws, the window keeps the caption "Print Preview" set
        ' above.
        Try
            Text = report.SummaryInfo.ReportTitle
        Catch ex As Exception
        End Try
    End Sub

End Class
