Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper over the embedded ReportHeader.rpt layout: the company header (ReportData's
''' ReportHeader table) printed at the top of the reports.
''' </summary>
Public Class ReportHeader
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportHeader.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Verification.ReportHeader.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
End Class
