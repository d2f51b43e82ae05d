' The hand-written part of the QBData data set.
Partial Public Class QBData

    ''' <summary>
    ''' Status codes a transaction takes on its way to and from a handheld: checked in (Open),
    ''' checked out to a device, and the line status that is not sent to a device.
    ''' </summary>
    Public Enum TxnStatus As Byte
        CheckedIn = 0
        CheckedOut = 5
        Complete = 6
    End Enum

    ''' <summary>
    ''' Raised when a LineDetailData quantity changes or a row is added or deleted.
    ''' </summary>
    Public Event LIQtyChanged As LIQtyChangedEventHandler

    Friend Sub OnLIQtyChanged(ByVal e As EventArgs)
        RaiseEvent LIQtyChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Short name of an item: the part after the last ':' of a "Parent:Child" full name.
    ''' </summary>
    Public Shared Function GetSName(ByVal name As String) As String
        If name Is Nothing Then Return String.Empty
        Return name.Substring(name.LastIndexOf(":"c) + 1)
    End Function

End Class
