' Stand-in for the maker's message channel between programs (IxrorelIPC.ProcMsg, also named
' BausIPC.ProcMsg). A message for a program is a small file in the folder
' <temp folder>/ProcMsg/<receiver id>/ on this machine: Send writes it, and the receiver looks into
' its folder every 100 ms, raises MsgReceived (on a pool thread) and deletes the file. A program's
' id comes from its assembly's simple name, so a launcher and its modules, built apart, reach each
' other by name.
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Class ProcMsg
    Public Event MsgReceived(ByVal Src As Guid, ByVal msg As String)

    Private Shared m_count As Integer = 0
    Private Shared m_receivers As New Dictionary(Of Guid, ProcMsg)
    Private m_dir As String
    Private m_timer As Timer

    Public Shared Function AsmMsgID(ByVal asm As Assembly) As Guid
        Using md5 As MD5 = MD5.Create()
            Return New Guid(md5.ComputeHash(Encoding.UTF8.GetBytes(asm.GetName.Name.ToLowerInvariant)))
        End Using
    End Function

    Private Shared Function Folder(ByVal id As Guid) As String
        Return Path.Combine(Path.Combine(Path.GetTempPath, "ProcMsg"), id.ToString)
    End Function

    ''' <summary>
    ''' Starts receiving the messages sent to myId; messages left by programs that have exited
    ''' are dropped, and an earlier receiver of this id in this program stops.
    ''' </summary>
    Public Sub New(ByVal myId As Guid)
        m_dir = Folder(myId)
        SyncLock m_receivers
            If m_receivers.ContainsKey(myId) Then m_receivers(myId).m_timer.Dispose()
            m_receivers(myId) = Me
            ' A message whose sender still runs is kept (a launcher's "resume" to the module it is
            ' starting); one from a program that has exited is dropped. Names carry the sender's
            ' process id after the time they were sent.
            Directory.CreateDirectory(m_dir)
            For Each f As String In Directory.GetFiles(m_dir)
                Try
                    Process.GetProcessById(Integer.Parse(Path.GetFileName(f).Split("-"c)(1))).Dispose()
                Catch ex As Exception
                    File.Delete(f)
                End Try
            Next
            m_timer = New Timer(AddressOf Receive, Nothing, 100, Timeout.Infinite)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The file is written under a temporary name and then renamed, so the receiver never reads
    ''' half a message. Names sort in the order the messages were sent.
    ''' </summary>
    Public Shared Sub Send(ByVal msg As String, ByVal fromId As Guid, ByVal toId As Guid)
        Dim dir As String = Folder(toId)
        Directory.CreateDirectory(dir)
        Dim name As String = String.Format("{0:D19}-{1:D10}-{2:D10}", DateTime.UtcNow.Ticks, Process.GetCurrentProcess.Id, Interlocked.Increment(m_count))
        Dim tmp As String = Path.Combine(dir, name & ".tmp")
        File.WriteAllText(tmp, fromId.ToString & vbLf & msg)
        File.Move(tmp, Path.Combine(dir, name & ".msg"))
    End Sub

    Private Sub Receive(ByVal state As Object)
        Try
            Dim files As String() = Directory.GetFiles(m_dir, "*.msg")
            Array.Sort(files, StringComparer.Ordinal)
            For Each f As String In files
                Dim text As String = File.ReadAllText(f)
                File.Delete(f)
                Dim i As Integer = text.IndexOf(vbLf)
                RaiseEvent MsgReceived(New Guid(text.Substring(0, i)), text.Substring(i + 1))
            Next
        Catch ex As Exception
        End Try
        Try
            m_timer.Change(100, Timeout.Infinite)
        Catch ex As ObjectDisposedException
        End Try
    End Sub
End Class
