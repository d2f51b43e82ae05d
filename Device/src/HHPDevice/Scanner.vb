Imports HHP.DataCollection.PDTDecoding
Imports HHP.DataCollection.Decoding

Namespace HHPDevice
Public Class Scanner
    Implements DeviceBase.IScanner


    Private WithEvents m_decoder As DecodeControl

    Public Event Scan As DeviceBase.IScanner.ScanEventHandler Implements DeviceBase.IScanner.Scan


    Public Sub New()
        m_decoder = New DecodeControl
        m_decoder.AutoConnect = True
        m_decoder.AutoLEDs = True
        m_decoder.AutoScan = True
        'in reality set them as wanted for scanning environment
        m_decoder.LightsMode = ScanLightsMode.OnContinuous
        ' Defaults for every symbology go first so the five settings below are applied on top of
        ' them rather than reset.
        m_decoder.SetSymbologyDefaults(SymID.IDAll)
        SetSym(True, True, SymID.IDUpcA)
        SetSym(True, True, SymID.IDUpcE)
        SetSym(True, True, SymID.IDEan13)
        SetSym(True, True, SymID.IDCode39)
        SetSym(True, True, SymID.IDC128)
        ' Scanning is left off after construction until the host sets Enabled to True.
        m_decoder.AutoScan = False
        'if this code is to be used for activesync connection you will want to add and call the dispose method 
        'that turns it off do not disable close ActiveSync it would leave it running.
    End Sub
    Private Sub SetSym(ByVal systemdigit As Boolean, ByVal checkdigit As Boolean, ByVal symid As SymID)
        Dim m_SymCfg As SymbologyConfig
        m_SymCfg = New SymbologyConfig(symid)
        m_SymCfg.mask = HHP.DataCollection.Decoding.BitMask.Enable
        ' Reading the current scanner setup first keeps every flag other than the ones changed
        ' below.
        m_SymCfg.ReadConfig(HHP.DataCollection.Decoding.SetupType.Scanner)
        If systemdigit Then
            ' systemdigit toggles the 2- and 5-digit add-on flags.
            m_SymCfg.flags = m_SymCfg.flags Or SymFlags.Plus2Enable Or SymFlags.Plus5Enable
        Else
            m_SymCfg.flags = m_SymCfg.flags And (Not (SymFlags.Plus2Enable Or SymFlags.Plus5Enable))
        End If
        If checkdigit Then
            m_SymCfg.flags = m_SymCfg.flags Or HHP.DataCollection.Decoding.SymFlags.CheckDigit
        Else
            m_SymCfg.flags = m_SymCfg.flags And (Not SymFlags.CheckDigit)
        End If
        ' None of the flag changes take effect until written back.
        m_SymCfg.WriteConfig()


    End Sub

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements DeviceBase.IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property

    Public Property Enabled() As Boolean Implements DeviceBase.IScanner.Enabled
        Get
            Return m_decoder.AutoScan
        End Get
        Set(ByVal value As Boolean)
            m_decoder.AutoScan = value
        End Set
    End Property

    Public ReadOnly Property IsScanner() As Boolean Implements DeviceBase.IScanner.IsScanner
        Get
            ' Any detected engine type counts as a scanner.
            Return m_decoder.GetEngineType <> HHP.DataCollection.Decoding.EngineType.Undefined
        End Get
    End Property

    Private Sub m_decoder_DecodeEvent(ByVal sender As Object, ByVal e As HHP.DataCollection.Decoding.DecodeBase.DecodeEventArgs) Handles m_decoder.DecodeEvent


        ' Only successful reads raise Scan; other results are dropped without notice.
        If e.DecodeResults.rResult = HHP.DataCollection.Decoding.Result.Success Then
            RaiseEvent Scan(Me, New DeviceBase.IScanner.ScanEventArgs(e.DecodeResults.pchMessage))
        End If
    End Sub
#Region " IDisposable Support "
    ' IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The decoder is disposed at most once, and only on an explicit Dispose call, not from
        ' Dispose(False).
        If Not Me.disposedValue Then
            If disposing Then
                m_decoder.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
