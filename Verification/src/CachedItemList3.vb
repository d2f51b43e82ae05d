' Exposes the ItemList3 report to a Crystal Reports report source through ICachedReport. Caching
' is fixed on, logon sharing is fixed off, and the timeout is
' CachedReportConstants.DEFAULT_TIMEOUT, with every setter ignored. CreateReport makes a fresh
' ItemList3 sharing this Site, and the customized cache key is always Nothing.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource 
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedItemList3
    Inherits Component
    Implements ICachedReport
    
    ''' <summary>
    ''' These getters ignore anything passed to the setters, so the values reported to the cache
    ''' cannot be changed per instance.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
    
    ''' <summary>
    ''' Returns a new ItemList3 each time. Copying Site lets it use the same container services as
    ''' this wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As ItemList3 = New ItemList3
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' Always Nothing, whatever the request holds.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
