' Wraps a handheld barcode decoder behind the ScannerBase.IScanner interface. The constructor sets
' the lighting mode and symbology settings. Enabled attaches a form, whose KeyDown and KeyUp
' events then start and cancel a scan on the Print key. Each decode result either raises Scan with
' the message or plays a silent sound. Dispose detaches the form and releases the decoder.
Imports System.Windows.Forms
Imports HandHeldProducts.Embedded.Decoding
Imports HandHeldProducts.Embedded.Hardware
Imports HandHeldProducts.Embedded.Hardware.Sound

Namespace DolphinMW6Scanner
Public Class Scanner
    Implements ScannerBase.IScanner


    Private m_enabled As Boolean
    Private WithEvents m_decoder As DecodeAssembly
    Private WithEvents m_parent As Control
    Public Event Scan As ScannerBase.IScanner.ScanEventHandler Implements ScannerBase.IScanner.Scan

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements ScannerBase.IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property
    ''' <summary>
    ''' The getter ignores frm. The setter returns early when the value is unchanged, so enabling
    ''' again with a different form keeps the first form attached. Through WithEvents, assigning
    ''' m_parent hooks its key handlers and setting it to Nothing unhooks them.
    ''' </summary>
    Public Property Enabled(ByVal frm As System.Windows.Forms.Form) As Boolean Implements ScannerBase.IScanner.Enabled
        Get
            Return m_enabled
        End Get
        Set(ByVal value As Boolean)
            If m_enabled = value Then Return
            m_enabled = value
            If value Then
                m_parent = frm
            Else
                m_parent = Nothing
                ' Disabling also stops any scan in progress. Errors from the cancel are ignored so
                ' that disabling always completes.
                Try : m_decoder.CancelScanBarcode() : Catch ex As Exception : End Try
            End If
        End Set
    End Property
    Public ReadOnly Property IsScanner() As Boolean Implements ScannerBase.IScanner.IsScanner
        Get
            Return True
        End Get
    End Property

    Public Sub New()
        m_decoder = New DecodeAssembly()
        Try
            ' If the torch lighting mode cannot be set, the error is ignored and construction
            ' continues with the decoder's current mode.
            m_decoder.ScanningLightsMode = DecodeAssembly.ScanningLightsModes.Torch
        Catch ex As Exception

        End Try
        ' Symbology defaults are applied before the symbology is enabled and before the
        ' per-symbology flag adjustments below.
        m_decoder.SetSymbologyDefaults(SymbologyConfigurator.Symbologies.DolphinMagellan)
        m_decoder.EnableSymbology(SymbologyConfigurator.Symbologies.DolphinMagellan, True)

        FixConfig(SymbologyConfigurator.Symbologies.Code_39, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.Code39_Extended, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.Code39_Trioptic, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.UpcA, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.Code128, True, True)
    End Sub
    ''' <summary>
    ''' Reads the permanent configuration, limited by the mask to the symbology flags, and brings
    ''' the SystemCode and CheckCharacters bits to the requested values. It writes back only if a
    ''' bit actually changed. The configurator is disposed in Finally even when reading or writing
    ''' throws.
    ''' </summary>
    Private Sub FixConfig(ByVal sym As SymbologyConfigurator.Symbologies, ByVal system As Boolean, ByVal check As Boolean)
        Dim cfg As New SymbologyConfigurator(sym)
        Try
            Dim save As Boolean = False

            cfg.Mask = SymbologyConfigurator.BitMasks.SymbologyFlags
            cfg.ReadConfig(DecodeAssembly.SetupTypes.Permanent)

            If GetBitField(cfg.Flags, SymbologyConfigurator.SymbologyFlags.SystemCode) <> system Then
                cfg.Flags = SetBitField(cfg.Flags, SymbologyConfigurator.SymbologyFlags.SystemCode, system)
                save = True
            End If
            If GetBitField(cfg.Flags, SymbologyConfigurator.SymbologyFlags.CheckCharacters) <> check Then
                cfg.Flags = SetBitField(cfg.Flags, SymbologyConfigurator.SymbologyFlags.CheckCharacters, check)
                save = True
            End If

            If save Then
                cfg.WriteConfig()
            End If
        Finally
            cfg.Dispose()
            cfg = Nothing
        End Try

    End Sub
    Private Shared Function GetBitField(ByVal flags As SymbologyConfigurator.SymbologyFlags, ByVal bit As SymbologyConfigurator.SymbologyFlags) As Boolean
        ' All bits of the mask must be set. For example, flags 0110 with bit 0100 gives 0100,
        ' which equals bit, so the result is True.
        Return (flags And bit) = bit
    End Function
    Private Shared Function SetBitField(ByVal flags As SymbologyConfigurator.SymbologyFlags, ByVal bit As SymbologyConfigurator.SymbologyFlags, ByVal value As Boolean) As SymbologyConfigurator.SymbologyFlags
        If value Then
            Return flags Or bit
        Else
            ' Clears only the masked bits. For example, 0110 And Not 0100 gives 0010.
            Return flags And Not bit
        End If
    End Function


    ''' <summary>
    ''' Stays True while Print is held, so repeated KeyDown events from the held key do not restart
    ''' the scan.
    ''' </summary>
    Private ScannerOn As Boolean = False

    Private Sub m_decoder_DecodeEvent(ByVal sender As Object, ByVal e As DecodeAssembly.DecodeEventArgs) Handles m_decoder.DecodeEvent
        Dim sound As SoundTypes = SoundTypes.none
        ' The sound stays none unless decoding succeeded and no Scan handler threw. Handler
        ' exceptions are swallowed here, and Play is called for every decode event.
        If e.ResultCode = DecodeAssembly.ResultCodes.Success Then
            Try
                RaiseEvent Scan(Me, New ScannerBase.IScanner.ScanEventArgs(e.Message))
                sound = SoundTypes.ok
            Catch ex As Exception

            End Try
        End If
        m_decoder.Sound.Play(sound)
    End Sub
    Private Sub m_parent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_parent.KeyDown
        If Not ScannerOn AndAlso e.KeyCode = Keys.Print Then
            ScannerOn = True
            m_decoder.ScanBarcode()
            e.Handled = True
        End If
    End Sub
    Private Sub m_parent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_parent.KeyUp
        If ScannerOn AndAlso e.KeyCode = Keys.Print Then
            ScannerOn = False
            ' Releasing Print cancels the scan if no barcode has been decoded yet. Errors from the
            ' cancel are ignored.
            Try : m_decoder.CancelScanBarcode() : Catch ex As Exception : End Try
            e.Handled = True
        End If
    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' This guard means the decoder is disposed at most once, even if Dispose is called
        ' repeatedly.
        If Not Me.disposedValue Then
            If disposing Then
                m_enabled = False
                m_parent = Nothing
                m_decoder.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

''' <summary>
''' Reads the serial number from the device utility library rather than from the decoder instance.
''' </summary>
Public ReadOnly Property SerialNumber() As String Implements ScannerBase.IScanner.SerialNumber
    Get
        Return HandHeldProducts.Embedded.Utility.UtilMethods.GetSerialNumber()
    End Get
End Property
End Class
End Namespace
