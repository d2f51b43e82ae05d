' Adapts an HHP handheld to the IDevice interface, giving fixed name and storage paths, the
' hardware serial number, and new barcode scanners.
Imports DeviceBase


Namespace HHPDevice
Public Class HHPDolphin
    Implements IDevice

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements IDevice.Assembly
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly()
        End Get
    End Property

    Public ReadOnly Property DeviceName() As String Implements IDevice.DeviceName
        Get
            Return "HHP"
        End Get
    End Property

    Public ReadOnly Property IPSM() As String Implements IDevice.IPSM
        Get
            Return "\IPSM"
        End Get
    End Property
    ''' <summary>
    ''' The parent control is not used; each call builds a separate Scanner whose constructor sets
    ''' up its own decoder, which its Dispose releases.
    ''' </summary>
    Public Function GetNewScanner(ByVal parent As System.Windows.Forms.Control) As DeviceBase.IScanner Implements IDevice.GetNewScanner
        Return New Scanner
    End Function

    Public ReadOnly Property SerialNumber() As String Implements DeviceBase.IDevice.SerialNumber
        Get
            ' Queried from the device on every read, not cached.
            Return HHP.PDTDevice.UtilMethods.GetSerialNumber()
        End Get
    End Property

    Public ReadOnly Property Storage() As String Implements IDevice.Storage
        Get
            Return "\Storage Card"
        End Get
    End Property
End Class
End Namespace
