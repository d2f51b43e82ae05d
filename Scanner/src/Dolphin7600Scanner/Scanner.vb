' Wraps a handheld decoder control behind the IScanner interface. The constructor sets up sounds,
' LEDs, lights and flags for several symbologies, but leaves scanning off until a caller sets
' Enabled to True, which turns on AutoScan. Each successful decode is passed on as a Scan event
' that carries the decoded message, and failed decodes are dropped. Dispose releases the decoder.
Imports System.Windows.Forms

Namespace Dolphin7600Scanner
Public Class Scanner
    Implements ScannerBase.IScanner

    Private WithEvents m_decoder As HHP.DataCollection.WinCE.Decoding.DecodeControl

    Public Sub New()

        m_decoder = New HHP.DataCollection.WinCE.Decoding.DecodeControl()
        m_decoder.AutoSounds = True
        m_decoder.AutoLEDs = True
        ' AutoScan starts as False, so nothing is read until Enabled is set; Enabled only mirrors
        ' this flag.
        m_decoder.AutoScan = False

        m_decoder.LightsMode = HHP.DataCollection.Decoding.ScanLightsMode.On
        m_decoder.SetSymbologyDefaults(HHP.DataCollection.Decoding.SymID.UPCAE)

        SetSym(True, True, HHP.DataCollection.Decoding.SymID.Code39)
        SetSym(True, True, HHP.DataCollection.Decoding.SymID.OldStyleCodabar)
        SetSym(True, True, HHP.DataCollection.Decoding.SymID.NewStyleCodabar)
        SetSym(True, True, HHP.DataCollection.Decoding.SymID.Code128)
        SetSym(True, True, HHP.DataCollection.Decoding.SymID.Code11)
    End Sub
    ''' <summary>
    ''' Loads the current settings for one symbology, sets or clears the system-digit/translate bits
    ''' and the check-digit bit, and writes the result back. Every call in the constructor passes
    ''' True for both options.
    ''' </summary>
    Private Sub SetSym(ByVal systemdigit As Boolean, ByVal checkdigit As Boolean, ByVal symid As HHP.DataCollection.Decoding.SymID)
        Dim config As New HHP.DataCollection.Decoding.SymbologyConfig(symid)

        ' Limiting the mask to Flags means ReadConfig and WriteConfig touch only the flag bits of
        ' this symbology's config.
        config.mask = HHP.DataCollection.Decoding.BitMask.Flags
        ' Reading the current flags first keeps any bits that the Or and And Not steps below leave
        ' alone.
        config.ReadConfig(HHP.DataCollection.Decoding.SetupType.Current)
        If (systemdigit = True) Then
            config.flags = config.flags Or HHP.DataCollection.Decoding.SymFlags.TranslateOption Or HHP.DataCollection.Decoding.SymFlags.EnableSystemDigit
        Else
            config.flags = config.flags And Not (HHP.DataCollection.Decoding.SymFlags.TranslateOption Or HHP.DataCollection.Decoding.SymFlags.EnableSystemDigit)
        End If

        If (checkdigit = True) Then
            config.flags = config.flags Or HHP.DataCollection.Decoding.SymFlags.EnableAndTransmitCheckDigit
        Else
            config.flags = config.flags And Not HHP.DataCollection.Decoding.SymFlags.EnableAndTransmitCheckDigit
        End If
        config.WriteConfig()

    End Sub

    ''' <summary>
    ''' The frm argument is ignored; the getter and setter only read and write AutoScan.
    ''' </summary>
    Public Property Enabled(ByVal frm As System.Windows.Forms.Form) As Boolean Implements ScannerBase.IScanner.Enabled
        Get
            Return m_decoder.AutoScan
        End Get
        Set(ByVal value As Boolean)
            m_decoder.AutoScan = value
        End Set
    End Property

    Public ReadOnly Property IsScanner() As Boolean Implements ScannerBase.IScanner.IsScanner
        Get
            ' Returns True for any engine type the decoder reports other than None.
            Return (Not m_decoder.GetEngineType() = HHP.DataCollection.Decoding.EngineType.None)
        End Get
    End Property

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue stops m_decoder from being disposed twice; it is set to True even when
        ' disposing is False.
        If Not Me.disposedValue Then
            If disposing Then
                m_decoder.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements ScannerBase.IScanner.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Private Sub m_decoder_DecodeEvent(ByVal sender As Object, ByVal e As HHP.DataCollection.Decoding.DecodeBase.DecodeEventArgs) Handles m_decoder.DecodeEvent
        ' Only a SUCCESS result raises Scan; every other result is dropped without notice.
        If e.DecodeResults.rResult = HHP.DataCollection.Decoding.Result.SUCCESS Then
            RaiseEvent Scan(Me, New ScannerBase.IScanner.ScanEventArgs(e.DecodeResults.pchMessage))
        End If
    End Sub
    Public ReadOnly Property ScannerAssembly() As System.Reflection.Assembly Implements ScannerBase.IScanner.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property

    Public Event Scan(ByVal sender As Object, ByVal e As ScannerBase.IScanner.ScanEventArgs) Implements ScannerBase.IScanner.Scan

    Public ReadOnly Property SerialNumber() As String Implements ScannerBase.IScanner.SerialNumber
        Get
            ' The serial number is fetched again on every read of this property and is not cached.
            Return HHP.PDTDevice.UtilMethods.GetSerialNumber
        End Get
    End Property
End Class
End Namespace
