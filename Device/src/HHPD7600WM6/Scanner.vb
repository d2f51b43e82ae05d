' Turns presses of the Print key on a parent control into barcode scans and passes decoded text on
' through the Scan event. The constructor sets up the decoder: it applies defaults to every
' symbology, enables them all, then adjusts five through FixConfig. A key press while Enabled
' starts ScanBarcode, and releasing the key or setting Enabled to False cancels it. Decode results
' come back on DecodeEvent, which raises Scan on success and plays a sound. Dispose drops the
' parent and disposes the decoder.
Imports DeviceBase
Imports HandHeldProducts.Embedded.Hardware
Imports HandHeldProducts.Embedded.Decoding

Namespace HHPD7600WM6
Public Class Scanner
    Implements DeviceBase.IScanner
    Implements IDisposable

#Region "Class Level Variables"
    Private WithEvents m_decoder As DecodeAssembly
    Private WithEvents m_parent As Control
    Private m_enabled As Boolean = False
    Public Event Scan As DeviceBase.IScanner.ScanEventHandler Implements IScanner.Scan
    Private disposedValue As Boolean = False        ' To detect redundant calls
    ''' <summary>
    ''' Set on Print key-down and cleared on key-up, so key auto-repeat cannot start a second scan
    ''' while one is running.
    ''' </summary>
    Private ScannerOn As Boolean = False
#End Region

#Region "Constructors"

    Public Sub New(ByVal parent As Control)
        m_parent = parent

        m_decoder = New DecodeAssembly()
        m_decoder.ScanningLightsMode = DecodeAssembly.ScanningLightsModes.Finding

        m_decoder.SetSymbologyDefaults(SymbologyConfigurator.Symbologies.All)
        m_decoder.EnableSymbology(SymbologyConfigurator.Symbologies.All, True)

        ' BIZZARE: Certian symbologies need to be explictly disabled and re-enabled in order for the firmware to have allocated enough heap space for the barcode.
        FixConfig(SymbologyConfigurator.Symbologies.C128, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.EAN8, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.UPCA, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.UPCE, True, True)
        FixConfig(SymbologyConfigurator.Symbologies.C39, True, True)
    End Sub

    ''' <summary>
    ''' Reads the temporary configuration of one symbology, forces the AddToSystem and
    ''' EnableCheckCharacter flags to the given values, and writes back only if either flag changed.
    ''' With True, True, a symbology that already has both flags set is left untouched.
    ''' </summary>
    Private Sub FixConfig(ByVal sym As SymbologyConfigurator.Symbologies, ByVal system As Boolean, ByVal check As Boolean)
        With New SymbologyConfigurator(sym)
            Dim modified As Boolean = False
            .Mask = SymbologyConfigurator.BitMasks.Enable
            .ReadConfig(DecodeAssembly.SetupTypes.Temp)

            If GetBitField(.Flags, SymbologyConfigurator.SymbologyFlags.AddToSystem) <> system Then
                .Flags = SetBitField(.Flags, SymbologyConfigurator.SymbologyFlags.AddToSystem, system)
                modified = True
            End If

            If GetBitField(.Flags, SymbologyConfigurator.SymbologyFlags.EnableCheckCharacter) <> check Then
                .Flags = SetBitField(.Flags, SymbologyConfigurator.SymbologyFlags.EnableCheckCharacter, check)
                modified = True
            End If

            If modified Then
                .WriteConfig()
            End If

            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' True only when every bit of bit is set in flags; for example, flags holding AddToSystem and
    ''' EnableCheckCharacter tested for AddToSystem gives AddToSystem, which equals bit.
    ''' </summary>
    Private Shared Function GetBitField(ByVal flags As SymbologyConfigurator.SymbologyFlags, ByVal bit As SymbologyConfigurator.SymbologyFlags) As Boolean
        Return (flags And bit) = bit
    End Function

    ''' <summary>
    ''' Setting ORs the bit in; clearing ANDs with its complement, so all other flags keep their
    ''' values.
    ''' </summary>
    Private Shared Function SetBitField(ByVal flags As SymbologyConfigurator.SymbologyFlags, ByVal bit As SymbologyConfigurator.SymbologyFlags, ByVal value As Boolean) As SymbologyConfigurator.SymbologyFlags
        If value = True Then
            Return flags Or bit
        Else
            Return flags And Not bit
        End If
    End Function

#End Region

#Region "IScanner Implementation"
    ''' <summary>Returns the current assembly for resource extraction.</summary>
    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements DeviceBase.IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property

    Public Property Enabled() As Boolean Implements DeviceBase.IScanner.Enabled
        Get
            Return m_enabled
        End Get
        Set(ByVal value As Boolean)
            ' Only a real change has any effect; enabling does not start a scan, it only allows
            ' the Print key to start one.
            If Not m_enabled = value Then
                m_enabled = value
                If Not value Then
                    Try
                        ' Exceptions from cancelling are swallowed so that disabling always leaves
                        ' m_enabled False.
                        m_decoder.CancelScanBarcode()
                    Catch ex As Exception
                    End Try
                End If
            End If
        End Set
    End Property

    Public ReadOnly Property IsScanner() As Boolean Implements IScanner.IsScanner
        Get
            Return True
        End Get
    End Property

    Private Sub m_decoder_DecodeEvent(ByVal sender As Object, ByVal e As DecodeAssembly.DecodeEventArgs) Handles m_decoder.DecodeEvent
        Dim type As Sound.SoundTypes
        ' On a failed decode, or if a Scan handler throws, type keeps its default enum value and
        ' that sound plays instead.
        If e.ResultCode = DecodeAssembly.ResultCodes.Success Then
            Try
                RaiseEvent Scan(Me, New DeviceBase.IScanner.ScanEventArgs(e.Message))
                type = Sound.SoundTypes.BarCodeScanned
            Catch ex As Exception
            End Try
        End If
        m_decoder.Sound.Play(type)
    End Sub

    Private Sub m_parent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_parent.KeyDown
        ' Marking the key handled keeps the parent from processing Print once the scan has
        ' started.
        If Enabled AndAlso Not ScannerOn AndAlso e.KeyCode = Keys.Print Then
            ScannerOn = True
            m_decoder.ScanBarcode()
            e.Handled = True
        End If
    End Sub

    Private Sub m_parent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_parent.KeyUp
        ' Does not test Enabled, so a scan started before the scanner was disabled is still
        ' cancelled when the key is released.
        If ScannerOn AndAlso e.KeyCode = Keys.Print Then
            ScannerOn = False
            Try
                m_decoder.CancelScanBarcode()
            Catch ex As Exception
            End Try
            e.Handled = True
        End If
    End Sub
#End Region

#Region "IDisposable Support"

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' dispose of managed resources
                m_parent = Nothing
                m_decoder.Dispose()
            End If
        End If
        ' Set even when disposing is False, so a later Dispose(True) will not dispose the decoder.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Dispose(True) has already done the cleanup, so the runtime need not call a finalizer for
        ' this object.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
