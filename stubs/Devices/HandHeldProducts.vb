' Stand-in for the Dolphin WM6 SDK (HandHeldProducts.Embedded): the members that the HHPD7600WM6
' and DolphinMW6Scanner plug-ins call. ScanBarcode starts a scan; CancelScanBarcode stops it. A scan
' from StandIn.Hardware is the handheld's scan key (Keys.Print) pressed on the active form: its
' KeyDown, the decode (raised as DecodeEvent while a scan is started), then its KeyUp.
Imports System.Reflection
Imports StandIn

Namespace HandHeldProducts.Embedded.Utility
    Public NotInheritable Class UtilMethods
        Private Sub New()
        End Sub

        Public Shared Function GetSerialNumber() As String
            Return StandIn.Hardware.SerialNumber
        End Function
    End Class
End Namespace

Namespace HandHeldProducts.Embedded.Hardware
    Public Class Sound
        Public Enum SoundTypes
            none
            ok
            BarCodeScanned
        End Enum

        Public Sub Play(ByVal type As SoundTypes)
            If type <> SoundTypes.none Then Console.Beep()
        End Sub
    End Class
End Namespace

Namespace HandHeldProducts.Embedded.Decoding
    Public Class SymbologyConfigurator
        Implements IDisposable
        Private Shared ReadOnly Stored As New Dictionary(Of Symbologies, SymbologyFlags)
        Private ReadOnly m_sym As Symbologies
        Public Mask As BitMasks
        Public Flags As SymbologyFlags

        Public Enum Symbologies
            All
            C128
            EAN8
            UPCA
            UPCE
            C39
            DolphinMagellan
            Code_39
            Code39_Extended
            Code39_Trioptic
            Code128 = C128
        End Enum

        Public Enum BitMasks
            Enable = 1
            SymbologyFlags = 2
        End Enum

        <Flags()> Public Enum SymbologyFlags
            AddToSystem = 1
            EnableCheckCharacter = 2
            SystemCode = 4
            CheckCharacters = 8
        End Enum

        Public Sub New(ByVal sym As Symbologies)
            m_sym = sym
        End Sub

        ''' <summary>
        ''' The setup type is ignored, so Temp and Permanent read the same stored flags, and a
        ''' symbology never written reads as 0; the SDK keeps temporary and permanent settings
        ''' apart.
        ''' </summary>
        Public Sub ReadConfig(ByVal type As DecodeAssembly.SetupTypes)
            SyncLock Stored
                If Not Stored.TryGetValue(m_sym, Flags) Then Flags = 0
            End SyncLock
        End Sub

        Public Sub WriteConfig()
            SyncLock Stored
                Stored(m_sym) = Flags
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class DecodeAssembly
        Implements IDisposable
        Public Event DecodeEvent(ByVal sender As Object, ByVal e As DecodeEventArgs)
        Public ScanningLightsMode As ScanningLightsModes
        Public ReadOnly Sound As New HandHeldProducts.Embedded.Hardware.Sound
        Private m_scanning As Boolean
        Private m_hook As StandIn.Hardware.ScannedEventHandler

        Public Enum ScanningLightsModes
            Finding
            Torch
        End Enum

        Public Enum SetupTypes
            Temp
            Permanent
        End Enum

        Public Enum ResultCodes
            Success
            Failure
        End Enum

        Public Class DecodeEventArgs
            Inherits EventArgs
            Private ReadOnly m_code As ResultCodes
            Private ReadOnly m_msg As String

            Public Sub New(ByVal code As ResultCodes, ByVal message As String)
                m_code = code
                m_msg = message
            End Sub

            Public ReadOnly Property ResultCode() As ResultCodes
                Get
                    Return m_code
                End Get
            End Property

            Public ReadOnly Property Message() As String
                Get
                    Return m_msg
                End Get
            End Property
        End Class

        Public Sub New()
            m_hook = StandIn.Hardware.Subscribe(AddressOf OnHardware)
        End Sub

        ''' <summary>
        ''' The body is empty, so stored flags keep their values; the SDK resets the symbology to
        ''' its defaults.
        ''' </summary>
        Public Sub SetSymbologyDefaults(ByVal sym As SymbologyConfigurator.Symbologies)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored, so disabling a symbology here does not stop its barcodes
        ''' from decoding as it would through the SDK.
        ''' </summary>
        Public Sub EnableSymbology(ByVal sym As SymbologyConfigurator.Symbologies, ByVal enable As Boolean)
        End Sub

        Public Sub ScanBarcode()
            m_scanning = True
        End Sub

        Public Sub CancelScanBarcode()
            m_scanning = False
        End Sub

        Private Sub OnHardware(ByVal code As String)
            ' The active form, else (when no window of this program has the focus) the last one shown.
            Dim frm As Form = Form.ActiveForm
            If frm Is Nothing Then
                For Each f As Form In Application.OpenForms
                    If f.Visible Then frm = f
                Next
            End If
            If frm Is Nothing Then Return
            If frm.InvokeRequired Then
                frm.BeginInvoke(New Action(Of Form, String)(AddressOf PressScanKey), frm, code)
            Else
                PressScanKey(frm, code)
            End If
        End Sub

        Private Sub PressScanKey(ByVal frm As Form, ByVal code As String)
            ScanKey(frm, "OnKeyDown")
            If m_scanning Then
                m_scanning = False
                RaiseEvent DecodeEvent(Me, New DecodeEventArgs(ResultCodes.Success, code))
            End If
            ScanKey(frm, "OnKeyUp")
        End Sub

        ''' <summary>Raises the form's KeyDown or KeyUp for the scan key.</summary>
        Private Shared Sub ScanKey(ByVal frm As Form, ByVal method As String)
            ' The form's protected OnKeyDown or OnKeyUp is called directly, so the form's own key
            ' handlers see the scan key whatever its KeyPreview setting, and the focused control
            ' never receives it, unlike a key pressed on the device.
            GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {New KeyEventArgs(Keys.Print)})
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            StandIn.Hardware.Unsubscribe(m_hook)
            m_hook = Nothing
        End Sub
    End Class
End Namespace
