Imports System.IO
Imports System.Reflection

''' <summary>
''' Holds only fixed settings; the verification workflow itself lives in the base class.
''' </summary>
Public Class PurchaseOrderBase
    Inherits Mobile_Verification.Base

    Public Overrides ReadOnly Property AppName() As String
        Get
            Return "SmartScan Mobile Purchase Order Verification"
        End Get
    End Property
    Public Overrides ReadOnly Property AppPath() As String
        Get
            ' The directory part of the executing assembly's CodeBase is used, so this path
            ' follows wherever the assembly is loaded from rather than a fixed folder.
            Return Path.GetDirectoryName(Assembly.GetExecutingAssembly().GetName().CodeBase)
        End Get
    End Property
    Public Overrides ReadOnly Property Completed() As String
        Get
            ' These fixed strings are what the base class receives through its overridable
            ' members, so editing one changes only the value it reads, not the workflow.
            Return "Returned"
        End Get
    End Property
    ''' <summary>
    ''' The wildcard matches only .txt files whose names begin with P.
    ''' </summary>
    Public Overrides ReadOnly Property Pattern() As String
        Get
            Return "P*.txt"
        End Get
    End Property
    Public Overrides ReadOnly Property Transaction() As String
        Get
            Return "P.O."
        End Get
    End Property
    Public Overrides ReadOnly Property Version() As String
        Get
            ' Read from the assembly metadata at run time, so a rebuild with a new version number
            ' updates this without any edit here.
            Return Assembly.GetExecutingAssembly().GetName().Version.ToString()
        End Get
    End Property
    Public Overrides ReadOnly Property FTPDir() As String
        Get
            Return "POV"
        End Get
    End Property
    Public Overrides ReadOnly Property S3Bucket() As String
        Get
            ' Only the major number goes into the name: versions 2.0 and 2.7 both give "V2" and
            ' share a bucket, while 3.0 gives "V3".
            Return String.Format("SmartScan_Purchase_Order_VerificationV{0}.Ixrorel-Systems", Assembly.GetExecutingAssembly().GetName().Version.Major())
        End Get
    End Property

End Class
