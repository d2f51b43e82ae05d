Imports Symbol.Barcode
Imports DeviceBase
Imports System.Reflection

Namespace SymbolDevice
    ''' <summary>
    ''' Wraps one Symbol barcode reader and raises Scan once for every successful decode while
    ''' enabled.
    ''' </summary>
    Public Class Scanner
        Implements IScanner

        Private WithEvents reader As Reader = Nothing
        Private sData As ReaderData = Nothing
        Private m_opn As Boolean = False

        Public Sub New()
            '// if reader hasn't been created db created it now
            If reader Is Nothing Then
                '// create reader and readerdata
                reader = New Reader
                sData = New ReaderData(ReaderDataTypes.Text, 50)

                '// enable reader...was disabled during creation
                reader.Actions.Enable()

                ' overrider default scan beep 
                If System.IO.File.Exists("\windows\decode.wav") Then
                    ' Uses decode.wav as the success sound when it exists, otherwise alarm3.wav.
                    reader.Parameters.Feedback.Success.WaveFile = "\windows\decode.wav"
                Else
                    reader.Parameters.Feedback.Success.WaveFile = "\windows\alarm3.wav"
                End If
            End If
        End Sub

        Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements IScanner.Assembly
            Get
                Return System.Reflection.Assembly.GetExecutingAssembly
            End Get
        End Property

        Public Property Enabled() As Boolean Implements IScanner.Enabled
            Get
                Return m_opn
            End Get
            Set(ByVal value As Boolean)
                ' m_opn changes only after Read or CancelRead returns without error. A failed call
                ' is swallowed, and Enabled keeps its old value.
                If value <> m_opn Then
                    If value = True Then
                        Try
                            ' Submit a read for one barcode.
                            reader.Actions.Read(sData)
                            m_opn = True
                        Catch ex As System.Exception
                        End Try
                    Else
                        Try
                            ' Cancel the pending read.
                            reader.Actions.CancelRead(sData)
                            m_opn = False
                        Catch ex As System.Exception
                        End Try
                    End If
                End If
            End Set
        End Property

        Public ReadOnly Property IsScanner() As Boolean Implements IScanner.IsScanner
            Get
                Dim term As New Symbol.ResourceCoordination.TerminalInfo()
                ' A SCANNER value of -1 is taken to mean no scanner is fitted.
                Return (term.ConfigData.SCANNER <> -1)
            End Get
        End Property

        Public Event Scan As IScanner.ScanEventHandler Implements IScanner.Scan
        Private disposedValue As Boolean = False        ' To detect redundant calls
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Code to dispose the managed resources of the class.
                    If Not reader Is Nothing Then
                        '// disable reader, deallocate ReaderData and dispose the reader
                        reader.Actions.Disable()
                        ' The reader is disabled before sData and the reader are disposed.
                        sData.Dispose()
                        reader.Dispose()
                    End If

                    '// reset member variables
                    reader = Nothing
                    sData = Nothing
                End If
            End If
            ' This is set even when disposing is False, so any later call does nothing.
            Me.disposedValue = True
        End Sub
        Public Sub Dispose() Implements IScanner.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
        ''' <summary>
        ''' Each Read is one-shot, so this handler submits the next read itself. Scanning continues
        ''' until a read is cancelled.
        ''' </summary>
        Private Sub reader_ReadNotify(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles reader.ReadNotify

            Dim temp As ReaderData = reader.GetNextReaderData()

            Select Case temp.Result
                Case Symbol.Results.SUCCESS
                    ' Handlers run before the buffer is flushed and the next read is submitted.
                    RaiseEvent Scan(Me, New IScanner.ScanEventArgs(temp.ToString))

                    ' Make sure all data has been removed from the buffer. 
                    reader.Actions.Flush()
                    Exit Select

                Case Symbol.Results.CANCELED
                    ' A cancelled read comes from setting Enabled to False, so no new read is
                    ' submitted and scanning stops.
                    Exit Sub
                ' Other results, such as a failed decode, still fall through to the new read
                ' below.
                Case Else
            End Select

            reader.Actions.Read(sData)

        End Sub
    End Class
End Namespace
