''' <summary>
''' Entry point passes Base.Main a factory returning a new PurchaseOrderBase.
''' </summary>
Module StartUp
    Sub Main()
        Global.Mobile_Verification.Base.Main(AddressOf SetMe)
    End Sub
    Function SetMe() As Global.Mobile_Verification.Base
        Return New PurchaseOrderBase()
    End Function
End Module
