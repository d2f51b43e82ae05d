''' <summary>
''' An empty form class used as the default settings window.
''' </summary>
Public Class DefaultSettings
End Class
