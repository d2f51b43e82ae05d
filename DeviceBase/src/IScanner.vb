''' <summary>
''' Contract for a disposable scanner that reports each reading through the Scan event.
''' ScanEventArgs carries the read text, which both Scan and ToString return, plus a Data slot that
''' anyone holding the arguments may set. Enabled and IsScanner expose its state.
''' </summary>
Public Interface IScanner
    Inherits System.IDisposable
    Event Scan(ByVal source As Object, ByVal e As ScanEventArgs)
    Property Enabled() As Boolean
    ReadOnly Property IsScanner() As Boolean
    ReadOnly Property Assembly() As System.Reflection.Assembly

    Class ScanEventArgs
        Inherits EventArgs
        Private m_sv As String
        Private m_data As Object

        Public Sub New(ByVal ScanVal As String)
            m_sv = ScanVal
        End Sub
        ReadOnly Property Scan() As String
            Get
                Return m_sv
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return m_sv
        End Function
        Property Data() As Object
            Get
                Return m_data
            End Get
            Set(ByVal Value As Object)
                m_data = Value
            End Set
        End Property
    End Class

End Interface
