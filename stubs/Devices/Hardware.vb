' Stand-in for the handheld hardware behind the device SDK stand-ins in this folder (a device is
' not rebuilt). A barcode handed to Hardware.Scan reaches every scanner object of the SDKs that is
' reading at that moment, as a decode would on the handheld. The file named by the environment
' variable SCANNER_FEED, when set, is read as a scanner: each line added to it is one scan.
Imports System.IO
Imports System.Threading

Namespace StandIn
    Public NotInheritable Class Hardware
        Public Shared Event Scanned(ByVal barcode As String)
        Private Shared m_feed As Threading.Timer
        Private Shared m_read As Long

        Private Sub New()
        End Sub

        ''' <summary>Hands one scanned barcode to the scanner.</summary>
        Public Shared Sub Scan(ByVal barcode As String)
            RaiseEvent Scanned(barcode)
        End Sub

        ''' <summary>The device's serial number: DEVICE_SERIAL, else this machine's name.</summary>
        Public Shared ReadOnly Property SerialNumber() As String
            Get
                Dim s As String = Environment.GetEnvironmentVariable("DEVICE_SERIAL")
                If String.IsNullOrEmpty(s) Then s = Environment.MachineName.ToUpperInvariant
                Return s
            End Get
        End Property

        ''' <summary>
        ''' Calls handler with each barcode scanned from now on, on the thread that subscribed when
        ''' it has a message loop (as the SDKs raise their events on the UI thread).
        ''' </summary>
        Friend Shared Function Subscribe(ByVal handler As Action(Of String)) As ScannedEventHandler
            Dim ctx As SynchronizationContext = SynchronizationContext.Current
            Dim h As ScannedEventHandler = Sub(code As String)
                                               If ctx Is Nothing OrElse ctx Is SynchronizationContext.Current Then
                                                   handler(code)
                                               Else
                                                   ctx.Post(Sub(o) handler(CStr(o)), code)
                                               End If
                                           End Sub
            AddHandler Scanned, h
            StartFeed()
            Return h
        End Function

        Friend Shared Sub Unsubscribe(ByVal h As ScannedEventHandler)
            If h IsNot Nothing Then RemoveHandler Scanned, h
        End Sub

        Private Shared Sub StartFeed()
            Dim file As String = Environment.GetEnvironmentVariable("SCANNER_FEED")
            If m_feed IsNot Nothing OrElse String.IsNullOrEmpty(file) Then Return
            If IO.File.Exists(file) Then m_read = New FileInfo(file).Length
            m_feed = New Threading.Timer(Sub(o) ReadFeed(file), Nothing, 200, 200)
        End Sub

        Private Shared Sub ReadFeed(ByVal file As String)
            If Not IO.File.Exists(file) Then Return
            Dim lines As New List(Of String)
            Using fs As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                If fs.Length < m_read Then m_read = 0
                If fs.Length = m_read Then Return
                fs.Seek(m_read, SeekOrigin.Begin)
                Dim rd As New StreamReader(fs)
                Dim text As String = rd.ReadToEnd
                Dim last As Integer = text.LastIndexOf(vbLf)
                If last < 0 Then Return
                m_read += System.Text.Encoding.UTF8.GetByteCount(text.Substring(0, last + 1))
                For Each l As String In text.Substring(0, last + 1).Split(New Char() {ChrW(10)})
                    If l.Trim(ChrW(13)).Length > 0 Then lines.Add(l.Trim(ChrW(13)))
                Next
            End Using
            For Each l As String In lines
                Scan(l)
            Next
        End Sub
    End Class
End Namespace
