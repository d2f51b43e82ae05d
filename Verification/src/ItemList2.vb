' Typed Crystal Reports class for the item list with two custom fields. The three resource
' properties tell the ReportClass base which embedded layout to load, and their setters drop
' writes so that name can't change. Every Section and Parameter property is a getter into the
' loaded ReportDefinition or DataDefinition, hidden from the designer. It stores nothing of its
' own.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

' Written again after ItemList3.vb (CachedItemList2 creates it): the item list with two custom
' fields.

''' <summary>
''' Typed wrapper over the embedded ItemList2.rpt layout. Sections and parameters are read by
''' position, so the layout must keep its section order and exactly these three parameters in this
''' order. Any change there silently rebinds the properties.
''' </summary>
Public Class ItemList2
    Inherits ReportClass
    
    ''' <summary>
    ''' The short layout name. FullResourceName below is the same file prefixed with the root
    ''' namespace, which is the form the assembly's manifest uses for an embedded resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ItemList2.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Must stay equal to "Verification." followed by ResourceName, or the layout is not found in
    ''' the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Verification.ItemList2.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Hidden from the property grid and kept out of designer-generated code, because the value
    ''' exists only once the layout is loaded.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section7 sits at index 1, between Section1 and Section2, so a section's name does
            ' not give its position. Reordering these getters by name would bind the wrong
            ' section.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section2 through Section5 run from index 2 to 5. Six sections are read in all,
            ' indexes 0 to 5.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_CF1() As CrystalDecisions.Shared.IParameterField
        Get
            ' The first custom field's parameter, at index 0. A caller sets its value through this
            ' field before the report runs.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_CF2() As CrystalDecisions.Shared.IParameterField
        Get
            ' The second custom field's parameter, at index 1.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Grey() As CrystalDecisions.Shared.IParameterField
        Get
            ' Grey comes last, at index 2, after CF1 and CF2.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
End Class
