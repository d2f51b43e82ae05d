' Stand-in for the older Dolphin SDK (HHP.DataCollection, HHP.PDTDevice): the members that the
' HHPDevice and Dolphin7600Scanner plug-ins call. While AutoScan is on, each scan from
' StandIn.Hardware is decoded and raised as DecodeEvent.
Imports StandIn

Namespace HHP.PDTDevice
    Public NotInheritable Class UtilMethods
        Private Sub New()
        End Sub

        Public Shared Function GetSerialNumber() As String
            Return Hardware.SerialNumber
        End Function
    End Class
End Namespace

Namespace HHP.DataCollection.Decoding
    Public Enum SymID
        IDAll
        IDUpcA
        IDUpcE
        IDEan13
        IDCode39
        IDC128
        UPCAE
        Code39
        OldStyleCodabar
        NewStyleCodabar
        Code128
        Code11
    End Enum

    <Flags()> Public Enum SymFlags
        Plus2Enable = 1
        Plus5Enable = 2
        CheckDigit = 4
        TranslateOption = 8
        EnableSystemDigit = 16
        EnableAndTransmitCheckDigit = 32
    End Enum

    Public Enum BitMask
        Enable = 1
        Flags = 2
    End Enum

    Public Enum SetupType
        Scanner
        Current
    End Enum

    Public Enum ScanLightsMode
        OnContinuous
        [On]
    End Enum

    Public Enum EngineType
        Undefined
        None = Undefined
        Imager
    End Enum

    Public Enum Result
        Success
        Failure
    End Enum

    ''' <summary>One symbology's settings, kept per symbology for the life of the program.</summary>
    Public Class SymbologyConfig
        Private Shared ReadOnly Stored As New Dictionary(Of SymID, SymFlags)
        Private ReadOnly m_id As SymID
        Public mask As BitMask
        Public flags As SymFlags

        Public Sub New(ByVal id As SymID)
            m_id = id
        End Sub

        ''' <summary>
        ''' ReadConfig ignores the setup type, so scanner defaults and current settings read the
        ''' same flags from one table shared by every instance for the life of the process, and a
        ''' symbology never written reads as 0; the SDK's two setup types name different sets of
        ''' settings.
        ''' </summary>
        Public Sub ReadConfig(ByVal type As SetupType)
            SyncLock Stored
                If Not Stored.TryGetValue(m_id, flags) Then flags = 0
            End SyncLock
        End Sub

        Public Sub WriteConfig()
            SyncLock Stored
                Stored(m_id) = flags
            End SyncLock
        End Sub
    End Class

    Public Class DecodeResults
        Public rResult As Result
        Public pchMessage As String
    End Class

    ''' <summary>The decoder control common to both SDK versions.</summary>
    Public Class DecodeBase
        Implements IDisposable
        Public Event DecodeEvent(ByVal sender As Object, ByVal e As DecodeEventArgs)
        Public AutoConnect As Boolean
        Public AutoLEDs As Boolean
        Public AutoSounds As Boolean
        Public AutoScan As Boolean
        Public LightsMode As ScanLightsMode
        Private m_hook As Hardware.ScannedEventHandler

        Public Class DecodeEventArgs
            Inherits EventArgs
            Public ReadOnly DecodeResults As New DecodeResults
        End Class

        Public Sub New()
            m_hook = Hardware.Subscribe(AddressOf OnHardware)
        End Sub

        ''' <summary>
        ''' The body is empty, so stored flags are not reset to defaults here as they are by the
        ''' SDK.
        ''' </summary>
        Public Sub SetSymbologyDefaults(ByVal id As SymID)
        End Sub

        ''' <summary>
        ''' The engine type is fixed as Imager here, whatever device the program runs on, where the
        ''' SDK reports the engine actually fitted.
        ''' </summary>
        Public Function GetEngineType() As EngineType
            Return EngineType.Imager
        End Function

        Private Sub OnHardware(ByVal code As String)
            If Not AutoScan Then Return
            Dim e As New DecodeEventArgs
            e.DecodeResults.rResult = Result.Success
            e.DecodeResults.pchMessage = code
            RaiseEvent DecodeEvent(Me, e)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Hardware.Unsubscribe(m_hook)
            m_hook = Nothing
        End Sub
    End Class
End Namespace

Namespace HHP.DataCollection.PDTDecoding
    Public Class DecodeControl
        Inherits HHP.DataCollection.Decoding.DecodeBase
    End Class
End Namespace

Namespace HHP.DataCollection.WinCE.Decoding
    Public Class DecodeControl
        Inherits HHP.DataCollection.Decoding.DecodeBase
    End Class
End Namespace
