' Typed Crystal Reports wrapper for the PackingSlip report, which is embedded in the assembly. It
' loads the report as a ReportClass and exposes nine sections and nine parameters, each through a
' property that reads a fixed index. PackingSlip returns fixed resource names from overrides whose
' setters discard assigned values. Its Section and Parameter properties read
' ReportDefinition.Sections and DataDefinition.ParameterFields at hard-coded positions.
' CachedPackingSlip is a component that implements ICachedReport: the report cache calls
' CreateReport to build a fresh PackingSlip and reads a fixed policy of cacheable, no shared
' database logon, the library's default timeout and no custom cache key.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.ComponentModel
Imports System

'''<summary>
'''The report source for the PackingSlip report.
'''</summary>
Public Class PackingSlip
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' The setter ignores assignments, so the short resource name is fixed.
            Return "PackingSlip.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Always true, and any assigned value is discarded.
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Namespace-qualified name of the embedded report; it combines the root namespace with
            ' the file name.
            Return "Verification.PackingSlip.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are fetched by position, not by name, so changing the section order in the
            ' report layout changes what each of these properties returns.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The property names do not follow index order: Section6 is the second section (index
            ' 1) and Section2 is the fourth (index 3), so look up sections by index, not by the
            ' number in the name.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section8 is index 5 and Section4 is index 6, which again breaks the numbering in the
            ' names.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section5 is the last of the nine sections, at index 8; asking for it fails if the
            ' report has fewer sections.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Grey() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters are also read by position, and their order follows the report's parameter
            ' collection, not the order of these names.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_LIDetail() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_BackOrder() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_PackSlipBackrpt_Grey() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 3 is the last parameter in this run of consecutive indexes; the next property
            ' jumps to index 5.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_PackSlipHeadrpt_TxnShort() As CrystalDecisions.Shared.IParameterField
        Get
            ' No property here maps index 4, so this one and those below are offset by one from
            ' their position in the list of properties.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_PackSlipHeadrpt_Entity() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property
    
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    <Browsable(false)>  _
    Public ReadOnly Property Parameter_PackSlipHeadrpt_Date() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_PackSlipHeadrpt_Addr1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_PackSlipHeadrpt_Addr2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 9 is the highest parameter position used; the report must define at least ten
            ' parameter fields for this lookup to succeed.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
End Class
    
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedPackingSlip
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    <Browsable(false)>  _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The empty setters below drop any assigned value, so the caching policy stays fixed.
            Return true
        End Get
        Set
        End Set
    End Property

    <Browsable(false)>  _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' False means the cache does not share database logon details between report
            ' instances.
            Return false
        End Get
        Set
        End Set
    End Property

    <Browsable(false)>  _
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Uses the library's default cache lifetime instead of a value set for this report.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        ' Builds a separate report on each call and passes on the component's Site so the report
        ' sits in the same design-time container as the component.
        Dim rpt As PackingSlip = New PackingSlip()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing for every request, so no customized cache key is supplied and requests
        ' are not told apart by this method.
        Dim key As String = Nothing
        Return key
    End Function
End Class
