' Describes the handheld device to code written against DeviceBase.IDevice: a fixed device name,
' fixed IPSM and storage-card paths, the serial number from the vendor utility library, and a
' scanner factory. The device itself keeps no state, and each GetNewScanner call builds a separate
' Scanner bound to the given control, so disposing it is up to the caller.
Imports System.Resources

Imports DeviceBase
Imports HandHeldProducts.Embedded.Hardware
Imports HandHeldProducts.Embedded.Decoding

Namespace HHPD7600WM6
#Region "HHPDolphinWM6"
    Public Class HHPDolphinWM6

        Implements DeviceBase.IDevice

#Region "Class Level Variables"
#End Region

#Region "IDevice Implementation"
        ''' <summary>Returns the Device Name</summary>
        ReadOnly Property DeviceName() As String Implements DeviceBase.IDevice.DeviceName
            Get
                Return "HHP"
            End Get
        End Property

        ''' <summary>Returns the current assembly for resource extraction.</summary>
        ReadOnly Property Assembly() As System.Reflection.Assembly Implements DeviceBase.IDevice.Assembly
            Get
                ' GetExecutingAssembly resolves to the assembly that holds this class, so
                ' resources are looked up in this device assembly and not in the caller's.
                Return System.Reflection.Assembly.GetExecutingAssembly()
            End Get
        End Property

        Function GetNewScanner(ByVal parent As System.Windows.Forms.Control) As IScanner Implements DeviceBase.IDevice.GetNewScanner
            ' A new Scanner is created on every call and starts listening to the parent's key
            ' events at once, so two calls on one control give two scanners reacting to the same
            ' Print key.
            Return New Scanner(parent)
        End Function

        ''' <summary>Returns the device's serial number.</summary>
        ReadOnly Property SerialNumber() As String Implements DeviceBase.IDevice.SerialNumber
            Get
                Return HandHeldProducts.Embedded.Utility.UtilMethods.GetSerialNumber()
            End Get
        End Property

        ''' <summary>Returns the proper path of IPSM files.</summary>
        ReadOnly Property IPSM() As String Implements DeviceBase.IDevice.IPSM
            Get
                ' Both paths start at the device root and end without a trailing backslash.
                Return "\IPSM"
            End Get
        End Property

        ''' <summary>Returns the proper path of the devices storage.</summary>
        ReadOnly Property Storage() As String Implements DeviceBase.IDevice.Storage
            Get
                Return "\Storage Card"
            End Get
        End Property

#End Region

    End Class
#End Region
End Namespace
