''' <summary>
''' Acts as the scanner when no device-specific one is found. It reports itself as not a scanner,
''' always reads as disabled, ignores attempts to enable it, and never raises Scan. Dispose follows
''' the standard pattern but has nothing to release, so it only marks the object as disposed.
''' </summary>
Public Class DefaultScanner
    Implements IScanner

    Public Event Scan As IScanner.ScanEventHandler Implements IScanner.Scan

    Private disposedValue As Boolean = False

    ReadOnly Property Assembly() As System.Reflection.Assembly Implements IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property

    Property Enabled() As Boolean Implements IScanner.Enabled
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ReadOnly Property IsScanner() As Boolean Implements IScanner.IsScanner
        Get
            Return False
        End Get
    End Property

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
