' Stand-in for Crystal Reports' shared types and report cache contract (CrystalDecisions.Shared,
' CrystalDecisions.ReportSource): the names the typed report classes and the print forms use.
' See Engine.vb for what the stand-in does with a report.

Namespace CrystalDecisions.Shared
    ''' <summary>A report parameter, as a typed report's Parameter_* properties return it.</summary>
    Public Interface IParameterField
    End Interface

    Public Enum ExportFormatType
        NoFormat
        RichText
        WordForWindows
        Excel
    End Enum

    ''' <summary>Only named by the typed reports' toolbox attributes.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>The request a cached report's key is made for.</summary>
    Public Class RequestContext
    End Class

    Public Enum PaperOrientation
        DefaultPaperOrientation
    End Enum

    Public Enum PaperSize
        DefaultPaperSize
    End Enum

    Public Enum PaperSource
        Upper
    End Enum

    Public Enum PrinterDuplex
        [Default]
    End Enum
End Namespace

Namespace CrystalDecisions.ReportSource
    ''' <summary>A component that makes a report on request and says how long it may be cached.</summary>
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(2)

        Private Sub New()
        End Sub
    End Class
End Namespace
