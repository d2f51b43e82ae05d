Imports Mobile_Verification
''' <summary>
''' Supplies the sales-order values that the inherited Base members override; every value is a fixed
''' string except those read from the executing assembly's version.
''' </summary>
Public Class SalesOrderBase
    Inherits Base

#Region " Class-Level Declarations "
    Public Overrides ReadOnly Property AppName() As String
        Get
            Return "SmartScan Mobile Sales Order Verification"
        End Get
    End Property

    Public Overrides ReadOnly Property AppPath() As String
        Get
            ' CodeBase gives the assembly location as a URI, not a plain file path.
            Return IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)
        End Get
    End Property

    Public Overrides ReadOnly Property Completed() As String
        Get
            Return "Filled"
        End Get
    End Property

    Public Overrides ReadOnly Property Pattern() As String
        Get
            ' Wildcard file pattern: it matches names that begin with S and end in .txt, such as
            ' S1042.txt.
            Return "S*.txt"
        End Get
    End Property

    Public Overrides ReadOnly Property Transaction() As String
        Get
            Return "S.O."
        End Get
    End Property

    Public Overrides ReadOnly Property Version() As String
        Get
            ' Gives the full four-part assembly version, for example 2.1.0.5.
            Return Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        End Get
    End Property

    Public Overrides ReadOnly Property FTPDir() As String
        Get
            Return "SOV"
        End Get
    End Property

    Public Overrides ReadOnly Property S3Bucket() As String
        Get
            Return String.Format("SmartScan_Sales_Order_VerificationV{0}.Ixrorel-Systems", Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
        End Get
    End Property
#End Region

End Class
