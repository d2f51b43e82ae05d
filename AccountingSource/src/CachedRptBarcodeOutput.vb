' Supplies the barcode report to the Crystal Reports cache. The cache reads IsCacheable,
' ShareDBLogonInfo and CacheTimeOut to decide whether to keep a report and for how long, and calls
' CreateReport when it needs a fresh RptBarcodeOutput.
Imports System
Imports System.ComponentModel

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), _
"report.bmp")> _
Public Class CachedRptBarcodeOutput : Inherits Component : Implements ICachedReport

    ''' <summary>
    ''' Each setter in this class discards its value, so callers cannot change the fixed answers the
    ''' getters give.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New RptBarcodeOutput
        ' Handing over this component's Site lets the new report reach the same container
        ' services.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The GetCustomizedCacheKey function enables you to provide
        ' your own way of creating cache keys.
        Dim key As String = Nothing
        ' Nothing is returned for every request, so no custom key is ever supplied.
        Return key
    End Function

End Class
