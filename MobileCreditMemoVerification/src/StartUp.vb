Module StartUp
    Public Sub Main()
        ' Passes SetMe to Base.Main as a delegate, not its result.
        Mobile_Verification.Base.Main(AddressOf SetMe)
    End Sub

    Public Function SetMe() As Mobile_Verification.Base
        ' Each call returns a new instance.
        Return New CreditMemoBase
    End Function
End Module
