' Describes a device to the program: its name, storage folders, serial number and own assembly,
' plus a factory for its scanner.
Imports System.Reflection


Public Interface IDevice
    ReadOnly Property DeviceName() As String
    ReadOnly Property IPSM() As String
    ReadOnly Property Storage() As String
    ReadOnly Property SerialNumber() As String
    ReadOnly Property Assembly() As Assembly
    Function GetNewScanner(ByVal parent As Windows.Forms.Control) As DeviceBase.IScanner
End Interface
