Imports System.IO
Imports Xunit

''' <summary>The device (DeviceBase/Device) and scanner (ScannerBase/Scanner) plug-in loaders and a plug-in's scans.</summary>
Public Class PlugInTests

    ''' <summary>The output folder of a built plug-in project, as the loaders look in it.</summary>
    Friend Shared Function PlugInFolder(ByVal projectDir As String, ByVal file As String) As String
        Dim root As String = TestFiles.RepoRoot
        Return Path.GetDirectoryName(Directory.GetFiles(Path.Combine(root, projectDir, "bin"), file, SearchOption.AllDirectories)(0))
    End Function

    <Fact>
    Public Sub GetNewDeviceLoadsThePlugInOrFallsBack()
        Dim dev As DeviceBase.IDevice = DeviceBase.DefaultDevice.GetNewDevice(PlugInFolder("Device/src", "device.dll"))
        Assert.Equal("SymbolDevice.DeviceSymbol", dev.GetType.FullName)
        Assert.Equal("SymbolDevice.Scanner", dev.GetNewScanner(Nothing).GetType.FullName)

        Dim none As DeviceBase.IDevice = DeviceBase.DefaultDevice.GetNewDevice(TestFiles.NewFolder)
        Assert.IsType(Of DeviceBase.DefaultDevice)(none)
        Assert.IsType(Of DeviceBase.DefaultScanner)(none.GetNewScanner(Nothing))
    End Sub

    <Fact>
    Public Sub GetNewScannerLoadsThePlugInOrFallsBack()
        Dim sc As ScannerBase.IScanner = ScannerBase.DefaultScanner.GetNewScanner(PlugInFolder("Scanner/src/DolphinMW6Scanner", "Scanner.dll"))
        Assert.Equal("DolphinMW6Scanner.Scanner", sc.GetType.FullName)
        sc.Dispose() ' else its decoder would press the scan key on later tests' forms
        Assert.IsType(Of ScannerBase.DefaultScanner)(ScannerBase.DefaultScanner.GetNewScanner(TestFiles.NewFolder))
    End Sub

    <Fact>
    Public Sub PlugInScannerRaisesScanOnlyWhileEnabled()
        Dim dev As DeviceBase.IDevice = DeviceBase.DefaultDevice.GetNewDevice(PlugInFolder("Device/src", "device.dll"))
        Dim scanner As DeviceBase.IScanner = dev.GetNewScanner(Nothing)
        Dim got As New List(Of String)
        AddHandler scanner.Scan, Sub(s, e) got.Add(e.Scan)

        StandIn.Hardware.Scan("0001")
        scanner.Enabled = True
        StandIn.Hardware.Scan("0123456789012")
        StandIn.Hardware.Scan("0456")
        scanner.Enabled = False
        StandIn.Hardware.Scan("0789")
        scanner.Dispose()

        Assert.Equal(New String() {"0123456789012", "0456"}, got.ToArray)
    End Sub

    ''' <summary>DolphinMW6Scanner, whose scan key the stand-in presses on the form, and CL9700Scanner, which waits on the reader's semaphore.</summary>
    <Fact>
    Public Sub ScanKeyAndCL9700PlugInsRaiseScanOnlyWhileEnabled()
        Dim frm As New Form
        frm.Show()
        Dim mw6 As ScannerBase.IScanner = ScannerBase.DefaultScanner.GetNewScanner(PlugInFolder("Scanner/src/DolphinMW6Scanner", "Scanner.dll"))
        ' By its file: the loader would hand back the Scanner.dll loaded first.
        Dim cl9700 As Reflection.Assembly = Reflection.Assembly.LoadFile(Path.Combine(PlugInFolder("Scanner/src", "Scanner.dll"), "Scanner.dll"))
        For Each sc As ScannerBase.IScanner In New ScannerBase.IScanner() {mw6, CType(cl9700.CreateInstance("CL9700Scanner.Scanner"), ScannerBase.IScanner)}
            Dim got As New List(Of String)
            AddHandler sc.Scan, Sub(s, e) got.Add(e.Scan)
            Dim serial As String = sc.SerialNumber ' read on loading, as the programs do

            StandIn.Hardware.Scan("0001")
            sc.Enabled(frm) = True
            Threading.Thread.Sleep(1000) ' CL9700's listener opens the reader after 100 ms
            StandIn.Hardware.Scan("0123456789012")
            Threading.Thread.Sleep(300)
            sc.Enabled(frm) = False
            StandIn.Hardware.Scan("0789")
            Threading.Thread.Sleep(300)
            sc.Dispose()

            Assert.Equal(New String() {"0123456789012"}, got.ToArray)
        Next
        frm.Dispose()
    End Sub
End Class
