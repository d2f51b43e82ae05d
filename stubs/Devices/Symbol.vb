' Stand-in for the Symbol terminal SDK (Symbol.Barcode, Symbol.ResourceCoordination): the members
' that the SymbolDevice plug-in calls. A submitted Read completes when StandIn.Hardware scans.
Imports StandIn

Namespace Symbol
    Public Enum Results
        SUCCESS = 0
        CANCELED = 1
        FAILURE = 2
    End Enum
End Namespace

Namespace Symbol.Barcode
    Public Enum ReaderDataTypes
        Text = 0
    End Enum

    Public Class ReaderData
        Implements IDisposable
        Private m_text As String = ""
        Private m_result As Symbol.Results = Symbol.Results.FAILURE

        Public Sub New(ByVal type As ReaderDataTypes, ByVal size As Integer)
        End Sub

        Public ReadOnly Property Result() As Symbol.Results
            Get
                Return m_result
            End Get
        End Property

        Friend Sub Complete(ByVal result As Symbol.Results, ByVal text As String)
            m_result = result
            m_text = text
        End Sub

        Public Overrides Function ToString() As String
            Return m_text
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Reader
        Implements IDisposable
        Public Event ReadNotify(ByVal sender As Object, ByVal e As EventArgs)
        Private ReadOnly m_actions As ReaderActions
        Private ReadOnly m_params As New ReaderParameters
        Private ReadOnly m_done As New Queue(Of ReaderData)
        Private m_hook As Hardware.ScannedEventHandler

        Public Sub New()
            m_actions = New ReaderActions(Me)
            m_hook = Hardware.Subscribe(AddressOf OnHardware)
        End Sub

        Public ReadOnly Property Actions() As ReaderActions
            Get
                Return m_actions
            End Get
        End Property

        Public ReadOnly Property Parameters() As ReaderParameters
            Get
                Return m_params
            End Get
        End Property

        Public Function GetNextReaderData() As ReaderData
            If m_done.Count = 0 Then Return Nothing
            Return m_done.Dequeue
        End Function

        Friend Sub Finish(ByVal data As ReaderData, ByVal result As Symbol.Results, ByVal text As String)
            data.Complete(result, text)
            m_done.Enqueue(data)
            RaiseEvent ReadNotify(Me, EventArgs.Empty)
        End Sub

        Private Sub OnHardware(ByVal code As String)
            Dim data As ReaderData = m_actions.TakePending
            If data IsNot Nothing Then Finish(data, Symbol.Results.SUCCESS, code)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Hardware.Unsubscribe(m_hook)
            m_hook = Nothing
        End Sub
    End Class

    Public Class ReaderActions
        Private ReadOnly m_reader As Reader
        Private m_enabled As Boolean
        Private m_pending As ReaderData

        Friend Sub New(ByVal reader As Reader)
            m_reader = reader
        End Sub

        Public Sub Enable()
            m_enabled = True
        End Sub

        Public Sub Disable()
            m_enabled = False
            m_pending = Nothing
        End Sub

        ''' <summary>Submits a read: the next scan completes it.</summary>
        Public Sub Read(ByVal data As ReaderData)
            If Not m_enabled Then Throw New InvalidOperationException("Reader is not enabled")
            If m_pending IsNot Nothing Then Throw New InvalidOperationException("A read is already pending")
            m_pending = data
        End Sub

        ''' <summary>Cancels the pending read, which then completes as CANCELED.</summary>
        Public Sub CancelRead(ByVal data As ReaderData)
            If m_pending Is data AndAlso data IsNot Nothing Then
                m_pending = Nothing
                m_reader.Finish(data, Symbol.Results.CANCELED, "")
            End If
        End Sub

        ''' <summary>
        ''' The body is empty, so a pending read stays pending; the SDK's Flush cancels outstanding
        ''' reads.
        ''' </summary>
        Public Sub Flush()
        End Sub

        Friend Function TakePending() As ReaderData
            Dim d As ReaderData = m_pending
            m_pending = Nothing
            Return d
        End Function
    End Class

    Public Class ReaderParameters
        Public ReadOnly Feedback As New ReaderFeedback
    End Class

    Public Class ReaderFeedback
        Public ReadOnly Success As New FeedbackSound
    End Class

    Public Class FeedbackSound
        Public WaveFile As String = ""
    End Class
End Namespace

Namespace Symbol.ResourceCoordination
    Public Class TerminalInfo
        Public ReadOnly ConfigData As New TerminalConfig

        Public ReadOnly Property ESN() As String
            Get
                Return Hardware.SerialNumber
            End Get
        End Property

        Public ReadOnly Property UniqueUnitID() As Byte()
            Get
                Return Text.Encoding.ASCII.GetBytes(Hardware.SerialNumber)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' SCANNER is fixed at 1, so a scanner always shows as fitted whatever the machine has, where
    ''' the terminal reports its real configuration.
    ''' </summary>
    Public Class TerminalConfig
        ''' <summary>The fitted scanner's type; -1 means none.</summary>
        Public ReadOnly SCANNER As Integer = 1
    End Class
End Namespace
