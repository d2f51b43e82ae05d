' Stand-in for Crystal Reports' Windows Forms viewer (CrystalDecisions.Windows.Forms): it shows the
' report's plain listing (see Engine.vb) in a read-only text box.
Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly m_text As New System.Windows.Forms.TextBox
        Private m_source As Object

        Public Sub New()
            m_text.Multiline = True
            m_text.ReadOnly = True
            m_text.WordWrap = False
            m_text.ScrollBars = System.Windows.Forms.ScrollBars.Both
            m_text.Font = New Font(FontFamily.GenericMonospace, 9)
            m_text.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(m_text)
        End Sub

        ''' <summary>A ReportDocument; it is shown at once.</summary>
        Public Property ReportSource() As Object
            Get
                Return m_source
            End Get
            Set(ByVal value As Object)
                m_source = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(m_source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If rpt Is Nothing Then
                m_text.Text = ""
            Else
                m_text.Text = String.Join(vbCrLf, rpt.Listing.ToArray)
            End If
            ' shown from its start, nothing selected
            m_text.Select(0, 0)
        End Sub
    End Class
End Namespace
