Option Strict On
Imports Mobile_Verification


''' <summary>
''' Fills in the credit-memo settings that the inherited Base class declares, each override
''' returning either a fixed string or a value read from the executing assembly's name, such as its
''' folder or version.
''' </summary>
Public Class CreditMemoBase
    Inherits Base

    Public Overrides ReadOnly Property AppName() As String
        Get
            Return "SmartScan Mobile Credit Memo Verification"
        End Get
    End Property

    Public Overrides ReadOnly Property AppPath() As String
        Get
            ' Folder of the executing assembly, taken from its CodeBase.
            Return IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)
        End Get
    End Property

    Public Overrides ReadOnly Property Completed() As String
        Get
            Return "Returned"
        End Get
    End Property

    Public Overrides ReadOnly Property Pattern() As String
        Get
            ' Matches .txt files whose names start with C, such as C1001.txt.
            Return "C*.txt"
        End Get
    End Property

    Public Overrides ReadOnly Property Transaction() As String
        Get
            Return "Credit"
        End Get
    End Property

    Public Overrides ReadOnly Property Version() As String
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        End Get
    End Property

    Public Overrides ReadOnly Property FTPDir() As String
        Get
            Return "CMV"
        End Get
    End Property

    Public Overrides ReadOnly Property S3Bucket() As String
        Get
            Return String.Format("SmartScan_Credit_Memo_VerificationV{0}.Ixrorel-Systems", System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
        End Get
    End Property

End Class
