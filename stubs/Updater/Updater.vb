' Stand-in for the maker's update checker (SmartScanApplicationUpdater.Updater), which asks the
' maker's update server whether a newer version of a product exists and shows its download page.
' There is no update server here: no newer version is ever found, so no page is shown.
Public Class Updater
    Public Sub New(ByVal product As String, ByVal version As Version)
    End Sub

    Public Function HasUpdate() As Boolean
        Return False
    End Function

    Public Sub ShowUpdatePageIfNewer()
    End Sub
End Class
