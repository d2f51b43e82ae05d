' Startup hands Base.Main a delegate that returns a new SalesOrderBase as its Base.
Imports Mobile_Verification
Module StartUp

#Region " Main Entry Point "

    Public Function SetMe() As Base
        Return New SalesOrderBase
    End Function

    Public Sub Main()

        Base.Main(AddressOf SetMe)

    End Sub

#End Region

End Module
