Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Takes in the transaction files, SITES.txt and SETTINGS.txt that the desktop sent, and returns
''' the finished transactions, by the transfer type of the setup: 0 ActiveSync (the desktop copies
''' into AppPath\Imports and takes from AppPath\Exports, reading the states in Exports\LStat.txt),
''' 1 FTP (in from &lt;serial&gt;/&lt;FTPDir&gt;/Data/, out to &lt;serial&gt;/&lt;FTPDir&gt;/), 2 cloud (in from
''' &lt;user&gt;/&lt;serial&gt;/pending/ and &lt;user&gt;/officedata.xml, out to &lt;user&gt;/&lt;serial&gt;/closed/).
''' Each type also leaves the program's version where the desktop reads it.
''' </summary>
Public Class Transfer
    Private m_app As Base

    Public Sub New(ByVal app As Base)
        m_app = app
    End Sub

    ''' <summary>Takes in what the desktop sent; returns the number of transactions that came.</summary>
    Public Function Receive() As Integer
        Dim n As Integer = 0
        Select Case m_app.TranType
            Case 1
                Dim dir As String = RemoteDir()
                FtpMkDir(m_app.Serial)
                FtpMkDir(dir)
                FtpMkDir(dir & "Data")
                Ftp(dir & "version.txt", WebRequestMethods.Ftp.UploadFile, m_app.Version)
                For Each name As String In Ftp(dir & "Data", WebRequestMethods.Ftp.ListDirectory).Replace(vbCr, "").Split(ControlChars.Lf)
                    name = Path.GetFileName(name.Trim)
                    If OfficeFile(name) IsNot Nothing Then
                        File.WriteAllText(Path.Combine(m_app.ImportDir, OfficeFile(name)), Ftp(dir & "Data/" & name, WebRequestMethods.Ftp.DownloadFile))
                    ElseIf name.Length > 0 AndAlso m_app.IsTxnFile(name) Then
                        Keep(name, Ftp(dir & "Data/" & name, WebRequestMethods.Ftp.DownloadFile))
                        Ftp(dir & "Data/" & name, WebRequestMethods.Ftp.DeleteFile)
                        n += 1
                    End If
                Next
            Case 2
                Dim s3 As S3.S3Service = Cloud()
                Dim dir As String = CloudDir()
                s3.AddObjectString(m_app.Version, m_app.S3Bucket, dir & "version.txt")
                Dim names As New List(Of String)
                s3.ForEachObject(m_app.S3Bucket, dir & "pending/", Sub(e As S3.ListEntry) names.Add(e.Name))
                For Each name As String In names
                    If m_app.IsTxnFile(name) Then
                        Keep(name, s3.GetObjectString(m_app.S3Bucket, dir & "pending/" & name))
                        s3.DeleteObject(m_app.S3Bucket, dir & "pending/" & name)
                        n += 1
                    End If
                Next
                ' The desktop's sites and settings: <FILES ...><FILE Name="sites.txt">...</FILE>...</FILES>
                Dim x As New Xml.XmlDocument
                Try
                    x.LoadXml(s3.GetObjectString(m_app.S3Bucket, m_app.User & "/officedata.xml"))
                Catch ex As IOException
                    ' None sent yet.
                End Try
                For Each f As Xml.XmlElement In x.GetElementsByTagName("FILE")
                    If OfficeFile(f.GetAttribute("Name")) IsNot Nothing Then
                        File.WriteAllText(Path.Combine(m_app.ImportDir, OfficeFile(f.GetAttribute("Name"))), f.InnerText)
                    End If
                Next
            Case Else
                File.WriteAllText(Path.Combine(m_app.Folder, "Version.txt"), m_app.Version)
                ' SITES.txt and SETTINGS.txt stay in Imports: the desktop sends the sites only when they are not there.
                For Each f As String In Directory.GetFiles(m_app.ImportDir)
                    If m_app.IsTxnFile(f) Then
                        Keep(Path.GetFileName(f), File.ReadAllText(f))
                        File.Delete(f)
                        n += 1
                    End If
                Next
        End Select
        Return n
    End Function

    ''' <summary>Returns a finished transaction and removes it from the handheld; with ActiveSync the desktop takes it.</summary>
    Public Sub Send(ByVal t As Txn)
        Dim name As String = Path.GetFileName(t.File)
        Select Case m_app.TranType
            Case 1
                Ftp(RemoteDir() & name, WebRequestMethods.Ftp.UploadFile, File.ReadAllText(t.File))
            Case 2
                Cloud().AddObjectString(File.ReadAllText(t.File), m_app.S3Bucket, CloudDir() & "closed/" & name)
            Case Else
                Return
        End Select
        File.Delete(t.File)
    End Sub

    ''' <summary>
    ''' ActiveSync: while the send screen is open, Exports\LStat.txt tells the desktop each
    ''' transaction's state (TxnID and status word, TAB separated); without it the desktop sees
    ''' them "In Process", as after NotReady.
    ''' </summary>
    Public Sub Ready(ByVal txns As List(Of Txn))
        If m_app.TranType <> 0 Then Return
        Dim s As New List(Of String)
        For Each t As Txn In txns
            s.Add(t.TxnID)
            s.Add(t.Status(m_app.Completed))
        Next
        File.WriteAllText(LStat, String.Join(vbTab, s.ToArray))
    End Sub

    Public Sub NotReady()
        If File.Exists(LStat) Then File.Delete(LStat)
    End Sub

    Private ReadOnly Property LStat() As String
        Get
            Return Path.Combine(m_app.ExportDir, "LStat.txt")
        End Get
    End Property

    Private Sub Keep(ByVal name As String, ByVal text As String)
        File.WriteAllText(Path.Combine(m_app.ExportDir, name), text)
    End Sub

    ''' <summary>The name under which the handheld keeps a sites or settings file, else Nothing.</summary>
    Private Shared Function OfficeFile(ByVal name As String) As String
        Select Case name.ToUpper
            Case "SITES.TXT" : Return "SITES.txt"
            Case "SETTINGS.TXT" : Return "SETTINGS.txt"
        End Select
        Return Nothing
    End Function

    ''' <summary>The device's folder: &lt;serial&gt;/&lt;FTPDir&gt;/ on the FTP server.</summary>
    Private Function RemoteDir() As String
        If m_app.Serial.Length = 0 Then Throw New InvalidOperationException("The handheld's serial number could not be read.")
        Return m_app.Serial & "/" & m_app.FTPDir & "/"
    End Function

#Region " Cloud "
    ''' <summary>The device's folder in the cloud: &lt;user&gt;/&lt;serial&gt;/.</summary>
    Private Function CloudDir() As String
        If m_app.Serial.Length = 0 Then Throw New InvalidOperationException("The handheld's serial number could not be read.")
        Return m_app.User & "/" & m_app.Serial & "/"
    End Function

    ''' <summary>Signs in with the setup's user and password (nothing is kept on the handheld) and returns the store.</summary>
    Private Function Cloud() As S3.S3Service
        Dim c As New S3.Credentials
        AddHandler c.GetFileStream, Sub(s As Object, e As S3.GetFileStreamEventArgs) e.Handled = True
        AddHandler c.PromptUserPwd, Sub(s As Object, e As S3.PromptUserPwdEventArgs)
                                        e.User = m_app.User
                                        e.Pwd = m_app.Password
                                        e.Handled = True
                                    End Sub
        Dim r As Integer = CInt(c.TryLoad)
        If r >= 1 Then Throw New InvalidOperationException("The cloud sign-in failed: " & CType(r, S3.TryLoadingStatus).ToString)
        Dim s3 As New S3.S3Service
        s3.AccessKeyID = c.AccessKeyID
        s3.SecretAccessKey = c.SecretAccessKey
        Return s3
    End Function
#End Region

#Region " FTP "
    ''' <summary>One FTP request (paths from the login folder); returns the reply's text.</summary>
    Private Function Ftp(ByVal path As String, ByVal method As String, Optional ByVal upload As String = Nothing) As String
        Dim r As FtpWebRequest = CType(WebRequest.Create("ftp://" & m_app.Host & ":" & m_app.Port & "/" & path), FtpWebRequest)
        r.Method = method
        r.Credentials = New NetworkCredential(m_app.User, m_app.Password)
        r.UsePassive = m_app.Passive
        If upload IsNot Nothing Then
            Dim b() As Byte = Encoding.UTF8.GetBytes(upload)
            r.ContentLength = b.Length
            Using s As Stream = r.GetRequestStream
                s.Write(b, 0, b.Length)
            End Using
        End If
        Using resp As WebResponse = r.GetResponse, rd As New StreamReader(resp.GetResponseStream)
            Return rd.ReadToEnd
        End Using
    End Function

    Private Sub FtpMkDir(ByVal path As String)
        Try
            Ftp(path, WebRequestMethods.Ftp.MakeDirectory)
        Catch ex As WebException
            ' It is there already.
        End Try
    End Sub
#End Region

End Class
