' Stand-in for the maker's cloud sign-in service (S3.Credentials and its event arguments). There is
' no account server here: the accounts are kept in "accounts.txt" in the store root (see
' S3Service.vb), one line a user (user, SHA-256 of the password, access key, secret key, tab
' separated). The first sign-in of a user opens the account with that password; a later sign-in
' must give the same password. The signed-in user, password and keys are stored in the stream that
' the caller's GetFileStream handler gives, or else in "S3Credentials.txt" in the user's local
' application data, and TryLoad reads them from there first.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>The result of TryLoad. Values below 1 are credentials that the store accepts.</summary>
Public Enum TryLoadingStatus
    LoadedFromFile = -1
    Succeeded = 0
    AccountNotFound = 1
    InvalidPwd = 2
    NoInet = 3
    OffClock = 4
End Enum

''' <summary>The result of UpdatePassword. Values below 2 leave the account as it should be.</summary>
Public Enum UpdatePasswordResult
    Updated = 0
    Cancelled = 1
    Failed = 2
End Enum

Public Class GetFileStreamEventArgs
    Inherits EventArgs
    Private ReadOnly m_isread As Boolean

    Public Sub New(ByVal isRead As Boolean)
        m_isread = isRead
    End Sub

    ''' <summary>True: the stored credentials are read from FileStream; False: they are written to it.</summary>
    Public ReadOnly Property IsRead() As Boolean
        Get
            Return m_isread
        End Get
    End Property

    Public Property FileStream As Stream
    ''' <summary>Set by a handler that gives FileStream; else the local file is used.</summary>
    Public Property Handled As Boolean
End Class

Public Class PromptUserPwdEventArgs
    Inherits EventArgs
    Public Property User As String
    Public Property Pwd As String
    ''' <summary>Keep the user and password once signed in.</summary>
    Public Property Store As Boolean
    Public Property Handled As Boolean
End Class

Public Class PromptNewPwdEventArgs
    Inherits EventArgs
    Private ReadOnly m_user As String
    Private ReadOnly m_oldpwd As String

    Public Sub New(ByVal user As String, ByVal oldPwd As String)
        m_user = user
        m_oldpwd = oldPwd
    End Sub

    Public ReadOnly Property User() As String
        Get
            Return m_user
        End Get
    End Property

    Public ReadOnly Property OldPwd() As String
        Get
            Return m_oldpwd
        End Get
    End Property

    Public Property NewPwd As String
    Public Property Handled As Boolean
End Class

Public Class Credentials
    Public Event GetFileStream As EventHandler(Of GetFileStreamEventArgs)
    Public Event PromptUserPwd As EventHandler(Of PromptUserPwdEventArgs)
    Public Event PromptNewPwd As EventHandler(Of PromptNewPwdEventArgs)

    Private m_user As String
    Private m_pwd As String
    Private m_key As String
    Private m_secret As String

    Public ReadOnly Property User() As String
        Get
            Return m_user
        End Get
    End Property

    Public ReadOnly Property AccessKeyID() As String
        Get
            Return m_key
        End Get
    End Property

    Public ReadOnly Property SecretAccessKey() As String
        Get
            Return m_secret
        End Get
    End Property

    Private Shared Function LocalFile() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "S3Credentials.txt")
    End Function

    ''' <summary>Takes the stored credentials if there are any (LoadedFromFile); else asks the
    ''' caller for a user and password through PromptUserPwd and signs in with them.</summary>
    Public Function TryLoad() As TryLoadingStatus
        Dim stored As String() = ReadStored()
        If stored.Length >= 4 AndAlso stored(0) <> "" AndAlso stored(2) <> "" Then
            m_user = stored(0) : m_pwd = stored(1) : m_key = stored(2) : m_secret = stored(3)
            Return TryLoadingStatus.LoadedFromFile
        End If

        Dim e As New PromptUserPwdEventArgs
        RaiseEvent PromptUserPwd(Me, e)
        If Not e.Handled OrElse String.IsNullOrEmpty(e.User) Then Return TryLoadingStatus.AccountNotFound
        Dim result As TryLoadingStatus = SignIn(e.User, If(e.Pwd, ""), Nothing)
        If result = TryLoadingStatus.Succeeded AndAlso e.Store Then WriteStored()
        Return result
    End Function

    Public Function IsPWD(ByVal pwd As String) As Boolean
        Return pwd = m_pwd
    End Function

    ''' <summary>Asks the caller for a new password through PromptNewPwd, changes it on the
    ''' account of the loaded user and stores the credentials again.</summary>
    Public Function UpdatePassword() As UpdatePasswordResult
        If String.IsNullOrEmpty(m_user) Then Return UpdatePasswordResult.Failed
        Dim e As New PromptNewPwdEventArgs(m_user, m_pwd)
        RaiseEvent PromptNewPwd(Me, e)
        If Not e.Handled Then Return UpdatePasswordResult.Cancelled
        If SignIn(m_user, If(m_pwd, ""), If(e.NewPwd, "")) <> TryLoadingStatus.Succeeded Then Return UpdatePasswordResult.Failed
        WriteStored()
        Return UpdatePasswordResult.Updated
    End Function

    ''' <summary>Checks user and password against the accounts (opening the account on the
    ''' user's first sign-in) and takes the account's keys; with newPwd, also changes the password.
    ''' A store root that cannot be reached counts as no connection.</summary>
    Private Function SignIn(ByVal user As String, ByVal pwd As String, ByVal newPwd As String) As TryLoadingStatus
        Dim file As String = Path.Combine(S3Service.StoreRoot(), "accounts.txt")
        Dim accounts As New List(Of String)
        Try
            Directory.CreateDirectory(S3Service.StoreRoot())
            If IO.File.Exists(file) Then accounts.AddRange(IO.File.ReadAllLines(file))
        Catch ex As Exception
            Return TryLoadingStatus.NoInet
        End Try

        Dim i As Integer = accounts.FindIndex(Function(l) l.Split(ControlChars.Tab)(0) = user)
        Dim account As String()
        If i < 0 Then
            account = {user, Hash(pwd), RandomKey(10, False), RandomKey(30, True)}
            accounts.Add(String.Join(ControlChars.Tab, account))
        Else
            account = accounts(i).Split(ControlChars.Tab)
            If account.Length < 4 OrElse account(1) <> Hash(pwd) Then Return TryLoadingStatus.InvalidPwd
        End If
        If newPwd IsNot Nothing Then
            account(1) = Hash(newPwd)
            accounts(If(i < 0, accounts.Count - 1, i)) = String.Join(ControlChars.Tab, account)
            pwd = newPwd
        End If
        If i < 0 OrElse newPwd IsNot Nothing Then
            Try
                IO.File.WriteAllLines(file, accounts)
            Catch ex As Exception
                Return TryLoadingStatus.NoInet
            End Try
        End If

        m_user = user : m_pwd = pwd : m_key = account(2) : m_secret = account(3)
        Return TryLoadingStatus.Succeeded
    End Function

    Private Shared Function Hash(ByVal pwd As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(pwd))).Replace("-", "")
        End Using
    End Function

    Private Shared Function RandomKey(ByVal bytes As Integer, ByVal base64 As Boolean) As String
        Dim b(bytes - 1) As Byte
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(b)
        End Using
        Return If(base64, Convert.ToBase64String(b), BitConverter.ToString(b).Replace("-", ""))
    End Function

    ''' <summary>The stored lines: user, password, access key, secret key; none if nothing is stored.</summary>
    Private Function ReadStored() As String()
        Dim e As New GetFileStreamEventArgs(True)
        RaiseEvent GetFileStream(Me, e)
        Dim s As Stream = e.FileStream
        If Not e.Handled Then
            If Not IO.File.Exists(LocalFile()) Then Return New String() {}
            s = IO.File.OpenRead(LocalFile())
        End If
        If s Is Nothing Then Return New String() {}
        Using r As New StreamReader(s)
            Return r.ReadToEnd().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        End Using
    End Function

    Private Sub WriteStored()
        Dim e As New GetFileStreamEventArgs(False)
        RaiseEvent GetFileStream(Me, e)
        Dim s As Stream = e.FileStream
        If Not e.Handled Then
            Directory.CreateDirectory(Path.GetDirectoryName(LocalFile()))
            s = IO.File.Create(LocalFile())
        End If
        If s Is Nothing Then Return
        Using w As New StreamWriter(s, New UTF8Encoding(False))
            w.Write(String.Join(vbCrLf, New String() {m_user, m_pwd, m_key, m_secret}))
        End Using
    End Sub
End Class
