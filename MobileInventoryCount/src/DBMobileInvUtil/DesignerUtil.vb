' Tells design time from run time by checking the end of the full name of the core library that
' defines Integer.
Imports System.Reflection

Namespace DBMobileInvUtil
Public Class DesignerUtil
    Public Shared Function IsDesignTime() As Boolean
        Dim coreLibrary As Assembly = GetType(Integer).Assembly
        ' Uppercasing makes the suffix test case-insensitive. A core library matching neither
        ' suffix makes both functions return False.
        If coreLibrary IsNot Nothing AndAlso coreLibrary.FullName.ToUpper.EndsWith("B77A5C561934E089") Then Return True
        Return False
    End Function
    Public Shared Function IsRunTime() As Boolean
        Dim coreLibrary As Assembly = GetType(Integer).Assembly
        If coreLibrary IsNot Nothing AndAlso coreLibrary.FullName.ToUpper.EndsWith("969DB8053D3322AC") Then Return True
        Return False
    End Function

End Class
End Namespace
