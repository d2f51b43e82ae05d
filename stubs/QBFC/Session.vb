' Stand-in for QuickBooks' QBFC 12 COM interop (Interop.QBFC12): the session manager. QuickBooks is a
' host program and is not rebuilt. Here "QuickBooks open to a company file" means the environment
' variable QB_COMPANY_FILE names a company file in XML (format in CompanyFile.vb): BeginSession("")
' opens that file, BeginSession(path) opens path unless QuickBooks is open to another file. Requests
' are answered from the file, and writes are saved into it.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class QBSessionManager
    Private m_connected As Boolean
    Private m_file As CompanyFile
    Private ReadOnly m_iterators As New Dictionary(Of String, List(Of Ret))

    Public Sub OpenConnection2(ByVal appID As String, ByVal appName As String, ByVal connType As ENConnectionType)
        If m_connected Then Throw New COMException("A connection is already open.")
        m_connected = True
    End Sub

    Public Sub CloseConnection()
        m_file = Nothing
        m_connected = False
    End Sub

    Public Sub BeginSession(ByVal qbFile As String, ByVal openMode As ENOpenMode)
        If Not m_connected Then Throw New COMException("The connection has not been opened.")
        If m_file IsNot Nothing Then Throw New COMException("A session has already begun.")
        Dim open As String = Environment.GetEnvironmentVariable("QB_COMPANY_FILE")
        If String.IsNullOrEmpty(qbFile) Then
            If String.IsNullOrEmpty(open) Then Throw New COMException("Could not start QuickBooks: no company file is open (QB_COMPANY_FILE is not set).")
            qbFile = open
        ElseIf Not String.IsNullOrEmpty(open) AndAlso Not String.Equals(Path.GetFullPath(open), Path.GetFullPath(qbFile), StringComparison.OrdinalIgnoreCase) Then
            Throw New COMException("A QuickBooks company data file is already open and it is different from the one requested.")
        End If
        If Not File.Exists(qbFile) Then Throw New COMException("Could not find the QuickBooks company data file " & qbFile & ".")
        m_file = New CompanyFile(qbFile)
    End Sub

    Public Sub EndSession()
        m_file = Nothing
        m_iterators.Clear()
    End Sub

    Public Function CreateMsgSetRequest(ByVal Country As String, ByVal qbXMLMajorVersion As Short, ByVal qbXMLMinorVersion As Short) As IMsgSetRequest
        Return New MsgSetRequest(Country, qbXMLMajorVersion, qbXMLMinorVersion)
    End Function

    ''' <summary>
    ''' Answers the requests in order. Unless OnError is roeContinue, the first request that fails
    ''' with an error ends the set; later requests get no response.
    ''' </summary>
    Public Function DoRequests(ByVal request As IMsgSetRequest) As IMsgSetResponse
        Dim req As MsgSetRequest = CType(request, MsgSetRequest)
        Dim file As CompanyFile = Session()
        Dim highest As Double = 0
        For Each v As String In file.Versions
            highest = Math.Max(highest, Double.Parse(v.TrimStart("ABCDEFGHIJKLMNOPQRSTUVWXYZ".ToCharArray), Globalization.CultureInfo.InvariantCulture))
        Next
        If req.Major + req.Minor / 10 > highest Then Throw New COMException("The version of QBXML that was requested is not supported or is unknown.")

        Dim res As New MsgSetResponse(req.Major & "." & req.Minor)
        For Each rq As Rq In req.Requests
            Dim r As Response = file.Answer(rq, m_iterators)
            res.Responses.Add(r)
            If r.StatusSeverity = "Error" AndAlso req.OnError <> ENRqOnError.roeContinue Then Exit For
        Next
        file.SaveChanges()
        Return res
    End Function

    Public ReadOnly Property QBXMLVersionsForSession() As String()
        Get
            Return Session.Versions
        End Get
    End Property

    Public Function GetCurrentCompanyFileName() As String
        Return Session.FilePath
    End Function

    Private Function Session() As CompanyFile
        If m_file Is Nothing Then Throw New COMException("The session has not begun.")
        Return m_file
    End Function
End Class
